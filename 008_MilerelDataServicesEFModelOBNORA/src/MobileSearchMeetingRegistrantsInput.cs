/*
 * Carries the parameters of a meeting registrant search as an Entity Framework entity: a key, a
 * navigation key, a staff flag, page size and start position, customer ids, a product id and the
 * search text. It has no navigation properties. Every member is a scalar held in a private field
 * behind a setter that skips equal values and reports real changes before and after the store. No
 * paging or search value is checked here beyond the key's null rule.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	/// <summary>
	/// The underlying data for entity type "MobileSearchMeetingRegistrantsInput".
	/// </summary>
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileSearchMeetingRegistrantsInput")]
	[Serializable()]
	[DataContract(IsReference=true)]

	public class MobileSearchMeetingRegistrantsInput: BusinessEntity
	{

		#region Factory Method

		///<summary>
		/// Create a new MobileSearchMeetingRegistrantsInput object.
		///</summary>
		public static MobileSearchMeetingRegistrantsInput CreateMobileSearchMeetingRegistrantsInput(System.String InternalKey, System.String NavigationKey, System.Boolean IsStaffMember, System.Int32 ItemsPerPage, System.String MasterCustomerID, System.Int32 SubCustomerID, System.Int64 ProductID, System.Int32 StartIndex, System.String SearchTerm)
		{
			// The local variable shares the class name. Inside this method, member access through
			// that name resolves to the new instance, so the lines below set instance properties
			// through their setters.
			MobileSearchMeetingRegistrantsInput MobileSearchMeetingRegistrantsInput = new MobileSearchMeetingRegistrantsInput();
			MobileSearchMeetingRegistrantsInput.InternalKey = InternalKey;
			MobileSearchMeetingRegistrantsInput.NavigationKey = NavigationKey;
			// IsStaffMember, ItemsPerPage, SubCustomerID, ProductID and StartIndex come in as
			// plain value types and widen to nullable properties, so an object from the factory
			// has all five set.
			MobileSearchMeetingRegistrantsInput.IsStaffMember = IsStaffMember;
			MobileSearchMeetingRegistrantsInput.ItemsPerPage = ItemsPerPage;
			MobileSearchMeetingRegistrantsInput.MasterCustomerID = MasterCustomerID;
			MobileSearchMeetingRegistrantsInput.SubCustomerID = SubCustomerID;
			MobileSearchMeetingRegistrantsInput.ProductID = ProductID;
			MobileSearchMeetingRegistrantsInput.StartIndex = StartIndex;
			MobileSearchMeetingRegistrantsInput.SearchTerm = SearchTerm;
			return MobileSearchMeetingRegistrantsInput;
		}
		#endregion

		#region Primitive Properties

		
		/// <summary>
		/// This is the key property. The false argument makes SetValidValue refuse null, so a null
		/// key is rejected whether it comes from the factory or a later assignment.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				if (_InternalKey != value)
				{
					ReportPropertyChanging("InternalKey");
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private System.String _InternalKey;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public System.String NavigationKey
		{
			get
			{
				return _NavigationKey;
			}
			set
			{
				if (_NavigationKey != value)
				{
					ReportPropertyChanging("NavigationKey");
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private System.String _NavigationKey;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<System.Boolean> IsStaffMember
		{
			get
			{
				return _IsStaffMember;
			}
			set
			{
				// Going from null to false passes the check, because a null Nullable<bool> differs
				// from false, so both reports run.
				if (_IsStaffMember != value)
				{
					ReportPropertyChanging("IsStaffMember");
					_IsStaffMember = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("IsStaffMember");
				}
			}
		}
		private Nullable<System.Boolean> _IsStaffMember;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<System.Int32> ItemsPerPage
		{
			get
			{
				return _ItemsPerPage;
			}
			set
			{
				// There is no range check: a page size of 0 or a negative number is stored as
				// given.
				if (_ItemsPerPage != value)
				{
					ReportPropertyChanging("ItemsPerPage");
					_ItemsPerPage = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ItemsPerPage");
				}
			}
		}
		private Nullable<System.Int32> _ItemsPerPage;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public System.String MasterCustomerID
		{
			get
			{
				return _MasterCustomerID;
			}
			set
			{
				if (_MasterCustomerID != value)
				{
					ReportPropertyChanging("MasterCustomerID");
					_MasterCustomerID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerID");
				}
			}
		}
		private System.String _MasterCustomerID;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<System.Int32> SubCustomerID
		{
			get
			{
				return _SubCustomerID;
			}
			set
			{
				if (_SubCustomerID != value)
				{
					ReportPropertyChanging("SubCustomerID");
					_SubCustomerID = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerID");
				}
			}
		}
		private Nullable<System.Int32> _SubCustomerID;
		
		/// <summary>
		/// ProductID is the one 64-bit number in the class, so a product id outside the Int32 range
		/// is kept intact.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<System.Int64> ProductID
		{
			get
			{
				return _ProductID;
			}
			set
			{
				if (_ProductID != value)
				{
					ReportPropertyChanging("ProductID");
					_ProductID = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ProductID");
				}
			}
		}
		private Nullable<System.Int64> _ProductID;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<System.Int32> StartIndex
		{
			get
			{
				return _StartIndex;
			}
			set
			{
				// StartIndex is stored as given, with no link to ItemsPerPage; a start of 40 with
				// a page size of 20 is simply two separate values here.
				if (_StartIndex != value)
				{
					ReportPropertyChanging("StartIndex");
					_StartIndex = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("StartIndex");
				}
			}
		}
		private Nullable<System.Int32> _StartIndex;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public System.String SearchTerm
		{
			get
			{
				return _SearchTerm;
			}
			set
			{
				// The search text is stored exactly as passed, with no trimming. Changing "abc" to
				// "abc " counts as a change and triggers both reports.
				if (_SearchTerm != value)
				{
					ReportPropertyChanging("SearchTerm");
					_SearchTerm = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SearchTerm");
				}
			}
		}
		private System.String _SearchTerm;

		#endregion

	}

	#endregion

	
}

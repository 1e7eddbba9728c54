/*
 * Defines the badge record attached to an order line as an Entity Framework entity with WCF
 * data-contract and binary serialization support. The static factory builds an instance by passing
 * every constructor argument through the public setters, so even initial values go through the
 * same change-reporting path as later edits. Each setter compares the new value with the stored
 * field, raises ReportPropertyChanging, stores the value through StructuralObject.SetValidValue
 * and then raises ReportPropertyChanged. OrderNumber, OrderLineNumber and BadgeSeq together form
 * the entity key, and OrderNumber is the only string that rejects null.
 */
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel 
{
	/// <summary>
	/// Serializable allows binary serialization, and DataContract with IsReference=true keeps
	/// object identity when a graph is serialized through WCF. EdmEntityType ties the class to the
	/// conceptual model type of the same name in the given namespace.
	/// </summary>
	[System.Serializable]
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderDetailBadge")]
	[DataContract(IsReference=true)]
	public class OrderDetailBadge : Milerel.DataServices.Common.Interfaces.BusinessEntity  
	{
		#region Factory

		/// <summary>
		/// Sets all twenty-one properties through their setters, so a null OrderNumber makes
		/// SetValidValue throw a ConstraintException before the object is returned.
		/// MeetingBadgeConfigMasterId, PaidBadgeQuantity and PaidFlag are taken as non-nullable
		/// long, int and bool, so an entity built here never starts with null in those properties;
		/// passing 42 for MeetingBadgeConfigMasterId stores 42 in the long? field.
		/// </summary>
		public static OrderDetailBadge CreateOrderDetailBadge(string EntityGUID, string OrderNumber, int OrderLineNumber, long BadgeSeq, string AddedBy, string ChangedBy, string BadgeTypeCodeString, string City, string CompanyName, string CountryCodeString, string FirstName, string FullName, string LastName, long MeetingBadgeConfigMasterId, string Nickname, int PaidBadgeQuantity, bool PaidFlag, string PostalCode, string PrimaryJobTitle, string RateCodeString, string State)
        {
			OrderDetailBadge orderdetailbadge = new OrderDetailBadge();
			orderdetailbadge.EntityGUID = EntityGUID;
			orderdetailbadge.OrderNumber = OrderNumber;
			orderdetailbadge.OrderLineNumber = OrderLineNumber;
			orderdetailbadge.BadgeSeq = BadgeSeq;
			orderdetailbadge.AddedBy = AddedBy;
			orderdetailbadge.ChangedBy = ChangedBy;
			orderdetailbadge.BadgeTypeCodeString = BadgeTypeCodeString;
			orderdetailbadge.City = City;
			orderdetailbadge.CompanyName = CompanyName;
			orderdetailbadge.CountryCodeString = CountryCodeString;
			orderdetailbadge.FirstName = FirstName;
			orderdetailbadge.FullName = FullName;
			orderdetailbadge.LastName = LastName;
			orderdetailbadge.MeetingBadgeConfigMasterId = MeetingBadgeConfigMasterId;
			orderdetailbadge.Nickname = Nickname;
			orderdetailbadge.PaidBadgeQuantity = PaidBadgeQuantity;
			orderdetailbadge.PaidFlag = PaidFlag;
			orderdetailbadge.PostalCode = PostalCode;
			orderdetailbadge.PrimaryJobTitle = PrimaryJobTitle;
			orderdetailbadge.RateCodeString = RateCodeString;
			// Returns the populated instance; nothing attaches it to a context here.
			orderdetailbadge.State = State;			return orderdetailbadge;
        }
        #endregion
        #region Primitive Properties
		/// <summary>
		/// A nullable string that is not part of the entity key, so SetValidValue is called with
		/// true and a null value is stored as is.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string EntityGUID
		{
			get
			{
				return  _EntityGUID;
			}
			set
			{
				// String inequality compares by value, so assigning "ABC" when the field already
				// holds "ABC" skips both notifications and the change tracker sees no
				// modification.
				if (_EntityGUID != value)
				{
					// Changing is reported before the field is written and Changed after, so the
					// inherited change-tracking logic can observe the old value first and then the
					// new one; reversing the order would lose the original value.
					ReportPropertyChanging("EntityGUID");
					_EntityGUID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("EntityGUID");
				}
			}
		}
		private string _EntityGUID;

		/// <summary>
		/// First of the three key members; IsNullable=false here matches the false passed to
		/// SetValidValue below.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public string OrderNumber
		{
			get
			{
				return  _OrderNumber;
			}
			set
			{
				if (_OrderNumber != value)
				{
					ReportPropertyChanging("OrderNumber");
					// With false as its second argument, SetValidValue throws a
					// ConstraintException on null, so the field keeps its previous value while
					// ReportPropertyChanging has already been raised.
					_OrderNumber = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("OrderNumber");
				}
			}
		}
		private string _OrderNumber;

		/// <summary>
		/// Second key member; being an int, it cannot be null, and SetValidValue returns the value
		/// unchanged.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public int OrderLineNumber
		{
			get
			{
				return  _OrderLineNumber;
			}
			set
			{
				if (_OrderLineNumber != value)
				{
					ReportPropertyChanging("OrderLineNumber");
					_OrderLineNumber = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("OrderLineNumber");
				}
			}
		}
		private int _OrderLineNumber;

		/// <summary>
		/// Third key member, which separates several badges under the same order number and line
		/// number, for example lines (A1, 1, 1) and (A1, 1, 2).
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public long BadgeSeq
		{
			get
			{
				return  _BadgeSeq;
			}
			set
			{
				if (_BadgeSeq != value)
				{
					ReportPropertyChanging("BadgeSeq");
					_BadgeSeq = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("BadgeSeq");
				}
			}
		}
		private long _BadgeSeq;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string AddedBy
		{
			get
			{
				return  _AddedBy;
			}
			set
			{
				if (_AddedBy != value)
				{
					ReportPropertyChanging("AddedBy");
					_AddedBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AddedBy");
				}
			}
		}
		private string _AddedBy;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string ChangedBy
		{
			get
			{
				return  _ChangedBy;
			}
			set
			{
				if (_ChangedBy != value)
				{
					ReportPropertyChanging("ChangedBy");
					_ChangedBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ChangedBy");
				}
			}
		}
		private string _ChangedBy;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string BadgeTypeCodeString
		{
			get
			{
				return  _BadgeTypeCodeString;
			}
			set
			{
				if (_BadgeTypeCodeString != value)
				{
					ReportPropertyChanging("BadgeTypeCodeString");
					_BadgeTypeCodeString = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("BadgeTypeCodeString");
				}
			}
		}
		private string _BadgeTypeCodeString;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string City
		{
			get
			{
				return  _City;
			}
			set
			{
				if (_City != value)
				{
					ReportPropertyChanging("City");
					_City = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("City");
				}
			}
		}
		private string _City;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string CompanyName
		{
			get
			{
				return  _CompanyName;
			}
			set
			{
				if (_CompanyName != value)
				{
					ReportPropertyChanging("CompanyName");
					_CompanyName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CompanyName");
				}
			}
		}
		private string _CompanyName;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string CountryCodeString
		{
			get
			{
				return  _CountryCodeString;
			}
			set
			{
				if (_CountryCodeString != value)
				{
					ReportPropertyChanging("CountryCodeString");
					_CountryCodeString = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CountryCodeString");
				}
			}
		}
		private string _CountryCodeString;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string FirstName
		{
			get
			{
				return  _FirstName;
			}
			set
			{
				if (_FirstName != value)
				{
					ReportPropertyChanging("FirstName");
					_FirstName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("FirstName");
				}
			}
		}
		private string _FirstName;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string FullName
		{
			get
			{
				return  _FullName;
			}
			set
			{
				if (_FullName != value)
				{
					ReportPropertyChanging("FullName");
					_FullName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("FullName");
				}
			}
		}
		private string _FullName;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string LastName
		{
			get
			{
				return  _LastName;
			}
			set
			{
				if (_LastName != value)
				{
					ReportPropertyChanging("LastName");
					_LastName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("LastName");
				}
			}
		}
		private string _LastName;

		/// <summary>
		/// Nullable in the entity, unlike the long parameter the factory takes; the lifted !=
		/// treats null and null as equal, so assigning null to a null field raises no
		/// notifications.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public long? MeetingBadgeConfigMasterId
		{
			get
			{
				return  _MeetingBadgeConfigMasterId;
			}
			set
			{
				if (_MeetingBadgeConfigMasterId != value)
				{
					ReportPropertyChanging("MeetingBadgeConfigMasterId");
					_MeetingBadgeConfigMasterId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MeetingBadgeConfigMasterId");
				}
			}
		}
		private long? _MeetingBadgeConfigMasterId;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string Nickname
		{
			get
			{
				return  _Nickname;
			}
			set
			{
				if (_Nickname != value)
				{
					ReportPropertyChanging("Nickname");
					_Nickname = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Nickname");
				}
			}
		}
		private string _Nickname;

		/// <summary>
		/// Nullable count; assigning 3 to a field holding null counts as a change and is reported.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public int? PaidBadgeQuantity
		{
			get
			{
				return  _PaidBadgeQuantity;
			}
			set
			{
				if (_PaidBadgeQuantity != value)
				{
					ReportPropertyChanging("PaidBadgeQuantity");
					_PaidBadgeQuantity = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PaidBadgeQuantity");
				}
			}
		}
		private int? _PaidBadgeQuantity;

		/// <summary>
		/// A three-state flag in the entity where null differs from false; the factory always
		/// supplies true or false.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public bool? PaidFlag
		{
			get
			{
				return  _PaidFlag;
			}
			set
			{
				if (_PaidFlag != value)
				{
					ReportPropertyChanging("PaidFlag");
					_PaidFlag = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PaidFlag");
				}
			}
		}
		private bool? _PaidFlag;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string PostalCode
		{
			get
			{
				return  _PostalCode;
			}
			set
			{
				if (_PostalCode != value)
				{
					ReportPropertyChanging("PostalCode");
					_PostalCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PostalCode");
				}
			}
		}
		private string _PostalCode;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string PrimaryJobTitle
		{
			get
			{
				return  _PrimaryJobTitle;
			}
			set
			{
				if (_PrimaryJobTitle != value)
				{
					ReportPropertyChanging("PrimaryJobTitle");
					_PrimaryJobTitle = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PrimaryJobTitle");
				}
			}
		}
		private string _PrimaryJobTitle;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string RateCodeString
		{
			get
			{
				return  _RateCodeString;
			}
			set
			{
				if (_RateCodeString != value)
				{
					ReportPropertyChanging("RateCodeString");
					_RateCodeString = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateCodeString");
				}
			}
		}
		private string _RateCodeString;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string State
		{
			get
			{
				return  _State;
			}
			set
			{
				if (_State != value)
				{
					ReportPropertyChanging("State");
					_State = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("State");
				}
			}
		}
		private string _State;
		#endregion
    }
}

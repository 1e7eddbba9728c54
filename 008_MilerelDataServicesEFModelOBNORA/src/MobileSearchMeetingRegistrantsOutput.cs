/*
 * Holds one page of results from a meeting registrant search as an Entity Framework entity. It has
 * a key, a navigation key, page size, total count, start position and a boolean outcome, plus a
 * collection of MobileDirectoryResults. The scalars use compare-then-report setters. The result
 * rows live in a relationship collection owned by the relationship manager rather than in a field.
 * The XML attributes on the collection name the wrapping element and its items, while data
 * contract serialization writes it as an ordinary member.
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
	/// The underlying data for entity type "MobileSearchMeetingRegistrantsOutput".
	/// </summary>
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileSearchMeetingRegistrantsOutput")]
	[Serializable()]
	[DataContract(IsReference=true)]
	
	
	public class MobileSearchMeetingRegistrantsOutput : BusinessEntity
	{
		#region Factory Method

		///<summary>
		/// Create a new MobileSearchMeetingRegistrantsOutput object.
		///</summary>
		public static MobileSearchMeetingRegistrantsOutput CreateMobileSearchMeetingRegistrantsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Int32 StartIndex, global::System.Boolean operationResult)
		{
			// PageSize, TotalResults, StartIndex and operationResult are taken as non-nullable
			// values, so an object from the factory has all four present. The result collection is
			// not touched here and starts empty.
			MobileSearchMeetingRegistrantsOutput mobileSearchMeetingRegistrantsOutput = new MobileSearchMeetingRegistrantsOutput();
			mobileSearchMeetingRegistrantsOutput.InternalKey = InternalKey;
			mobileSearchMeetingRegistrantsOutput.NavigationKey = NavigationKey;
			mobileSearchMeetingRegistrantsOutput.PageSize = PageSize;
			mobileSearchMeetingRegistrantsOutput.TotalResults = TotalResults;
			mobileSearchMeetingRegistrantsOutput.StartIndex = StartIndex;
			mobileSearchMeetingRegistrantsOutput.operationResult = operationResult;
			return mobileSearchMeetingRegistrantsOutput;
		}
		#endregion
		#region Primitive Properties

		
		/// <summary>
		/// This is the entity key; SetValidValue with false refuses null, so a null key throws
		/// instead of being stored.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public global::System.String InternalKey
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
		private global::System.String _InternalKey;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String NavigationKey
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
		private global::System.String _NavigationKey;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> PageSize
		{
			get
			{
				return _PageSize;
			}
			set
			{
				// No relation between PageSize and TotalResults is enforced; a page size of 20
				// with a total of 5 is stored as given.
				if (_PageSize != value)
				{
					ReportPropertyChanging("PageSize");
					_PageSize = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PageSize");
				}
			}
		}
		private Nullable<global::System.Int32> _PageSize;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> TotalResults
		{
			get
			{
				return _TotalResults;
			}
			set
			{
				if (_TotalResults != value)
				{
					ReportPropertyChanging("TotalResults");
					_TotalResults = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("TotalResults");
				}
			}
		}
		private Nullable<global::System.Int32> _TotalResults;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> StartIndex
		{
			get
			{
				return _StartIndex;
			}
			set
			{
				if (_StartIndex != value)
				{
					ReportPropertyChanging("StartIndex");
					_StartIndex = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("StartIndex");
				}
			}
		}
		private Nullable<global::System.Int32> _StartIndex;
		
		/// <summary>
		/// The lower-case name is also the string passed to both reports, so the property name and
		/// the reported name must change together.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Boolean> operationResult
		{
			get
			{
				return _operationResult;
			}
			set
			{
				// A null outcome and a false outcome are distinct: going from null to false passes
				// this check and both reports fire.
				if (_operationResult != value)
				{
					ReportPropertyChanging("operationResult");
					_operationResult = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
				}
			}
		}
		private Nullable<global::System.Boolean> _operationResult;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlArrayItem(ElementName="MobileDirectoryResults", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDirectoryResults))]
		[XmlArray("MeetingRegistrantsList")]
		[SoapIgnore()]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileDirectoryResults")]
		public EntityCollection<MobileDirectoryResults> MeetingRegistrantsList
		{
			get
			{
				// Every read returns the collection held by the relationship manager, so adding
				// items to it links them to this output. The relationship name must match the one
				// in the attribute above.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileDirectoryResults>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileDirectoryResults");
			}
			set
			{
				// A null assignment is ignored, and the current collection is not cleared through
				// this setter. A non-null value goes to InitializeRelatedCollection, which is how
				// a deserialized collection is attached.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileDirectoryResults>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileDirectoryResults", value);
				}
			}
		}

		#endregion
	}

	#endregion

	
}

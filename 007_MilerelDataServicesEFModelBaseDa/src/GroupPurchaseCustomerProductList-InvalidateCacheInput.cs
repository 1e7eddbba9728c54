/*
 * Defines three Entity Framework entity types whose values are mostly strings, plus nullable
 * numbers, dates and flags, and links to related entities. Each scalar setter acts only when the
 * new value differs from the stored one. It then reports the change as starting, validates through
 * StructuralObject.SetValidValue, stores the value and reports the change as finished. Navigation
 * properties keep no field: they read and write through the relationship manager, reached by
 * casting the entity to IEntityWithRelationships and keyed by relationship name and target role.
 * Each static Create method passes every argument through those same setters, and in every type
 * InternalKey is the entity key and the only non-nullable scalar.
 */
using System; 
using System.Data.Objects.DataClasses; 
using System.Runtime.Serialization; 
using System.Xml.Serialization; 
using System.ComponentModel;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[Serializable()]
	[DataContract(IsReference = true)]
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GroupPurchaseCustomerProductList")]
	public class GroupPurchaseCustomerProductList : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new GroupPurchaseCustomerProductList object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
		/// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
		/// <param name="YourPriceRateStructure">Initial value of the YourPriceRateStructure property.</param>
		/// <param name="YourPriceRateCode">Initial value of the YourPriceRateCode property.</param>
		/// <param name="QualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
		/// <param name="YourPrice">Initial value of the YourPrice property.</param>
		/// <param name="RateCodeDescr">Initial value of the RateCodeDescr property.</param>
		/// <param name="RateStructureDescr">Initial value of the RateStructureDescr property.</param>
		/// <param name="StartDate">Initial value of the StartDate property.</param>
		/// <param name="EndDate">Initial value of the EndDate property.</param>
		/// <param name="DailyPriceRateCode">Initial value of the DailyPriceRateCode property.</param>
		/// <param name="DailyPriceRateCodeDescr">Initial value of the DailyPriceRateCodeDescr property.</param>
		/// <param name="IsUserRegistered">Initial value of the IsUserRegistered property.</param>
		public static GroupPurchaseCustomerProductList CreateGroupPurchaseCustomerProductList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode, global::System.String QualifiedRateStructures, global::System.Decimal YourPrice, global::System.String RateCodeDescr, global::System.String RateStructureDescr, global::System.DateTime StartDate, global::System.DateTime EndDate, global::System.String DailyPriceRateCode, global::System.String DailyPriceRateCodeDescr, global::System.Boolean IsUserRegistered)
		{
			// Starts from a blank instance whose fields are all null, then routes every argument
			// through its property setter, so change reporting and validation run here too.
			// Because _InternalKey starts null, a null InternalKey argument fails the setter's
			// inequality test. It is left null without ever reaching the non-null check.
			GroupPurchaseCustomerProductList groupPurchaseCustomerProductList = new GroupPurchaseCustomerProductList();
			groupPurchaseCustomerProductList.InternalKey = InternalKey;
			groupPurchaseCustomerProductList.NavigationKey = NavigationKey;
			groupPurchaseCustomerProductList.ShipMasterCustomerId = ShipMasterCustomerId;
			// The Int32 argument converts implicitly to Nullable<Int32>, so a factory-built entity
			// always has a value here; null can only be set later through the property. YourPrice,
			// StartDate, EndDate and IsUserRegistered follow the same rule.
			groupPurchaseCustomerProductList.ShipSubCustomerId = ShipSubCustomerId;
			groupPurchaseCustomerProductList.YourPriceRateStructure = YourPriceRateStructure;
			groupPurchaseCustomerProductList.YourPriceRateCode = YourPriceRateCode;
			// Stored as one string; nothing in this class splits, parses or checks it.
			groupPurchaseCustomerProductList.QualifiedRateStructures = QualifiedRateStructures;
			groupPurchaseCustomerProductList.YourPrice = YourPrice;
			groupPurchaseCustomerProductList.RateCodeDescr = RateCodeDescr;
			groupPurchaseCustomerProductList.RateStructureDescr = RateStructureDescr;
			groupPurchaseCustomerProductList.StartDate = StartDate;
			groupPurchaseCustomerProductList.EndDate = EndDate;
			groupPurchaseCustomerProductList.DailyPriceRateCode = DailyPriceRateCode;
			groupPurchaseCustomerProductList.DailyPriceRateCodeDescr = DailyPriceRateCodeDescr;
			groupPurchaseCustomerProductList.IsUserRegistered = IsUserRegistered;
			// The factory attaches no related entities, so ProductByCustomerList is null and both
			// collections are empty until callers set them.
			return groupPurchaseCustomerProductList;
		}
		#endregion
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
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
				// String != compares contents ordinally, so assigning "K1" over a stored "K1"
				// raises no notifications and touches nothing; null against an empty string does
				// count as a change.
				if (_InternalKey != value)
				{
					// Reported before the field is written, so listeners and change tracking are
					// told while the old value is still in place.
					ReportPropertyChanging("InternalKey");
					// The false flag declares the key non-nullable: a null reaching this call
					// throws, the field keeps its previous value and ReportPropertyChanged does
					// not run.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					// Raised only after the new value is stored, closing the changing/changed pair
					// opened above.
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		/// <summary>
		/// Backing store for the entity key; null until a non-null value is first assigned.
		/// </summary>
		private global::System.String _InternalKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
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
					// The true flag lets null through, so any string, null or empty included, is
					// stored exactly as given.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String ShipMasterCustomerId
		{
			get
			{
				return _ShipMasterCustomerId;
			}
			set
			{
				if (_ShipMasterCustomerId != value)
				{
					ReportPropertyChanging("ShipMasterCustomerId");
					_ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ShipMasterCustomerId");
				}
			}
		}
		private global::System.String _ShipMasterCustomerId;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> ShipSubCustomerId
		{
			get
			{
				return _ShipSubCustomerId;
			}
			set
			{
				// Lifted comparison on Nullable<Int32>: null against null is equal and skipped,
				// while null against 0, or 0 against null, counts as a change and is reported.
				if (_ShipSubCustomerId != value)
				{
					ReportPropertyChanging("ShipSubCustomerId");
					// The overload for nullable value types takes no nullability flag and stores
					// null unchanged.
					_ShipSubCustomerId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ShipSubCustomerId");
				}
			}
		}
		private Nullable<global::System.Int32> _ShipSubCustomerId;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String YourPriceRateStructure
		{
			get
			{
				return _YourPriceRateStructure;
			}
			set
			{
				if (_YourPriceRateStructure != value)
				{
					ReportPropertyChanging("YourPriceRateStructure");
					// Like every optional string here, accepted without length or format checks.
					_YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("YourPriceRateStructure");
				}
			}
		}
		private global::System.String _YourPriceRateStructure;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String YourPriceRateCode
		{
			get
			{
				return _YourPriceRateCode;
			}
			set
			{
				if (_YourPriceRateCode != value)
				{
					ReportPropertyChanging("YourPriceRateCode");
					_YourPriceRateCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("YourPriceRateCode");
				}
			}
		}
		private global::System.String _YourPriceRateCode;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String QualifiedRateStructures
		{
			get
			{
				return _QualifiedRateStructures;
			}
			set
			{
				if (_QualifiedRateStructures != value)
				{
					ReportPropertyChanging("QualifiedRateStructures");
					_QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("QualifiedRateStructures");
				}
			}
		}
		private global::System.String _QualifiedRateStructures;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Decimal> YourPrice
		{
			get
			{
				return _YourPrice;
			}
			set
			{
				// Decimal equality ignores scale: assigning 1.00m when 1.0m is stored compares
				// equal, so nothing happens and the stored value keeps its single decimal place.
				if (_YourPrice != value)
				{
					ReportPropertyChanging("YourPrice");
					_YourPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("YourPrice");
				}
			}
		}
		private Nullable<global::System.Decimal> _YourPrice;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String RateCodeDescr
		{
			get
			{
				return _RateCodeDescr;
			}
			set
			{
				if (_RateCodeDescr != value)
				{
					ReportPropertyChanging("RateCodeDescr");
					_RateCodeDescr = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateCodeDescr");
				}
			}
		}
		private global::System.String _RateCodeDescr;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String RateStructureDescr
		{
			get
			{
				return _RateStructureDescr;
			}
			set
			{
				if (_RateStructureDescr != value)
				{
					ReportPropertyChanging("RateStructureDescr");
					_RateStructureDescr = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateStructureDescr");
				}
			}
		}
		private global::System.String _RateStructureDescr;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.DateTime> StartDate
		{
			get
			{
				return _StartDate;
			}
			set
			{
				// DateTime equality compares ticks and ignores Kind, so replacing a Local value
				// with a Utc value of the same ticks is not reported and the old Kind is kept.
				if (_StartDate != value)
				{
					ReportPropertyChanging("StartDate");
					_StartDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("StartDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _StartDate;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.DateTime> EndDate
		{
			get
			{
				return _EndDate;
			}
			set
			{
				// Same tick comparison as StartDate; nothing here relates EndDate to StartDate, so
				// an end earlier than the start is stored as given.
				if (_EndDate != value)
				{
					ReportPropertyChanging("EndDate");
					_EndDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("EndDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _EndDate;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String DailyPriceRateCode
		{
			get
			{
				return _DailyPriceRateCode;
			}
			set
			{
				if (_DailyPriceRateCode != value)
				{
					ReportPropertyChanging("DailyPriceRateCode");
					_DailyPriceRateCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("DailyPriceRateCode");
				}
			}
		}
		private global::System.String _DailyPriceRateCode;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String DailyPriceRateCodeDescr
		{
			get
			{
				return _DailyPriceRateCodeDescr;
			}
			set
			{
				if (_DailyPriceRateCodeDescr != value)
				{
					ReportPropertyChanging("DailyPriceRateCodeDescr");
					_DailyPriceRateCodeDescr = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("DailyPriceRateCodeDescr");
				}
			}
		}
		private global::System.String _DailyPriceRateCodeDescr;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Boolean> IsUserRegistered
		{
			get
			{
				return _IsUserRegistered;
			}
			set
			{
				// Null, true and false are three distinct states, so moving from null to false is
				// a reported change.
				if (_IsUserRegistered != value)
				{
					ReportPropertyChanging("IsUserRegistered");
					_IsUserRegistered = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("IsUserRegistered");
				}
			}
		}
		private Nullable<global::System.Boolean> _IsUserRegistered;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput")]
		public GetGroupPurchaseSummaryOutput ProductByCustomerList
		{
			// XmlIgnore and SoapIgnore keep this parent link out of XML output, so XmlSerializer
			// walks only from parent to children. DataContract serialization still includes it,
			// and IsReference on the class lets shared or cyclic links be written once.
			get
			{
				// Resolves the single related GetGroupPurchaseSummaryOutput through its
				// EntityReference; the result is null when no related entity is set.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput").Value;
			}
			// Assigning Value, null included, replaces or clears the related entity for this
			// relationship.
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMember()]
		public EntityReference<GetGroupPurchaseSummaryOutput> ProductByCustomerListReference
		{
			get
			{
				// Returns the EntityReference behind ProductByCustomerList; both use the same
				// relationship name and role, so a write through one is seen through the other.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput");
			}
			set
			{
				// A null assignment is ignored and the current reference stays; a non-null one is
				// initialized into the relationship manager under the same relationship and role
				// names.
				if (value != null)
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[SoapIgnore()]
		[XmlArray("DailyMeetingSubProductList")]
		[XmlArrayItem("DailyProductList", typeof(DailyProductList))]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "DailyProductList")]
		public EntityCollection<DailyProductList> DailyMeetingSubProductList
		{
			// In XML this collection is written as a DailyMeetingSubProductList element holding
			// DailyProductList items; unlike the parent link it is not excluded from XML.
			get
			{
				// Returns the related collection for this relationship; adding to or removing from
				// it changes which DailyProductList entities are tied to this one.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DailyProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "DailyProductList");
			}
			set
			{
				// Null is ignored and the current collection stays; a non-null collection is
				// initialized into the relationship manager for this relationship and role.
				if (value != null)
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DailyProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "DailyProductList", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[SoapIgnore()]
		[XmlArray("YourMeetingRates")]
		[XmlArrayItem("MeetingRates", typeof(MeetingRates))]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "MeetingRates")]
		public EntityCollection<MeetingRates> YourMeetingRates
		{
			// Same collection pattern as DailyMeetingSubProductList, written in XML as
			// YourMeetingRates containing MeetingRates items.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MeetingRates>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "MeetingRates");
			}
			set
			{
				if (value != null)
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MeetingRates>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "MeetingRates", value);
				}
			}
		}

		#endregion
	}
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[Serializable()]
	[DataContract(IsReference = true)]
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ImageItem")]
	public class ImageItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new ImageItem object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="ImageURL">Initial value of the ImageURL property.</param>
		/// <param name="AlternateText">Initial value of the AlternateText property.</param>
		/// <param name="Command">Initial value of the Command property.</param>
		/// <param name="ImageResourceID">Initial value of the ImageResourceID property.</param>
		/// <param name="ResourceType">Initial value of the ResourceType property.</param>
		public static ImageItem CreateImageItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ImageURL, global::System.String AlternateText, global::System.String Command, global::System.Int64 ImageResourceID, global::System.String ResourceType)
		{
			// Same construction path as the other factories; ImageResourceID arrives as an Int64,
			// so it is always set to a value here.
			ImageItem imageItem = new ImageItem();
			imageItem.InternalKey = InternalKey;
			imageItem.NavigationKey = NavigationKey;
			imageItem.ImageURL = ImageURL;
			imageItem.AlternateText = AlternateText;
			imageItem.Command = Command;
			imageItem.ImageResourceID = ImageResourceID;
			imageItem.ResourceType = ResourceType;
			return imageItem;
		}
		#endregion
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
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
				// Same key rule as the first class: an equal string is skipped, and null is
				// rejected only when it differs from the stored value and reaches SetValidValue.
				if (_InternalKey != value)
				{
					ReportPropertyChanging("InternalKey");
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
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
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String ImageURL
		{
			get
			{
				return _ImageURL;
			}
			set
			{
				// ImageURL is stored as an ordinary nullable string; nothing here checks its form.
				if (_ImageURL != value)
				{
					ReportPropertyChanging("ImageURL");
					_ImageURL = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ImageURL");
				}
			}
		}
		private global::System.String _ImageURL;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String AlternateText
		{
			get
			{
				return _AlternateText;
			}
			set
			{
				if (_AlternateText != value)
				{
					ReportPropertyChanging("AlternateText");
					_AlternateText = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AlternateText");
				}
			}
		}
		private global::System.String _AlternateText;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String Command
		{
			get
			{
				return _Command;
			}
			set
			{
				if (_Command != value)
				{
					ReportPropertyChanging("Command");
					_Command = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Command");
				}
			}
		}
		private global::System.String _Command;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int64> ImageResourceID
		{
			get
			{
				return _ImageResourceID;
			}
			set
			{
				// Lifted Int64 comparison: null and 0 are different values, so clearing an id of 0
				// to null is reported.
				if (_ImageResourceID != value)
				{
					ReportPropertyChanging("ImageResourceID");
					_ImageResourceID = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ImageResourceID");
				}
			}
		}
		private Nullable<global::System.Int64> _ImageResourceID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String ResourceType
		{
			get
			{
				return _ResourceType;
			}
			set
			{
				if (_ResourceType != value)
				{
					ReportPropertyChanging("ResourceType");
					_ResourceType = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ResourceType");
				}
			}
		}
		private global::System.String _ResourceType;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput")]
		public GetLegendIconsOutput IconItems
		{
			// IconItems, RotatingImages and MeetingCategoryImages each use their own relationship.
			// An image can therefore be linked to a GetLegendIconsOutput and to
			// GetMeetingDetailOutput parents at once, with each link held separately.
			get
			{
				// Null when no GetLegendIconsOutput is related through this relationship.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMember()]
		public EntityReference<GetLegendIconsOutput> IconItemsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput");
			}
			set
			{
				// Same null-ignoring rule as the other Reference setters: only a non-null
				// reference is initialized.
				if (value != null)
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetLegendIconsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetLegendIconsOutputIconItemsToImageItem", "GetLegendIconsOutput", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput")]
		public GetMeetingDetailOutput RotatingImages
		{
			// RotatingImages and MeetingCategoryImages both point to GetMeetingDetailOutput but
			// under different relationship names, so setting one leaves the other unchanged.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMember()]
		public EntityReference<GetMeetingDetailOutput> RotatingImagesReference
		{
			get
			{
				// Reference for the rotating-images relationship only;
				// MeetingCategoryImagesReference returns a separate reference for its own
				// relationship.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput");
			}
			set
			{
				// A null reference is ignored, leaving the existing rotating-images link in place.
				if (value != null)
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "GetMeetingDetailOutput", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput")]
		public GetMeetingDetailOutput MeetingCategoryImages
		{
			get
			{
				// Null when no GetMeetingDetailOutput is related through the category-images
				// relationship, even if RotatingImages is set.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMember()]
		public EntityReference<GetMeetingDetailOutput> MeetingCategoryImagesReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput");
			}
			set
			{
				// A null reference is ignored here as well; a non-null one is initialized for the
				// category-images relationship.
				if (value != null)
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "GetMeetingDetailOutput", value);
				}
			}
		}

		#endregion
	}
	/// <summary>
	/// InvalidateCacheInput entity has the following properties:
	/// KeysToInvalidate - A CacheKey entity;
	/// </summary>
	[Serializable()]
	[DataContract(IsReference = true)]
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="InvalidateCacheInput")]
	public class InvalidateCacheInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new InvalidateCacheInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		public static InvalidateCacheInput CreateInvalidateCacheInput(global::System.String InternalKey, global::System.String NavigationKey)
		{
			// Only the two keys are set; KeysToInvalidate starts as an empty collection that
			// callers fill afterwards.
			InvalidateCacheInput invalidateCacheInput = new InvalidateCacheInput();
			invalidateCacheInput.InternalKey = InternalKey;
			invalidateCacheInput.NavigationKey = NavigationKey;
			return invalidateCacheInput;
		}
		#endregion
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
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
				// Same key behaviour as the other types: an unchanged string is skipped, and null
				// is refused only when it reaches SetValidValue.
				if (_InternalKey != value)
				{
					ReportPropertyChanging("InternalKey");
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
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
					// NavigationKey is optional in every type here; null or any string is stored
					// unchanged.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[SoapIgnore()]
		[XmlArray("KeysToInvalidate")]
		[XmlArrayItem("CacheKey", typeof(CacheKey))]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "InvalidateCacheInputKeysToInvalidateToCacheKey", "CacheKey")]
		public EntityCollection<CacheKey> KeysToInvalidate
		{
			// Written in XML as a KeysToInvalidate element with one CacheKey item per entry;
			// unlike the single-parent links in the other classes, it is included in XML output.
			get
			{
				// Returns the related collection of CacheKey entities, the only content of this
				// input besides its two key fields; adding to it relates the key to this input.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CacheKey>("Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "CacheKey");
			}
			set
			{
				// Null is ignored and the current key collection stays; a non-null collection is
				// initialized for this relationship and role.
				if (value != null)
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CacheKey>("Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "CacheKey", value);
				}
			}
		}

		#endregion
	}
}

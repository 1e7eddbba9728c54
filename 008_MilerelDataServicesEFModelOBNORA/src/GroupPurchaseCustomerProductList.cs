/*
 * Defines an Entity Framework entity keyed by InternalKey, with nullable string, integer, decimal,
 * date and flag columns and three links to related entities. Every scalar setter follows one path:
 * return early if the new value equals the stored one, run the partial Changing hook, call
 * ReportPropertyChanging, store through StructuralObject.SetValidValue, call
 * ReportPropertyChanged, then run the Changed hook. The navigation properties keep no fields of
 * their own. They read and write through the entity's relationship manager, using relationship and
 * role name strings, to reach one GetGroupPurchaseSummaryOutput and collections of
 * DailyProductList and MeetingRates. The static factory builds an instance by sending each
 * argument through those same setters.
 */
using System;
using SC = System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GroupPurchaseCustomerProductList")]
    public partial class GroupPurchaseCustomerProductList : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
        public static GroupPurchaseCustomerProductList CreateGroupPurchaseCustomerProductList(string InternalKey, string NavigationKey, string ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, string YourPriceRateStructure, string YourPriceRateCode, string QualifiedRateStructures, global::System.Decimal YourPrice, string RateCodeDescr, string RateStructureDescr, global::System.DateTime StartDate, global::System.DateTime EndDate, string DailyPriceRateCode, string DailyPriceRateCodeDescr, global::System.Boolean IsUserRegistered)
        {
            // The factory starts from the parameterless constructor, so every field begins at its
            // default, which is null for strings and nullable values. Each assignment below then
            // runs the property setter, with its equality guard, partial hooks and change
            // reporting, instead of writing the field directly.
            GroupPurchaseCustomerProductList groupPurchaseCustomerProductList = new GroupPurchaseCustomerProductList();
            // If InternalKey is null, the fresh field is also null, so the setter's guard finds
            // them equal and returns before SetValidValue. The object is then created with a null
            // key and no exception, even though the key is declared non-nullable.
            groupPurchaseCustomerProductList.InternalKey = InternalKey;
            groupPurchaseCustomerProductList.NavigationKey = NavigationKey;
            groupPurchaseCustomerProductList.ShipMasterCustomerId = ShipMasterCustomerId;
            // The parameter is a plain Int32 that converts implicitly to Nullable<Int32>, so the
            // factory can never leave ShipSubCustomerId null. For example, passing 0 differs from
            // the null default and is stored as 0.
            groupPurchaseCustomerProductList.ShipSubCustomerId = ShipSubCustomerId;
            groupPurchaseCustomerProductList.YourPriceRateStructure = YourPriceRateStructure;
            groupPurchaseCustomerProductList.YourPriceRateCode = YourPriceRateCode;
            groupPurchaseCustomerProductList.QualifiedRateStructures = QualifiedRateStructures;
            // YourPrice is also taken as a non-nullable Decimal, so 0m is stored as 0 rather than
            // null. Only a later assignment of null through the property can clear it.
            groupPurchaseCustomerProductList.YourPrice = YourPrice;
            groupPurchaseCustomerProductList.RateCodeDescr = RateCodeDescr;
            groupPurchaseCustomerProductList.RateStructureDescr = RateStructureDescr;
            // StartDate and EndDate arrive as non-nullable DateTime values, so after the factory
            // both hold a date, each set through its own setter and notifications.
            groupPurchaseCustomerProductList.StartDate = StartDate;
            groupPurchaseCustomerProductList.EndDate = EndDate;
            groupPurchaseCustomerProductList.DailyPriceRateCode = DailyPriceRateCode;
            groupPurchaseCustomerProductList.DailyPriceRateCodeDescr = DailyPriceRateCodeDescr;
            // A false IsUserRegistered still differs from the null default, so the factory leaves
            // the flag as true or false, never null.
            groupPurchaseCustomerProductList.IsUserRegistered = IsUserRegistered;
            return groupPurchaseCustomerProductList;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// Gets or sets the InternalKey property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by value and is case-sensitive. Assigning "K1" over "K1"
                // skips everything below, while "k1" over "K1" runs the full change sequence, so a
                // repeated identical assignment raises no notifications.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored. An
                    // implementation in another part of the partial class therefore sees the old
                    // value in _InternalKey and the proposed one in value, and an exception thrown
                    // there stops the assignment before any notification.
                    OnInternalKeyChanging(value);
                    // The property's own name is passed here and again to ReportPropertyChanged
                    // below, so the two calls bracket the same change with the field update
                    // between them.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so SetValidValue throws a
                    // ConstraintException for null. Because this runs after
                    // ReportPropertyChanging, a failed assignment leaves the field unchanged after
                    // the changing notification has already gone out.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the new value is stored and reported, so
                    // it can read the updated property.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Holds the key value, which stays null until a non-null value is assigned through the
        /// setter.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// These are partial method declarations without a body. If no other part of the class
        /// implements them, the compiler removes their calls from the setter, argument evaluation
        /// included, so the hooks cost nothing unless supplied.
        /// </summary>
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// Gets or sets the NavigationKey property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Unlike the key, the true argument allows null. Assigning null over "N1"
                    // passes the guard, because null differs from "N1", is stored, and raises the
                    // usual pair of notifications.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
        
        /// <summary>
        /// Gets or sets the ShipMasterCustomerId property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    // Null is accepted, and the empty string "" is a value distinct from null, so
                    // switching between them counts as a change and runs the hooks.
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private string _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(string value);
        partial void OnShipMasterCustomerIdChanged();
        
        /// <summary>
        /// Gets or sets the ShipSubCustomerId property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // The lifted != on Nullable<Int32> treats two nulls as equal and null versus 0 as
                // different. Setting null over null does nothing, while setting 0 over null, or 7
                // over 5, goes through.
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    // The nullable overload of SetValidValue takes no nullability flag, because
                    // null is a valid state for this property.
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Null until the factory or a caller assigns a number.
        /// </summary>
        private Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
        
        /// <summary>
        /// Gets or sets the YourPriceRateStructure property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                if (_YourPriceRateStructure != value)
                {
                    OnYourPriceRateStructureChanging(value);
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                    OnYourPriceRateStructureChanged();
                }
            }
        }
        private string _YourPriceRateStructure;
        partial void OnYourPriceRateStructureChanging(string value);
        partial void OnYourPriceRateStructureChanged();
        
        /// <summary>
        /// Gets or sets the YourPriceRateCode property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourPriceRateCode
        {
            get
            {
                return _YourPriceRateCode;
            }
            set
            {
                if (_YourPriceRateCode != value)
                {
                    OnYourPriceRateCodeChanging(value);
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                    OnYourPriceRateCodeChanged();
                }
            }
        }
        private string _YourPriceRateCode;
        partial void OnYourPriceRateCodeChanging(string value);
        partial void OnYourPriceRateCodeChanged();
        
        /// <summary>
        /// Gets or sets the QualifiedRateStructures property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                if (_QualifiedRateStructures != value)
                {
                    OnQualifiedRateStructuresChanging(value);
                    ReportPropertyChanging("QualifiedRateStructures");
                    // The value is held as a single string; nothing in this class splits or
                    // interprets its contents.
                    _QualifiedRateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                    OnQualifiedRateStructuresChanged();
                }
            }
        }
        private string _QualifiedRateStructures;
        partial void OnQualifiedRateStructuresChanging(string value);
        partial void OnQualifiedRateStructuresChanged();
        
        /// <summary>
        /// Gets or sets the YourPrice property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // Decimal equality ignores scale. Assigning 1.00m over a stored 1.0m compares
                // equal and is skipped, so the field keeps 1.0m with its original scale, while
                // 1.01m over 1.0m goes through.
                if (_YourPrice != value)
                {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    // Null is allowed here, a state the factory cannot produce since it takes a
                    // plain Decimal.
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();
        
        /// <summary>
        /// Gets or sets the RateCodeDescr property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RateCodeDescr
        {
            get
            {
                return _RateCodeDescr;
            }
            set
            {
                if (_RateCodeDescr != value)
                {
                    OnRateCodeDescrChanging(value);
                    ReportPropertyChanging("RateCodeDescr");
                    _RateCodeDescr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescr");
                    OnRateCodeDescrChanged();
                }
            }
        }
        private string _RateCodeDescr;
        partial void OnRateCodeDescrChanging(string value);
        partial void OnRateCodeDescrChanged();
        
        /// <summary>
        /// Gets or sets the RateStructureDescr property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RateStructureDescr
        {
            get
            {
                return _RateStructureDescr;
            }
            set
            {
                if (_RateStructureDescr != value)
                {
                    OnRateStructureDescrChanging(value);
                    ReportPropertyChanging("RateStructureDescr");
                    _RateStructureDescr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructureDescr");
                    OnRateStructureDescrChanged();
                }
            }
        }
        private string _RateStructureDescr;
        partial void OnRateStructureDescrChanging(string value);
        partial void OnRateStructureDescrChanged();
        
        /// <summary>
        /// Gets or sets the StartDate property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime comparison uses ticks only and ignores Kind. A Utc value with the same
                // ticks as a stored Local value is treated as unchanged, and the stored Kind is
                // kept. Null over a date, or a date over null, always counts as a change.
                if (_StartDate != value)
                {
                    OnStartDateChanging(value);
                    ReportPropertyChanging("StartDate");
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                    OnStartDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
        partial void OnStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnStartDateChanged();
        
        /// <summary>
        /// Gets or sets the EndDate property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // EndDate uses the same comparison rules as StartDate. The two setters are
                // independent, with separate hooks and notifications, so setting both raises two
                // change sequences.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
        
        /// <summary>
        /// Gets or sets the DailyPriceRateCode property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string DailyPriceRateCode
        {
            get
            {
                return _DailyPriceRateCode;
            }
            set
            {
                if (_DailyPriceRateCode != value)
                {
                    OnDailyPriceRateCodeChanging(value);
                    ReportPropertyChanging("DailyPriceRateCode");
                    _DailyPriceRateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DailyPriceRateCode");
                    OnDailyPriceRateCodeChanged();
                }
            }
        }
        private string _DailyPriceRateCode;
        partial void OnDailyPriceRateCodeChanging(string value);
        partial void OnDailyPriceRateCodeChanged();
        
        /// <summary>
        /// Gets or sets the DailyPriceRateCodeDescr property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string DailyPriceRateCodeDescr
        {
            get
            {
                return _DailyPriceRateCodeDescr;
            }
            set
            {
                if (_DailyPriceRateCodeDescr != value)
                {
                    OnDailyPriceRateCodeDescrChanging(value);
                    ReportPropertyChanging("DailyPriceRateCodeDescr");
                    _DailyPriceRateCodeDescr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DailyPriceRateCodeDescr");
                    OnDailyPriceRateCodeDescrChanged();
                }
            }
        }
        private string _DailyPriceRateCodeDescr;
        partial void OnDailyPriceRateCodeDescrChanging(string value);
        partial void OnDailyPriceRateCodeDescrChanged();
        
        /// <summary>
        /// Gets or sets the IsUserRegistered property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> IsUserRegistered
        {
            get
            {
                return _IsUserRegistered;
            }
            set
            {
                // Nullable<Boolean> has three states. False over null, or null over false, passes
                // the guard, while false over false is skipped.
                if (_IsUserRegistered != value)
                {
                    OnIsUserRegisteredChanging(value);
                    ReportPropertyChanging("IsUserRegistered");
                    _IsUserRegistered = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUserRegistered");
                    OnIsUserRegisteredChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUserRegistered;
        partial void OnIsUserRegisteredChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUserRegisteredChanged();
        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput")]
        public GetGroupPurchaseSummaryOutput ProductByCustomerList
        {
            get
            {
                // No field backs this property. Each read asks the relationship manager for the
                // EntityReference named by the relationship and target role strings and returns
                // its Value, which is null when no related entity is set or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput").Value;
            }
            // Writing Value replaces the related entity on the same reference the getter reads, so
            // a read right after a write returns what was set, and assigning null removes the
            // link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SC.BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetGroupPurchaseSummaryOutput> ProductByCustomerListReference
        {
            get
            {
                // Returns the EntityReference itself rather than its Value, so callers can use
                // members such as Load and IsLoaded. It looks up the same relationship and role
                // strings as ProductByCustomerList, so both properties view one link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput");
            }
            set
            {
                // A null assignment is ignored and the current reference stays in place. A
                // non-null reference is passed to InitializeRelatedReference, which attaches it to
                // this entity's relationship manager under the given names.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetGroupPurchaseSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GetGroupPurchaseSummaryOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("DailyMeetingSubProductList")]
        [XmlArrayItem(ElementName="DailyProductList", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DailyProductList))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "DailyProductList")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DailyProductList> DailyMeetingSubProductList
        {
            get
            {
                // Returns the collection for the DailyProductList role. The relationship and role
                // strings are resolved at runtime against the model metadata, so a rename that
                // misses these strings fails only when the property is accessed.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DailyProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "DailyProductList");
            }
            set
            {
                // Null is ignored. A non-null collection goes to InitializeRelatedCollection and
                // becomes this entity's collection for the relationship, as when a serializer
                // assigns the property.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.DailyProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "DailyProductList", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("YourMeetingRates")]
        [XmlArrayItem(ElementName="MeetingRates", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRates))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "MeetingRates")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRates> YourMeetingRates
        {
            get
            {
                // Same lookup as DailyMeetingSubProductList, but for the MeetingRates role. In XML
                // it is written as a YourMeetingRates element holding MeetingRates items, while
                // the single-entity link above is left out of XML.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRates>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "MeetingRates");
            }
            set
            {
                // As with the other collection setter, null leaves the current collection
                // unchanged.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRates>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "MeetingRates", value);
                }
            }
        }
        #endregion
    }
}

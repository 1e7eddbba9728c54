/*
 * Represents one product-list row as an Entity Framework entity keyed by the string InternalKey. A
 * factory sets all eleven scalar properties, and each scalar setter runs in one order: return if
 * the value is equal, call the partial Changing hook, report the change, store the value through
 * StructuralObject.SetValidValue, report completion, then call the partial Changed hook. Two
 * relationships link each row to a single related entity. Each relationship is exposed both as
 * that entity and as its EntityReference, and both forms reach the same reference in the
 * relationship manager through identical relationship and role strings.
 */
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts	

    /// <summary>
    /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.DailyProductList in the schema.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DailyProductList")]
    public partial class DailyProductList : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Builds an instance by calling the public setters in parameter order. ProductId,
        /// YourPrice and both dates arrive as non-nullable types and convert implicitly, so they
        /// are never null after this call. Passing null for InternalKey leaves the key null without
        /// an error, because the setter guard finds null equal to the initial null and never
        /// reaches the nullability check.
        /// </summary>
        public static DailyProductList CreateDailyProductList(string InternalKey, string NavigationKey, long ProductId, string ProductName, string YourPriceRateStructure, string YourPriceRateCode, decimal YourPrice, string RepeatedEventId, string CurrencyCode, global::System.DateTime StartDate, global::System.DateTime EndDate)
        {
            // The new instance belongs to no context, so the key can still be assigned freely.
            DailyProductList dailyProductList = new DailyProductList();
            dailyProductList.InternalKey = InternalKey;
            dailyProductList.NavigationKey = NavigationKey;
            dailyProductList.ProductId = ProductId;
            dailyProductList.ProductName = ProductName;
            dailyProductList.YourPriceRateStructure = YourPriceRateStructure;
            dailyProductList.YourPriceRateCode = YourPriceRateCode;
            dailyProductList.YourPrice = YourPrice;
            dailyProductList.RepeatedEventId = RepeatedEventId;
            dailyProductList.CurrencyCode = CurrencyCode;
            dailyProductList.StartDate = StartDate;
            dailyProductList.EndDate = EndDate;
            return dailyProductList;
        }
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // Because InternalKey is the entity key, EF rejects the change at this report
                    // for an entity tracked as unchanged or modified, after the Changing hook has
                    // already run.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null.
                    // Example: with the key "K1", assigning null runs OnInternalKeyChanging and
                    // ReportPropertyChanging, then throws here. _InternalKey stays "K1" and
                    // OnInternalKeyChanged is never called.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Holds the entity key. EF identifies tracked instances by it, so two rows with the same
        /// value conflict within one context.
        /// </summary>
        private string _InternalKey;
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // This is an ordinary nullable string; neither navigation property in this class
                // resolves anything from it.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for ProductId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<long> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted comparison on long?: null and a number always differ, while two equal
                // numbers return early.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<long> _ProductId;
        partial void OnProductIdChanging(Nullable<long> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// There are no comments for ProductName in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private string _ProductName;
        partial void OnProductNameChanging(string value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// There are no comments for YourPriceRateStructure in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                // The rate properties are independent; setting one never updates YourPriceRateCode
                // or YourPrice.
                if (_YourPriceRateStructure != value)
                {
                    OnYourPriceRateStructureChanging(value);
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                    OnYourPriceRateStructureChanged();
                }
            }
        }
        private string _YourPriceRateStructure;
        partial void OnYourPriceRateStructureChanging(string value);
        partial void OnYourPriceRateStructureChanged();
    
        /// <summary>
        /// There are no comments for YourPriceRateCode in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                    OnYourPriceRateCodeChanged();
                }
            }
        }
        private string _YourPriceRateCode;
        partial void OnYourPriceRateCodeChanging(string value);
        partial void OnYourPriceRateCodeChanged();
    
        /// <summary>
        /// There are no comments for YourPrice in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // Decimal equality ignores scale: with 10m stored, assigning 10.00m returns here
                // and the stored scale stays that of 10m.
                if (_YourPrice != value)
                {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private Nullable<decimal> _YourPrice;
        partial void OnYourPriceChanging(Nullable<decimal> value);
        partial void OnYourPriceChanged();
    
        /// <summary>
        /// There are no comments for RepeatedEventId in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string RepeatedEventId
        {
            get
            {
                return _RepeatedEventId;
            }
            set
            {
                // The value is stored as a string; it is not parsed or matched to any other entity
                // here.
                if (_RepeatedEventId != value)
                {
                    OnRepeatedEventIdChanging(value);
                    ReportPropertyChanging("RepeatedEventId");
                    _RepeatedEventId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepeatedEventId");
                    OnRepeatedEventIdChanged();
                }
            }
        }
        private string _RepeatedEventId;
        partial void OnRepeatedEventIdChanging(string value);
        partial void OnRepeatedEventIdChanged();
    
        /// <summary>
        /// There are no comments for CurrencyCode in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // The comparison is case-sensitive, and no format or length check is applied
                // before the value is stored.
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private string _CurrencyCode;
        partial void OnCurrencyCodeChanging(string value);
        partial void OnCurrencyCodeChanged();
    
        /// <summary>
        /// There are no comments for StartDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime comparison looks at ticks only, so a change in Kind alone is not
                // stored.
                if (_StartDate != value)
                {
                    OnStartDateChanging(value);
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                    OnStartDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
        partial void OnStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnStartDateChanged();
    
        /// <summary>
        /// There are no comments for EndDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // No ordering against StartDate is enforced; any DateTime or null is stored.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList")]
        public GroupPurchaseCustomerProductList DailyMeetingSubProductList
        {
            get
            {
                // Returns the Value of the EntityReference kept for this end, which is null while
                // no related entity is attached or loaded. The relationship name is the
                // attribute's namespace and relationship name joined by a dot, and the second
                // string names the target role.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList").Value;
            }
            // Assigning an entity creates the relationship, and assigning null removes it. EF also
            // updates the other end of the relationship to match.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GroupPurchaseCustomerProductList> DailyMeetingSubProductListReference
        {
            get
            {
                // Returns the EntityReference itself rather than its Value, giving access to
                // members such as Load, IsLoaded and EntityKey for this relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList");
            }
            set
            {
                // A null assignment is ignored. A non-null reference, such as one produced by
                // data-contract deserialization of this member, is passed to
                // InitializeRelatedReference to become this entity's reference for the
                // relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput DailyProducts
        {
            get
            {
                // This relationship targets a different entity type and is independent of
                // DailyMeetingSubProductList, so a row can be linked through either one, both or
                // neither.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MtgRegCustomerProductListOutput> DailyProductsReference
        {
            get
            {
                // Uses the same relationship and role strings as DailyProducts, so both properties
                // work on one EntityReference object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // The same null guard applies: assigning null here does not clear the
                // relationship, whereas setting DailyProducts to null does.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput", value);
                }
            }
        }

        #endregion

    }
    
    #endregion

    
}

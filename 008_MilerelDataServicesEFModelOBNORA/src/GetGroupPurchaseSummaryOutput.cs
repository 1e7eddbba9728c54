/*
 * Defines an Entity Framework entity type with a string key, a set of nullable scalar values and a
 * related collection of GroupPurchaseCustomerProductList objects, marked for binary, data contract
 * and XML serialization. The static factory builds an instance by passing each argument through
 * the public property setters, so every value gets the same guard, hooks and change reporting as a
 * later assignment. Each setter compares against its private backing field, calls the partial
 * Changing hook, reports the pending change, validates and stores the value, then reports the
 * completed change and calls the Changed hook. The collection has no field; it is read and set
 * through the entity's RelationshipManager.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetGroupPurchaseSummaryOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetGroupPurchaseSummaryOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetGroupPurchaseSummaryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="ProductShortDescription">Initial value of the ProductShortDescription property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="DailyMeetingProductsExist">Initial value of the DailyMeetingProductsExist property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="Precision">Initial value of the Precision property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="TotalINVRemaining">Initial value of the TotalINVRemaining property.</param>
        /// <param name="TotalMTGSeatsRemaining">Initial value of the TotalMTGSeatsRemaining property.</param>
        /// <param name="TotalMTGWaitlistRemaining">Initial value of the TotalMTGWaitlistRemaining property.</param>
        /// <param name="AllowBackOrdersFlag">Initial value of the AllowBackOrdersFlag property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetGroupPurchaseSummaryOutput CreateGetGroupPurchaseSummaryOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String ProductName, global::System.String ProductShortDescription, global::System.Decimal MemberPrice, global::System.Decimal ListPrice, global::System.Boolean DailyMeetingProductsExist, global::System.String CurrencySymbol, global::System.Int32 Precision, global::System.String Subsystem, global::System.DateTime StartDate, global::System.DateTime EndDate, global::System.Int32 TotalINVRemaining, global::System.Int32 TotalMTGSeatsRemaining, global::System.Int32 TotalMTGWaitlistRemaining, global::System.Boolean AllowBackOrdersFlag, global::System.Boolean operationResult)
        {
            // A fresh instance starts with every backing field null, so each assignment below
            // differs from the stored value and passes its setter's guard. The exception is a null
            // argument for a string property, which equals the null field and is skipped. For
            // example, a null InternalKey leaves the key null without reaching the non-null
            // validation in its setter, so the factory does not reject it.
            GetGroupPurchaseSummaryOutput getGroupPurchaseSummaryOutput = new GetGroupPurchaseSummaryOutput();
            getGroupPurchaseSummaryOutput.InternalKey = InternalKey;
            getGroupPurchaseSummaryOutput.NavigationKey = NavigationKey;
            // The value-type arguments here and for the prices, flags, dates and counts convert
            // implicitly to the nullable property types. An object built by this factory therefore
            // has a value in each of them, and only the string properties can come out null.
            getGroupPurchaseSummaryOutput.ProductId = ProductId;
            getGroupPurchaseSummaryOutput.ProductName = ProductName;
            getGroupPurchaseSummaryOutput.ProductShortDescription = ProductShortDescription;
            getGroupPurchaseSummaryOutput.MemberPrice = MemberPrice;
            getGroupPurchaseSummaryOutput.ListPrice = ListPrice;
            getGroupPurchaseSummaryOutput.DailyMeetingProductsExist = DailyMeetingProductsExist;
            getGroupPurchaseSummaryOutput.CurrencySymbol = CurrencySymbol;
            getGroupPurchaseSummaryOutput.Precision = Precision;
            getGroupPurchaseSummaryOutput.Subsystem = Subsystem;
            getGroupPurchaseSummaryOutput.StartDate = StartDate;
            getGroupPurchaseSummaryOutput.EndDate = EndDate;
            getGroupPurchaseSummaryOutput.TotalINVRemaining = TotalINVRemaining;
            getGroupPurchaseSummaryOutput.TotalMTGSeatsRemaining = TotalMTGSeatsRemaining;
            getGroupPurchaseSummaryOutput.TotalMTGWaitlistRemaining = TotalMTGWaitlistRemaining;
            getGroupPurchaseSummaryOutput.AllowBackOrdersFlag = AllowBackOrdersFlag;
            // No setter reads another property, so the order of these assignments does not change
            // the result.
            getGroupPurchaseSummaryOutput.operationResult = operationResult;
            // No object context is involved here, so this method does not attach the returned
            // entity to any context.
            return getGroupPurchaseSummaryOutput;
        }

        #endregion

        #region Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the backing field as stored, with no side effect or lazy computation.
            get
            {
                return _InternalKey;
            }
            set
            {
                // The guard keeps repeated assignments silent. String != compares contents
                // ordinally, so assigning "K1" over an equal "K1" fires nothing, while "k1" over
                // "K1" runs the full sequence below.
                if (_InternalKey != value)
                {
                    // The Changing hook receives the incoming value while the field still holds
                    // the old one.
                    OnInternalKeyChanging(value);
                    // Reporting before the field changes lets change tracking see the original
                    // value. The string must match the property name exactly.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, which matches
                    // IsNullable=false on this key property. If it throws, the field keeps its old
                    // value and neither the changed report nor OnInternalKeyChanged runs, although
                    // the Changing hook and the changing report have already run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, so it sees the stored value, and it runs only
                    // after a real change.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it is null until a non-null value is stored.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hook declarations with no body here. If no other part of this partial class
        /// supplies a body, the calls to them in the setter have no effect.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same guard as InternalKey, but here a change to or from null also passes it,
                // since null != "X" is true.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged, matching IsNullable=true, so
                    // NavigationKey can be cleared back to null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Two Nullable<Int64> values are compared. Null and 0 are not equal, so changing
                // null to 0 fires the full sequence, while null to null does not.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The single-argument overload takes no nullability flag, so null is stored as
                    // given, in line with IsNullable=true.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; it stays null until ProductId is set, which the factory always does.
        /// </summary>
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductName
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
                    // ProductName, ProductShortDescription, CurrencySymbol and Subsystem follow
                    // the same nullable string pattern as NavigationKey, with no length or content
                    // check here.
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductShortDescription
        {
            get
            {
                return _ProductShortDescription;
            }
            set
            {
                if (_ProductShortDescription != value)
                {
                    OnProductShortDescriptionChanging(value);
                    ReportPropertyChanging("ProductShortDescription");
                    _ProductShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductShortDescription");
                    OnProductShortDescriptionChanged();
                }
            }
        }
        private global::System.String _ProductShortDescription;
        partial void OnProductShortDescriptionChanging(global::System.String value);
        partial void OnProductShortDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // Decimal equality ignores scale. Setting 10.00 over a stored 10.0 is treated as
                // no change, and the stored value keeps its old scale, while 10.01 passes the
                // guard.
                if (_MemberPrice != value)
                {
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // ListPrice is stored independently of MemberPrice; nothing here compares or
                // orders the two prices.
                if (_ListPrice != value)
                {
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DailyMeetingProductsExist
        {
            get
            {
                return _DailyMeetingProductsExist;
            }
            set
            {
                // The nullable flag has three states. Moving from null to false counts as a change
                // and fires the hooks, because null is not equal to false.
                if (_DailyMeetingProductsExist != value)
                {
                    OnDailyMeetingProductsExistChanging(value);
                    ReportPropertyChanging("DailyMeetingProductsExist");
                    _DailyMeetingProductsExist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DailyMeetingProductsExist");
                    OnDailyMeetingProductsExistChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DailyMeetingProductsExist;
        partial void OnDailyMeetingProductsExistChanging(Nullable<global::System.Boolean> value);
        partial void OnDailyMeetingProductsExistChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    // CurrencySymbol is stored as given; nothing here ties it to Precision or to
                    // the price values.
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Precision
        {
            get
            {
                return _Precision;
            }
            set
            {
                // Only the null-tolerant validation applies here, so any Int32, including zero or
                // a negative number, is stored as given.
                if (_Precision != value)
                {
                    OnPrecisionChanging(value);
                    ReportPropertyChanging("Precision");
                    _Precision = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Precision");
                    OnPrecisionChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _Precision;
        partial void OnPrecisionChanging(Nullable<global::System.Int32> value);
        partial void OnPrecisionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime equality compares ticks only. A value with the same ticks but a
                // different Kind counts as unchanged, and the stored Kind is kept.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // EndDate is set on its own. Nothing here checks it against StartDate, so an
                // EndDate earlier than StartDate is stored as given.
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

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalINVRemaining
        {
            get
            {
                return _TotalINVRemaining;
            }
            set
            {
                // Like Precision, the three remaining-count properties accept any Int32, including
                // negative values, with no lower or upper bound here.
                if (_TotalINVRemaining != value)
                {
                    OnTotalINVRemainingChanging(value);
                    ReportPropertyChanging("TotalINVRemaining");
                    _TotalINVRemaining = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalINVRemaining");
                    OnTotalINVRemainingChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalINVRemaining;
        partial void OnTotalINVRemainingChanging(Nullable<global::System.Int32> value);
        partial void OnTotalINVRemainingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalMTGSeatsRemaining
        {
            get
            {
                return _TotalMTGSeatsRemaining;
            }
            set
            {
                // Assigning the same count again fires nothing, so code that reassigns an
                // unchanged count sees no change report.
                if (_TotalMTGSeatsRemaining != value)
                {
                    OnTotalMTGSeatsRemainingChanging(value);
                    ReportPropertyChanging("TotalMTGSeatsRemaining");
                    _TotalMTGSeatsRemaining = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalMTGSeatsRemaining");
                    OnTotalMTGSeatsRemainingChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalMTGSeatsRemaining;
        partial void OnTotalMTGSeatsRemainingChanging(Nullable<global::System.Int32> value);
        partial void OnTotalMTGSeatsRemainingChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalMTGWaitlistRemaining
        {
            get
            {
                return _TotalMTGWaitlistRemaining;
            }
            set
            {
                if (_TotalMTGWaitlistRemaining != value)
                {
                    OnTotalMTGWaitlistRemainingChanging(value);
                    ReportPropertyChanging("TotalMTGWaitlistRemaining");
                    _TotalMTGWaitlistRemaining = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalMTGWaitlistRemaining");
                    OnTotalMTGWaitlistRemainingChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalMTGWaitlistRemaining;
        partial void OnTotalMTGWaitlistRemainingChanging(Nullable<global::System.Int32> value);
        partial void OnTotalMTGWaitlistRemainingChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowBackOrdersFlag
        {
            get
            {
                return _AllowBackOrdersFlag;
            }
            set
            {
                // Same three-state behaviour as DailyMeetingProductsExist: null, false and true
                // are all distinct values to this guard.
                if (_AllowBackOrdersFlag != value)
                {
                    OnAllowBackOrdersFlagChanging(value);
                    ReportPropertyChanging("AllowBackOrdersFlag");
                    _AllowBackOrdersFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBackOrdersFlag");
                    OnAllowBackOrdersFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowBackOrdersFlag;
        partial void OnAllowBackOrdersFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowBackOrdersFlagChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The property name begins in lower case. The reported string "operationResult"
                // must keep this exact case to match the property.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Same single-argument validation as the other nullable flags. Null is
                    // accepted here even though the factory never passes it.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// The factory takes a non-nullable Boolean for this field, so null appears only before the
        /// factory runs or after an explicit null assignment.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GroupPurchaseCustomerProductList")]
        [XmlArray("ProductByCustomerList"),XmlArrayItem(ElementName = "GroupPurchaseCustomerProductList", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductList))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductList> ProductByCustomerList
        {
            // Nothing is cached on the entity. Each read asks the RelationshipManager for the
            // collection at the GroupPurchaseCustomerProductList end of the named relationship,
            // and the full name here must stay in step with the one in
            // EdmRelationshipNavigationPropertyAttribute, qualified by its namespace. XmlArray and
            // XmlArrayItem set the XML element names, and SoapIgnore keeps the collection out of
            // SOAP-encoded serialization.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GroupPurchaseCustomerProductList");
            }
            set
            {
                // A null assignment is ignored and leaves the current collection in place. A
                // non-null collection is handed to InitializeRelatedCollection under the same
                // relationship and role names the getter uses, so later reads go through that
                // relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetGroupPurchaseSummaryOutputProductByCustomerListToGroupPurchaseCustomerProductList", "GroupPurchaseCustomerProductList", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #region ComplexTypes
    #endregion

}

#pragma warning disable 1591

using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MeetingRates")]
    public partial class MeetingRates : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MeetingRates object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="RateCodeDescr">Initial value of the RateCodeDescr property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="IsDefaultRate">Initial value of the IsDefaultRate property.</param>
        /// <param name="IsDailyRate">Initial value of the IsDailyRate property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        public static MeetingRates CreateMeetingRates(global::System.String InternalKey, global::System.String NavigationKey, global::System.String RateCode, global::System.String RateCodeDescr, global::System.Decimal Price, global::System.Boolean IsDefaultRate, global::System.Boolean IsDailyRate, global::System.Int32 DisplayOrder)
        {
            MeetingRates meetingRates = new MeetingRates();
            meetingRates.InternalKey = InternalKey;
            meetingRates.NavigationKey = NavigationKey;
            meetingRates.RateCode = RateCode;
            meetingRates.RateCodeDescr = RateCodeDescr;
            meetingRates.Price = Price;
            meetingRates.IsDefaultRate = IsDefaultRate;
            meetingRates.IsDailyRate = IsDailyRate;
            meetingRates.DisplayOrder = DisplayOrder;
            return meetingRates;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    RateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    RateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void RateCodeChanging(global::System.String value);
        partial void RateCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    RateCodeDescrChanging(value);
                    ReportPropertyChanging("RateCodeDescr");
                    _RateCodeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescr");
                    RateCodeDescrChanged();
                }
            }
        }
        private global::System.String _RateCodeDescr;
        partial void RateCodeDescrChanging(global::System.String value);
        partial void RateCodeDescrChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    PriceChanging(value);
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                    PriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;
        partial void PriceChanging(Nullable<global::System.Decimal> value);
        partial void PriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsDefaultRate
        {
            get
            {
                return _IsDefaultRate;
            }
            set
            {
                if (_IsDefaultRate != value)
                {
                    IsDefaultRateChanging(value);
                    ReportPropertyChanging("IsDefaultRate");
                    _IsDefaultRate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDefaultRate");
                    IsDefaultRateChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDefaultRate;
        partial void IsDefaultRateChanging(Nullable<global::System.Boolean> value);
        partial void IsDefaultRateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsDailyRate
        {
            get
            {
                return _IsDailyRate;
            }
            set
            {
                if (_IsDailyRate != value)
                {
                    IsDailyRateChanging(value);
                    ReportPropertyChanging("IsDailyRate");
                    _IsDailyRate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDailyRate");
                    IsDailyRateChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDailyRate;
        partial void IsDailyRateChanging(Nullable<global::System.Boolean> value);
        partial void IsDailyRateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                if (_DisplayOrder != value)
                {
                    DisplayOrderChanging(value);
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                    DisplayOrderChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _DisplayOrder;
        partial void DisplayOrderChanging(Nullable<global::System.Int32> value);
        partial void DisplayOrderChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList")]
        public GroupPurchaseCustomerProductList YourMeetingRates
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductList> YourMeetingRatesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListYourMeetingRatesToMeetingRates", "GroupPurchaseCustomerProductList", value);
                }
            }
        }

        #endregion

    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MeetingRegistrationInput")]
    public partial class MeetingRegistrationInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MeetingRegistrationInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MarketCode">Initial value of the MarketCode property.</param>
        /// <param name="WorkflowId">Initial value of the WorkflowId property.</param>
        /// <param name="WorkflowName">Initial value of the WorkflowName property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="PreferredCurrencyCode">Initial value of the PreferredCurrencyCode property.</param>
        /// <param name="AnonymousUserId">Initial value of the AnonymousUserId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="MeetingRegistrationOrderLineNumber">Initial value of the MeetingRegistrationOrderLineNumber property.</param>
        /// <param name="QuestionnaireWorkflowId">Initial value of the QuestionnaireWorkflowId property.</param>
        /// <param name="CartItemId">Initial value of the CartItemId property.</param>
        public static MeetingRegistrationInput CreateMeetingRegistrationInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MarketCode, global::System.String WorkflowId, global::System.String WorkflowName, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String PreferredCurrencyCode, global::System.String AnonymousUserId, global::System.String AddedOrModifiedBy, global::System.String OrderNumber, global::System.Int32 MeetingRegistrationOrderLineNumber, global::System.String QuestionnaireWorkflowId, global::System.Int64 CartItemId)
        {
            MeetingRegistrationInput meetingRegistrationInput = new MeetingRegistrationInput();
            meetingRegistrationInput.InternalKey = InternalKey;
            meetingRegistrationInput.NavigationKey = NavigationKey;
            meetingRegistrationInput.MarketCode = MarketCode;
            meetingRegistrationInput.WorkflowId = WorkflowId;
            meetingRegistrationInput.WorkflowName = WorkflowName;
            meetingRegistrationInput.MasterCustomerId = MasterCustomerId;
            meetingRegistrationInput.SubCustomerId = SubCustomerId;
            meetingRegistrationInput.PreferredCurrencyCode = PreferredCurrencyCode;
            meetingRegistrationInput.AnonymousUserId = AnonymousUserId;
            meetingRegistrationInput.AddedOrModifiedBy = AddedOrModifiedBy;
            meetingRegistrationInput.OrderNumber = OrderNumber;
            meetingRegistrationInput.MeetingRegistrationOrderLineNumber = MeetingRegistrationOrderLineNumber;
            meetingRegistrationInput.QuestionnaireWorkflowId = QuestionnaireWorkflowId;
            meetingRegistrationInput.CartItemId = CartItemId;
            return meetingRegistrationInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    MarketCodeChanging(value);
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                    MarketCodeChanged();
                }
            }
        }
        private global::System.String _MarketCode;
        partial void MarketCodeChanging(global::System.String value);
        partial void MarketCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowId
        {
            get
            {
                return _WorkflowId;
            }
            set
            {
                if (_WorkflowId != value)
                {
                    WorkflowIdChanging(value);
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                    WorkflowIdChanged();
                }
            }
        }
        private global::System.String _WorkflowId;
        partial void WorkflowIdChanging(global::System.String value);
        partial void WorkflowIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    WorkflowNameChanging(value);
                    ReportPropertyChanging("WorkflowName");
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                    WorkflowNameChanged();
                }
            }
        }
        private global::System.String _WorkflowName;
        partial void WorkflowNameChanging(global::System.String value);
        partial void WorkflowNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    MasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    MasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void MasterCustomerIdChanging(global::System.String value);
        partial void MasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    SubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    SubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void SubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void SubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PreferredCurrencyCode
        {
            get
            {
                return _PreferredCurrencyCode;
            }
            set
            {
                if (_PreferredCurrencyCode != value)
                {
                    PreferredCurrencyCodeChanging(value);
                    ReportPropertyChanging("PreferredCurrencyCode");
                    _PreferredCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrencyCode");
                    PreferredCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _PreferredCurrencyCode;
        partial void PreferredCurrencyCodeChanging(global::System.String value);
        partial void PreferredCurrencyCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                if (_AnonymousUserId != value)
                {
                    AnonymousUserIdChanging(value);
                    ReportPropertyChanging("AnonymousUserId");
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                    AnonymousUserIdChanged();
                }
            }
        }
        private global::System.String _AnonymousUserId;
        partial void AnonymousUserIdChanging(global::System.String value);
        partial void AnonymousUserIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    AddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    AddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void AddedOrModifiedByChanging(global::System.String value);
        partial void AddedOrModifiedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    OrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OrderNumberChanging(global::System.String value);
        partial void OrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> MeetingRegistrationOrderLineNumber
        {
            get
            {
                return _MeetingRegistrationOrderLineNumber;
            }
            set
            {
                if (_MeetingRegistrationOrderLineNumber != value)
                {
                    MeetingRegistrationOrderLineNumberChanging(value);
                    ReportPropertyChanging("MeetingRegistrationOrderLineNumber");
                    _MeetingRegistrationOrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingRegistrationOrderLineNumber");
                    MeetingRegistrationOrderLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingRegistrationOrderLineNumber;
        partial void MeetingRegistrationOrderLineNumberChanging(Nullable<global::System.Int32> value);
        partial void MeetingRegistrationOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String QuestionnaireWorkflowId
        {
            get
            {
                return _QuestionnaireWorkflowId;
            }
            set
            {
                if (_QuestionnaireWorkflowId != value)
                {
                    QuestionnaireWorkflowIdChanging(value);
                    ReportPropertyChanging("QuestionnaireWorkflowId");
                    _QuestionnaireWorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionnaireWorkflowId");
                    QuestionnaireWorkflowIdChanged();
                }
            }
        }
        private global::System.String _QuestionnaireWorkflowId;
        partial void QuestionnaireWorkflowIdChanging(global::System.String value);
        partial void QuestionnaireWorkflowIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> CartItemId
        {
            get
            {
                return _CartItemId;
            }
            set
            {
                if (_CartItemId != value)
                {
                    CartItemIdChanging(value);
                    ReportPropertyChanging("CartItemId");
                    _CartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CartItemId");
                    CartItemIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _CartItemId;
        partial void CartItemIdChanging(Nullable<global::System.Int64> value);
        partial void CartItemIdChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [XmlArrayAttribute("MtgProductList")]
        [XmlArrayItem(ElementName="CartItemProduct", Type=typeof(CartItemProduct))]
        [global::System.Runtime.Serialization.DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MeetingRegistrationInputMtgProductListToCartItemProduct", "CartItemProduct")]
        public EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct> MtgProductList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "CartItemProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "CartItemProduct", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("MtgRelatedProductList")]
        [XmlArrayItem(ElementName="CartItemProduct", Type=typeof(CartItemProduct))]
        [SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "CartItemProduct")]
        public EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct> MtgRelatedProductList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "CartItemProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "CartItemProduct", value);
                }
            }
        }

        #endregion

    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MeetingRegistrationOutput")]
    public partial class MeetingRegistrationOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MeetingRegistrationOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Result">Initial value of the Result property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="ShoppingCartItemId">Initial value of the ShoppingCartItemId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MeetingRegistrationOutput CreateMeetingRegistrationOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Result, global::System.String Message, global::System.Int64 ShoppingCartItemId, global::System.Boolean operationResult)
        {
            MeetingRegistrationOutput meetingRegistrationOutput = new MeetingRegistrationOutput();
            meetingRegistrationOutput.InternalKey = InternalKey;
            meetingRegistrationOutput.NavigationKey = NavigationKey;
            meetingRegistrationOutput.Result = Result;
            meetingRegistrationOutput.Message = Message;
            meetingRegistrationOutput.ShoppingCartItemId = ShoppingCartItemId;
            meetingRegistrationOutput.operationResult = operationResult;
            return meetingRegistrationOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> Result
        {
            get
            {
                return _Result;
            }
            set
            {
                if (_Result != value)
                {
                    ResultChanging(value);
                    ReportPropertyChanging("Result");
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                    ResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Result;
        partial void ResultChanging(Nullable<global::System.Boolean> value);
        partial void ResultChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    MessageChanging(value);
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    MessageChanged();
                }
            }
        }
        private global::System.String _Message;
        partial void MessageChanging(global::System.String value);
        partial void MessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> ShoppingCartItemId
        {
            get
            {
                return _ShoppingCartItemId;
            }
            set
            {
                if (_ShoppingCartItemId != value)
                {
                    ShoppingCartItemIdChanging(value);
                    ReportPropertyChanging("ShoppingCartItemId");
                    _ShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShoppingCartItemId");
                    ShoppingCartItemIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ShoppingCartItemId;
        partial void ShoppingCartItemIdChanging(Nullable<global::System.Int64> value);
        partial void ShoppingCartItemIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    operationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    operationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void operationResultChanging(Nullable<global::System.Boolean> value);
        partial void operationResultChanged();

        #endregion
    }
    
    #endregion
}
#pragma warning restore 1591

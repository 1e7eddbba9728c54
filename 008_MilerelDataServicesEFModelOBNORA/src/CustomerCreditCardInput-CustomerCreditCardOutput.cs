using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerCreditCardInput")]
    public partial class CustomerCreditCardInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerCreditCardInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="ReceiptType">Initial value of the ReceiptType property.</param>
        /// <param name="CreditCardNumber">Initial value of the CreditCardNumber property.</param>
        /// <param name="ExpirationMonth">Initial value of the ExpirationMonth property.</param>
        /// <param name="ExpirationYear">Initial value of the ExpirationYear property.</param>
        /// <param name="Cvv2">Initial value of the Cvv2 property.</param>
        /// <param name="NameOnCard">Initial value of the NameOnCard property.</param>
        /// <param name="BillingAddressStreet">Initial value of the BillingAddressStreet property.</param>
        /// <param name="BillingAddressCity">Initial value of the BillingAddressCity property.</param>
        /// <param name="BillingAddressState">Initial value of the BillingAddressState property.</param>
        /// <param name="BillingAddressPostalCode">Initial value of the BillingAddressPostalCode property.</param>
        /// <param name="BillingAddressCountryCode">Initial value of the BillingAddressCountryCode property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static CustomerCreditCardInput CreateCustomerCreditCardInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String ReceiptType, global::System.String CreditCardNumber, global::System.Int16 ExpirationMonth, global::System.Int16 ExpirationYear, global::System.String Cvv2, global::System.String NameOnCard, global::System.String BillingAddressStreet, global::System.String BillingAddressCity, global::System.String BillingAddressState, global::System.String BillingAddressPostalCode, global::System.String BillingAddressCountryCode, global::System.String AddedOrModifiedBy)
        {
            CustomerCreditCardInput customerCreditCardInput = new CustomerCreditCardInput();
            customerCreditCardInput.InternalKey = InternalKey;
            customerCreditCardInput.NavigationKey = NavigationKey;
            customerCreditCardInput.MasterCustomerId = MasterCustomerId;
            customerCreditCardInput.SubCustomerId = SubCustomerId;
            customerCreditCardInput.ReceiptType = ReceiptType;
            customerCreditCardInput.CreditCardNumber = CreditCardNumber;
            customerCreditCardInput.ExpirationMonth = ExpirationMonth;
            customerCreditCardInput.ExpirationYear = ExpirationYear;
            customerCreditCardInput.Cvv2 = Cvv2;
            customerCreditCardInput.NameOnCard = NameOnCard;
            customerCreditCardInput.BillingAddressStreet = BillingAddressStreet;
            customerCreditCardInput.BillingAddressCity = BillingAddressCity;
            customerCreditCardInput.BillingAddressState = BillingAddressState;
            customerCreditCardInput.BillingAddressPostalCode = BillingAddressPostalCode;
            customerCreditCardInput.BillingAddressCountryCode = BillingAddressCountryCode;
            customerCreditCardInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return customerCreditCardInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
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
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String ReceiptType
        {
            get
            {
                return _ReceiptType;
            }
            set
            {
                if (_ReceiptType != value)
                {
                    OnReceiptTypeChanging(value);
                    ReportPropertyChanging("ReceiptType");
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                    OnReceiptTypeChanged();
                }
            }
        }
        private global::System.String _ReceiptType;
        partial void OnReceiptTypeChanging(global::System.String value);
        partial void OnReceiptTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String CreditCardNumber
        {
            get
            {
                return _CreditCardNumber;
            }
            set
            {
                if (_CreditCardNumber != value)
                {
                    OnCreditCardNumberChanging(value);
                    ReportPropertyChanging("CreditCardNumber");
                    _CreditCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardNumber");
                    OnCreditCardNumberChanged();
                }
            }
        }
        private global::System.String _CreditCardNumber;
        partial void OnCreditCardNumberChanging(global::System.String value);
        partial void OnCreditCardNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int16 ExpirationMonth
        {
            get
            {
                return _ExpirationMonth;
            }
            set
            {
                if (_ExpirationMonth != value)
                {
                    OnExpirationMonthChanging(value);
                    ReportPropertyChanging("ExpirationMonth");
                    _ExpirationMonth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationMonth");
                    OnExpirationMonthChanged();
                }
            }
        }
        private global::System.Int16 _ExpirationMonth;
        partial void OnExpirationMonthChanging(global::System.Int16 value);
        partial void OnExpirationMonthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int16 ExpirationYear
        {
            get
            {
                return _ExpirationYear;
            }
            set
            {
                if (_ExpirationYear != value)
                {
                    OnExpirationYearChanging(value);
                    ReportPropertyChanging("ExpirationYear");
                    _ExpirationYear = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationYear");
                    OnExpirationYearChanged();
                }
            }
        }
        private global::System.Int16 _ExpirationYear;
        partial void OnExpirationYearChanging(global::System.Int16 value);
        partial void OnExpirationYearChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Cvv2
        {
            get
            {
                return _Cvv2;
            }
            set
            {
                if (_Cvv2 != value)
                {
                    OnCvv2Changing(value);
                    ReportPropertyChanging("Cvv2");
                    _Cvv2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cvv2");
                    OnCvv2Changed();
                }
            }
        }
        private global::System.String _Cvv2;
        partial void OnCvv2Changing(global::System.String value);
        partial void OnCvv2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NameOnCard
        {
            get
            {
                return _NameOnCard;
            }
            set
            {
                if (_NameOnCard != value)
                {
                    OnNameOnCardChanging(value);
                    ReportPropertyChanging("NameOnCard");
                    _NameOnCard = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameOnCard");
                    OnNameOnCardChanged();
                }
            }
        }
        private global::System.String _NameOnCard;
        partial void OnNameOnCardChanging(global::System.String value);
        partial void OnNameOnCardChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BillingAddressStreet
        {
            get
            {
                return _BillingAddressStreet;
            }
            set
            {
                if (_BillingAddressStreet != value)
                {
                    OnBillingAddressStreetChanging(value);
                    ReportPropertyChanging("BillingAddressStreet");
                    _BillingAddressStreet = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressStreet");
                    OnBillingAddressStreetChanged();
                }
            }
        }
        private global::System.String _BillingAddressStreet;
        partial void OnBillingAddressStreetChanging(global::System.String value);
        partial void OnBillingAddressStreetChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BillingAddressCity
        {
            get
            {
                return _BillingAddressCity;
            }
            set
            {
                if (_BillingAddressCity != value)
                {
                    OnBillingAddressCityChanging(value);
                    ReportPropertyChanging("BillingAddressCity");
                    _BillingAddressCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCity");
                    OnBillingAddressCityChanged();
                }
            }
        }
        private global::System.String _BillingAddressCity;
        partial void OnBillingAddressCityChanging(global::System.String value);
        partial void OnBillingAddressCityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BillingAddressState
        {
            get
            {
                return _BillingAddressState;
            }
            set
            {
                if (_BillingAddressState != value)
                {
                    OnBillingAddressStateChanging(value);
                    ReportPropertyChanging("BillingAddressState");
                    _BillingAddressState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressState");
                    OnBillingAddressStateChanged();
                }
            }
        }
        private global::System.String _BillingAddressState;
        partial void OnBillingAddressStateChanging(global::System.String value);
        partial void OnBillingAddressStateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BillingAddressPostalCode
        {
            get
            {
                return _BillingAddressPostalCode;
            }
            set
            {
                if (_BillingAddressPostalCode != value)
                {
                    OnBillingAddressPostalCodeChanging(value);
                    ReportPropertyChanging("BillingAddressPostalCode");
                    _BillingAddressPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressPostalCode");
                    OnBillingAddressPostalCodeChanged();
                }
            }
        }
        private global::System.String _BillingAddressPostalCode;
        partial void OnBillingAddressPostalCodeChanging(global::System.String value);
        partial void OnBillingAddressPostalCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BillingAddressCountryCode
        {
            get
            {
                return _BillingAddressCountryCode;
            }
            set
            {
                if (_BillingAddressCountryCode != value)
                {
                    OnBillingAddressCountryCodeChanging(value);
                    ReportPropertyChanging("BillingAddressCountryCode");
                    _BillingAddressCountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCountryCode");
                    OnBillingAddressCountryCodeChanged();
                }
            }
        }
        private global::System.String _BillingAddressCountryCode;
        partial void OnBillingAddressCountryCodeChanging(global::System.String value);
        partial void OnBillingAddressCountryCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerCreditCardOutput")]
    public partial class CustomerCreditCardOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerCreditCardOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CustomerCreditCardOutput CreateCustomerCreditCardOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            CustomerCreditCardOutput customerCreditCardOutput = new CustomerCreditCardOutput();
            customerCreditCardOutput.InternalKey = InternalKey;
            customerCreditCardOutput.NavigationKey = NavigationKey;
            customerCreditCardOutput.Success = Success;
            customerCreditCardOutput.operationResult = operationResult;
            return customerCreditCardOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                if (_Success != value)
                {
                    OnSuccessChanging(value);
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                    OnSuccessChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
        partial void OnSuccessChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnSuccessChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
    
        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [DataMemberAttribute()]
        [XmlArray("AddCustomerCreditCardVI"), XmlArrayItem(ElementName="ValidationIssue", Type=typeof(ValidationIssue))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "ValidationIssue")]
        public EntityCollection<ValidationIssue> AddCustomerCreditCardVI
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        #endregion

    }

    #endregion
}

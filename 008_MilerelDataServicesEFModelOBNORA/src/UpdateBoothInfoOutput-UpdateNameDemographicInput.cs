using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateBoothInfoOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class UpdateBoothInfoOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateBoothInfoOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="LineStatusCode">Initial value of the LineStatusCode property.</param>
        /// <param name="AssignedBoothNumber">Initial value of the AssignedBoothNumber property.</param>
        /// <param name="Area">Initial value of the Area property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static UpdateBoothInfoOutput CreateUpdateBoothInfoOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String LineStatusCode, global::System.String AssignedBoothNumber, global::System.Decimal Area, global::System.Decimal TotalAmount, global::System.String CurrencyCode, global::System.Boolean operationResult)
        {
            UpdateBoothInfoOutput updateBoothInfoOutput = new UpdateBoothInfoOutput();
            updateBoothInfoOutput.InternalKey = InternalKey;
            updateBoothInfoOutput.NavigationKey = NavigationKey;
            updateBoothInfoOutput.LineStatusCode = LineStatusCode;
            updateBoothInfoOutput.AssignedBoothNumber = AssignedBoothNumber;
            updateBoothInfoOutput.Area = Area;
            updateBoothInfoOutput.TotalAmount = TotalAmount;
            updateBoothInfoOutput.CurrencyCode = CurrencyCode;
            updateBoothInfoOutput.operationResult = operationResult;
            return updateBoothInfoOutput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LineStatusCode
        {
            get
            {
                return _LineStatusCode;
            }
            set
            {
                if (_LineStatusCode != value)
                {
                    OnLineStatusCodeChanging(value);
                    ReportPropertyChanging("LineStatusCode");
                    _LineStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusCode");
                    OnLineStatusCodeChanged();
                }
            }
        }
        private global::System.String _LineStatusCode;
        partial void OnLineStatusCodeChanging(global::System.String value);
        partial void OnLineStatusCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AssignedBoothNumber
        {
            get
            {
                return _AssignedBoothNumber;
            }
            set
            {
                if (_AssignedBoothNumber != value)
                {
                    OnAssignedBoothNumberChanging(value);
                    ReportPropertyChanging("AssignedBoothNumber");
                    _AssignedBoothNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssignedBoothNumber");
                    OnAssignedBoothNumberChanged();
                }
            }
        }
        private global::System.String _AssignedBoothNumber;
        partial void OnAssignedBoothNumberChanging(global::System.String value);
        partial void OnAssignedBoothNumberChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> Area
        {
            get
            {
                return _Area;
            }
            set
            {
                if (_Area != value)
                {
                    OnAreaChanging(value);
                    ReportPropertyChanging("Area");
                    _Area = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Area");
                    OnAreaChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Area;
        partial void OnAreaChanging(Nullable<global::System.Decimal> value);
        partial void OnAreaChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                if (_TotalAmount != value)
                {
                    OnTotalAmountChanging(value);
                    ReportPropertyChanging("TotalAmount");
                    _TotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                    OnTotalAmountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _TotalAmount;
        partial void OnTotalAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnTotalAmountChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateCustomerCreditCardInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class UpdateCustomerCreditCardInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateCustomerCreditCardInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CustomerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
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
        public static UpdateCustomerCreditCardInput CreateUpdateCustomerCreditCardInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 CustomerCreditCardProfileId, global::System.String CreditCardNumber, global::System.Int16 ExpirationMonth, global::System.Int16 ExpirationYear, global::System.String Cvv2, global::System.String NameOnCard, global::System.String BillingAddressStreet, global::System.String BillingAddressCity, global::System.String BillingAddressState, global::System.String BillingAddressPostalCode, global::System.String BillingAddressCountryCode, global::System.String AddedOrModifiedBy)
        {
            UpdateCustomerCreditCardInput updateCustomerCreditCardInput = new UpdateCustomerCreditCardInput();
            updateCustomerCreditCardInput.InternalKey = InternalKey;
            updateCustomerCreditCardInput.NavigationKey = NavigationKey;
            updateCustomerCreditCardInput.MasterCustomerId = MasterCustomerId;
            updateCustomerCreditCardInput.SubCustomerId = SubCustomerId;
            updateCustomerCreditCardInput.CustomerCreditCardProfileId = CustomerCreditCardProfileId;
            updateCustomerCreditCardInput.CreditCardNumber = CreditCardNumber;
            updateCustomerCreditCardInput.ExpirationMonth = ExpirationMonth;
            updateCustomerCreditCardInput.ExpirationYear = ExpirationYear;
            updateCustomerCreditCardInput.Cvv2 = Cvv2;
            updateCustomerCreditCardInput.NameOnCard = NameOnCard;
            updateCustomerCreditCardInput.BillingAddressStreet = BillingAddressStreet;
            updateCustomerCreditCardInput.BillingAddressCity = BillingAddressCity;
            updateCustomerCreditCardInput.BillingAddressState = BillingAddressState;
            updateCustomerCreditCardInput.BillingAddressPostalCode = BillingAddressPostalCode;
            updateCustomerCreditCardInput.BillingAddressCountryCode = BillingAddressCountryCode;
            updateCustomerCreditCardInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return updateCustomerCreditCardInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                if (_CustomerCreditCardProfileId != value)
                {
                    OnCustomerCreditCardProfileIdChanging(value);
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    _CustomerCreditCardProfileId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                    OnCustomerCreditCardProfileIdChanged();
                }
            }
        }
        private global::System.Int64 _CustomerCreditCardProfileId;
        partial void OnCustomerCreditCardProfileIdChanging(global::System.Int64 value);
        partial void OnCustomerCreditCardProfileIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _CreditCardNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardNumber");
                    OnCreditCardNumberChanged();
                }
            }
        }
        private global::System.String _CreditCardNumber;
        partial void OnCreditCardNumberChanging(global::System.String value);
        partial void OnCreditCardNumberChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> ExpirationMonth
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
                    _ExpirationMonth = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationMonth");
                    OnExpirationMonthChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _ExpirationMonth;
        partial void OnExpirationMonthChanging(Nullable<global::System.Int16> value);
        partial void OnExpirationMonthChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> ExpirationYear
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
                    _ExpirationYear = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationYear");
                    OnExpirationYearChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _ExpirationYear;
        partial void OnExpirationYearChanging(Nullable<global::System.Int16> value);
        partial void OnExpirationYearChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Cvv2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cvv2");
                    OnCvv2Changed();
                }
            }
        }
        private global::System.String _Cvv2;
        partial void OnCvv2Changing(global::System.String value);
        partial void OnCvv2Changed();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NameOnCard = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameOnCard");
                    OnNameOnCardChanged();
                }
            }
        }
        private global::System.String _NameOnCard;
        partial void OnNameOnCardChanging(global::System.String value);
        partial void OnNameOnCardChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _BillingAddressStreet = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressStreet");
                    OnBillingAddressStreetChanged();
                }
            }
        }
        private global::System.String _BillingAddressStreet;
        partial void OnBillingAddressStreetChanging(global::System.String value);
        partial void OnBillingAddressStreetChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _BillingAddressCity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCity");
                    OnBillingAddressCityChanged();
                }
            }
        }
        private global::System.String _BillingAddressCity;
        partial void OnBillingAddressCityChanging(global::System.String value);
        partial void OnBillingAddressCityChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _BillingAddressState = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressState");
                    OnBillingAddressStateChanged();
                }
            }
        }
        private global::System.String _BillingAddressState;
        partial void OnBillingAddressStateChanging(global::System.String value);
        partial void OnBillingAddressStateChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _BillingAddressPostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressPostalCode");
                    OnBillingAddressPostalCodeChanged();
                }
            }
        }
        private global::System.String _BillingAddressPostalCode;
        partial void OnBillingAddressPostalCodeChanging(global::System.String value);
        partial void OnBillingAddressPostalCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _BillingAddressCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCountryCode");
                    OnBillingAddressCountryCodeChanged();
                }
            }
        }
        private global::System.String _BillingAddressCountryCode;
        partial void OnBillingAddressCountryCodeChanging(global::System.String value);
        partial void OnBillingAddressCountryCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateNameDemographicInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class UpdateNameDemographicInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateNameDemographicInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="BirthDate">Initial value of the BirthDate property.</param>
        /// <param name="EthnicityCode">Initial value of the EthnicityCode property.</param>
        /// <param name="GenderCode">Initial value of the GenderCode property.</param>
        /// <param name="JobFunctionCode">Initial value of the JobFunctionCode property.</param>
        /// <param name="PrimaryJobTitle">Initial value of the PrimaryJobTitle property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="NamePrefix">Initial value of the NamePrefix property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="MiddleName">Initial value of the MiddleName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="NameSuffix">Initial value of the NameSuffix property.</param>
        /// <param name="Nickname">Initial value of the Nickname property.</param>
        /// <param name="NameCredentials">Initial value of the NameCredentials property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateNameDemographicInput CreateUpdateNameDemographicInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.DateTime BirthDate, global::System.String EthnicityCode, global::System.String GenderCode, global::System.String JobFunctionCode, global::System.String PrimaryJobTitle, global::System.String CurrencyCode, global::System.String NamePrefix, global::System.String FirstName, global::System.String MiddleName, global::System.String LastName, global::System.String NameSuffix, global::System.String Nickname, global::System.String NameCredentials, global::System.String AddedOrModifiedBy)
        {
            UpdateNameDemographicInput updateNameDemographicInput = new UpdateNameDemographicInput();
            updateNameDemographicInput.InternalKey = InternalKey;
            updateNameDemographicInput.NavigationKey = NavigationKey;
            updateNameDemographicInput.MasterCustomerId = MasterCustomerId;
            updateNameDemographicInput.SubCustomerId = SubCustomerId;
            updateNameDemographicInput.BirthDate = BirthDate;
            updateNameDemographicInput.EthnicityCode = EthnicityCode;
            updateNameDemographicInput.GenderCode = GenderCode;
            updateNameDemographicInput.JobFunctionCode = JobFunctionCode;
            updateNameDemographicInput.PrimaryJobTitle = PrimaryJobTitle;
            updateNameDemographicInput.CurrencyCode = CurrencyCode;
            updateNameDemographicInput.NamePrefix = NamePrefix;
            updateNameDemographicInput.FirstName = FirstName;
            updateNameDemographicInput.MiddleName = MiddleName;
            updateNameDemographicInput.LastName = LastName;
            updateNameDemographicInput.NameSuffix = NameSuffix;
            updateNameDemographicInput.Nickname = Nickname;
            updateNameDemographicInput.NameCredentials = NameCredentials;
            updateNameDemographicInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return updateNameDemographicInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> BirthDate
        {
            get
            {
                return _BirthDate;
            }
            set
            {
                if (_BirthDate != value)
                {
                    OnBirthDateChanging(value);
                    ReportPropertyChanging("BirthDate");
                    _BirthDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BirthDate");
                    OnBirthDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BirthDate;
        partial void OnBirthDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBirthDateChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EthnicityCode
        {
            get
            {
                return _EthnicityCode;
            }
            set
            {
                if (_EthnicityCode != value)
                {
                    OnEthnicityCodeChanging(value);
                    ReportPropertyChanging("EthnicityCode");
                    _EthnicityCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EthnicityCode");
                    OnEthnicityCodeChanged();
                }
            }
        }
        private global::System.String _EthnicityCode;
        partial void OnEthnicityCodeChanging(global::System.String value);
        partial void OnEthnicityCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String GenderCode
        {
            get
            {
                return _GenderCode;
            }
            set
            {
                if (_GenderCode != value)
                {
                    OnGenderCodeChanging(value);
                    ReportPropertyChanging("GenderCode");
                    _GenderCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GenderCode");
                    OnGenderCodeChanged();
                }
            }
        }
        private global::System.String _GenderCode;
        partial void OnGenderCodeChanging(global::System.String value);
        partial void OnGenderCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String JobFunctionCode
        {
            get
            {
                return _JobFunctionCode;
            }
            set
            {
                if (_JobFunctionCode != value)
                {
                    OnJobFunctionCodeChanging(value);
                    ReportPropertyChanging("JobFunctionCode");
                    _JobFunctionCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobFunctionCode");
                    OnJobFunctionCodeChanged();
                }
            }
        }
        private global::System.String _JobFunctionCode;
        partial void OnJobFunctionCodeChanging(global::System.String value);
        partial void OnJobFunctionCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryJobTitle
        {
            get
            {
                return _PrimaryJobTitle;
            }
            set
            {
                if (_PrimaryJobTitle != value)
                {
                    OnPrimaryJobTitleChanging(value);
                    ReportPropertyChanging("PrimaryJobTitle");
                    _PrimaryJobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryJobTitle");
                    OnPrimaryJobTitleChanged();
                }
            }
        }
        private global::System.String _PrimaryJobTitle;
        partial void OnPrimaryJobTitleChanging(global::System.String value);
        partial void OnPrimaryJobTitleChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NamePrefix
        {
            get
            {
                return _NamePrefix;
            }
            set
            {
                if (_NamePrefix != value)
                {
                    OnNamePrefixChanging(value);
                    ReportPropertyChanging("NamePrefix");
                    _NamePrefix = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NamePrefix");
                    OnNamePrefixChanged();
                }
            }
        }
        private global::System.String _NamePrefix;
        partial void OnNamePrefixChanging(global::System.String value);
        partial void OnNamePrefixChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        partial void OnFirstNameChanging(global::System.String value);
        partial void OnFirstNameChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MiddleName
        {
            get
            {
                return _MiddleName;
            }
            set
            {
                if (_MiddleName != value)
                {
                    OnMiddleNameChanging(value);
                    ReportPropertyChanging("MiddleName");
                    _MiddleName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MiddleName");
                    OnMiddleNameChanged();
                }
            }
        }
        private global::System.String _MiddleName;
        partial void OnMiddleNameChanging(global::System.String value);
        partial void OnMiddleNameChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        partial void OnLastNameChanging(global::System.String value);
        partial void OnLastNameChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NameSuffix
        {
            get
            {
                return _NameSuffix;
            }
            set
            {
                if (_NameSuffix != value)
                {
                    OnNameSuffixChanging(value);
                    ReportPropertyChanging("NameSuffix");
                    _NameSuffix = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameSuffix");
                    OnNameSuffixChanged();
                }
            }
        }
        private global::System.String _NameSuffix;
        partial void OnNameSuffixChanging(global::System.String value);
        partial void OnNameSuffixChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Nickname
        {
            get
            {
                return _Nickname;
            }
            set
            {
                if (_Nickname != value)
                {
                    OnNicknameChanging(value);
                    ReportPropertyChanging("Nickname");
                    _Nickname = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Nickname");
                    OnNicknameChanged();
                }
            }
        }
        private global::System.String _Nickname;
        partial void OnNicknameChanging(global::System.String value);
        partial void OnNicknameChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NameCredentials
        {
            get
            {
                return _NameCredentials;
            }
            set
            {
                if (_NameCredentials != value)
                {
                    OnNameCredentialsChanging(value);
                    ReportPropertyChanging("NameCredentials");
                    _NameCredentials = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameCredentials");
                    OnNameCredentialsChanged();
                }
            }
        }
        private global::System.String _NameCredentials;
        partial void OnNameCredentialsChanging(global::System.String value);
        partial void OnNameCredentialsChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
    
    #endregion
    
}

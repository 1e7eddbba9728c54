#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerAddressesInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class CustomerAddressesInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerAddressesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static CustomerAddressesInput CreateCustomerAddressesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String AddedOrModifiedBy)
        {
            CustomerAddressesInput customerAddressesInput = new CustomerAddressesInput();
            customerAddressesInput.InternalKey = InternalKey;
            customerAddressesInput.NavigationKey = NavigationKey;
            customerAddressesInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return customerAddressesInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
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
        /// There are no comments for NavigationKey in the schema.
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
    
        /// <summary>
        /// There are no comments for AddedOrModifiedBy in the schema.
        /// </summary>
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

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("Addresses")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileDeleteAddressInput", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileDeleteAddressInput))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerAddressesInputAddressesToMobileDeleteAddressInput", "MobileDeleteAddressInput")]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileDeleteAddressInput> Addresses
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileDeleteAddressInput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "MobileDeleteAddressInput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileDeleteAddressInput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "MobileDeleteAddressInput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerAddressStructure")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class CustomerAddressStructure : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerAddressStructure object.
        /// </summary>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="FieldName">Initial value of the FieldName property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="Caption">Initial value of the Caption property.</param>
        /// <param name="Delimiter">Initial value of the Delimiter property.</param>
        /// <param name="LabelFlag">Initial value of the LabelFlag property.</param>
        /// <param name="LineNumber">Initial value of the LineNumber property.</param>
        /// <param name="MaxLength">Initial value of the MaxLength property.</param>
        /// <param name="Position">Initial value of the Position property.</param>
        /// <param name="RequiredFlag">Initial value of the RequiredFlag property.</param>
        /// <param name="ScreenFlag">Initial value of the ScreenFlag property.</param>
        public static CustomerAddressStructure CreateCustomerAddressStructure(global::System.String CountryCode, global::System.String FieldName, global::System.Boolean ActiveFlag, global::System.String Caption, global::System.String Delimiter, global::System.Boolean LabelFlag, global::System.Int32 LineNumber, global::System.Int32 MaxLength, global::System.Int32 Position, global::System.Boolean RequiredFlag, global::System.Boolean ScreenFlag)
        {
            CustomerAddressStructure customerAddressStructure = new CustomerAddressStructure();
            customerAddressStructure.CountryCode = CountryCode;
            customerAddressStructure.FieldName = FieldName;
            customerAddressStructure.ActiveFlag = ActiveFlag;
            customerAddressStructure.Caption = Caption;
            customerAddressStructure.Delimiter = Delimiter;
            customerAddressStructure.LabelFlag = LabelFlag;
            customerAddressStructure.LineNumber = LineNumber;
            customerAddressStructure.MaxLength = MaxLength;
            customerAddressStructure.Position = Position;
            customerAddressStructure.RequiredFlag = RequiredFlag;
            customerAddressStructure.ScreenFlag = ScreenFlag;
            return customerAddressStructure;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for CountryCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        partial void OnCountryCodeChanging(global::System.String value);
        partial void OnCountryCodeChanged();
    
        /// <summary>
        /// There are no comments for FieldName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FieldName
        {
            get
            {
                return _FieldName;
            }
            set
            {
                if (_FieldName != value)
                {
                    OnFieldNameChanging(value);
                    ReportPropertyChanging("FieldName");
                    _FieldName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("FieldName");
                    OnFieldNameChanged();
                }
            }
        }
        private global::System.String _FieldName;
        partial void OnFieldNameChanging(global::System.String value);
        partial void OnFieldNameChanged();
    
        /// <summary>
        /// There are no comments for ActiveFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                if (_ActiveFlag != value)
                {
                    OnActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    OnActiveFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ActiveFlag;
        partial void OnActiveFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnActiveFlagChanged();
    
        /// <summary>
        /// There are no comments for Caption in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Caption
        {
            get
            {
                return _Caption;
            }
            set
            {
                if (_Caption != value)
                {
                    OnCaptionChanging(value);
                    ReportPropertyChanging("Caption");
                    _Caption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                    OnCaptionChanged();
                }
            }
        }
        private global::System.String _Caption;
        partial void OnCaptionChanging(global::System.String value);
        partial void OnCaptionChanged();
    
        /// <summary>
        /// There are no comments for Delimiter in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Delimiter
        {
            get
            {
                return _Delimiter;
            }
            set
            {
                if (_Delimiter != value)
                {
                    OnDelimiterChanging(value);
                    ReportPropertyChanging("Delimiter");
                    _Delimiter = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Delimiter");
                    OnDelimiterChanged();
                }
            }
        }
        private global::System.String _Delimiter;
        partial void OnDelimiterChanging(global::System.String value);
        partial void OnDelimiterChanged();
    
        /// <summary>
        /// There are no comments for LabelFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> LabelFlag
        {
            get
            {
                return _LabelFlag;
            }
            set
            {
                if (_LabelFlag != value)
                {
                    OnLabelFlagChanging(value);
                    ReportPropertyChanging("LabelFlag");
                    _LabelFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LabelFlag");
                    OnLabelFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _LabelFlag;
        partial void OnLabelFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnLabelFlagChanged();
    
        /// <summary>
        /// There are no comments for LineNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> LineNumber
        {
            get
            {
                return _LineNumber;
            }
            set
            {
                if (_LineNumber != value)
                {
                    OnLineNumberChanging(value);
                    ReportPropertyChanging("LineNumber");
                    _LineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineNumber");
                    OnLineNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _LineNumber;
        partial void OnLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnLineNumberChanged();
    
        /// <summary>
        /// There are no comments for MaxLength in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MaxLength
        {
            get
            {
                return _MaxLength;
            }
            set
            {
                if (_MaxLength != value)
                {
                    OnMaxLengthChanging(value);
                    ReportPropertyChanging("MaxLength");
                    _MaxLength = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxLength");
                    OnMaxLengthChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MaxLength;
        partial void OnMaxLengthChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnMaxLengthChanged();
    
        /// <summary>
        /// There are no comments for Position in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Position
        {
            get
            {
                return _Position;
            }
            set
            {
                if (_Position != value)
                {
                    OnPositionChanging(value);
                    ReportPropertyChanging("Position");
                    _Position = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Position");
                    OnPositionChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Position;
        partial void OnPositionChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPositionChanged();
    
        /// <summary>
        /// There are no comments for RequiredFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RequiredFlag
        {
            get
            {
                return _RequiredFlag;
            }
            set
            {
                if (_RequiredFlag != value)
                {
                    OnRequiredFlagChanging(value);
                    ReportPropertyChanging("RequiredFlag");
                    _RequiredFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredFlag");
                    OnRequiredFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RequiredFlag;
        partial void OnRequiredFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnRequiredFlagChanged();
    
        /// <summary>
        /// There are no comments for ScreenFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ScreenFlag
        {
            get
            {
                return _ScreenFlag;
            }
            set
            {
                if (_ScreenFlag != value)
                {
                    OnScreenFlagChanging(value);
                    ReportPropertyChanging("ScreenFlag");
                    _ScreenFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ScreenFlag");
                    OnScreenFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ScreenFlag;
        partial void OnScreenFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnScreenFlagChanged();

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerCreditCardInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class CustomerCreditCardInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
        /// There are no comments for InternalKey in the schema.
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
        /// There are no comments for NavigationKey in the schema.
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
    
        /// <summary>
        /// There are no comments for MasterCustomerId in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for SubCustomerId in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for ReceiptType in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ReceiptType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                    OnReceiptTypeChanged();
                }
            }
        }
        private global::System.String _ReceiptType;
        partial void OnReceiptTypeChanging(global::System.String value);
        partial void OnReceiptTypeChanged();
    
        /// <summary>
        /// There are no comments for CreditCardNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
    
        /// <summary>
        /// There are no comments for ExpirationMonth in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ExpirationMonth = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationMonth");
                    OnExpirationMonthChanged();
                }
            }
        }
        private global::System.Int16 _ExpirationMonth;
        partial void OnExpirationMonthChanging(global::System.Int16 value);
        partial void OnExpirationMonthChanged();
    
        /// <summary>
        /// There are no comments for ExpirationYear in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ExpirationYear = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationYear");
                    OnExpirationYearChanged();
                }
            }
        }
        private global::System.Int16 _ExpirationYear;
        partial void OnExpirationYearChanging(global::System.Int16 value);
        partial void OnExpirationYearChanged();
    
        /// <summary>
        /// There are no comments for Cvv2 in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for NameOnCard in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for BillingAddressStreet in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for BillingAddressCity in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for BillingAddressState in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for BillingAddressPostalCode in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for BillingAddressCountryCode in the schema.
        /// </summary>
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
    
        /// <summary>
        /// There are no comments for AddedOrModifiedBy in the schema.
        /// </summary>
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
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerCreditCardOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class CustomerCreditCardOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
        /// There are no comments for InternalKey in the schema.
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
        /// There are no comments for NavigationKey in the schema.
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
    
        /// <summary>
        /// There are no comments for Success in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Success = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                    OnSuccessChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
        partial void OnSuccessChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnSuccessChanged();
    
        /// <summary>
        /// There are no comments for operationResult in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("AddCustomerCreditCardVI")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="ValidationIssue", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "ValidationIssue")]
        public global::System.Data.Objects.DataClasses.EntityCollection<ValidationIssue> AddCustomerCreditCardVI
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        #endregion
    }
}
    
#pragma warning restore 1591

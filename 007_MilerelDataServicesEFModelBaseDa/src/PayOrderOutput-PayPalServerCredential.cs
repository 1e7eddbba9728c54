using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Request/Response Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="PayOrderOutput")]
    public partial class PayOrderOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
    
        #region Factory Method
    	
        /// <summary>
        /// Create a new PayOrderOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="ReceiptNumber">Initial value of the ReceiptNumber property.</param>
        /// <param name="AuthorizationNumber">Initial value of the AuthorizationNumber property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static PayOrderOutput CreatePayOrderOutput(global::System.String InternalKey, global::System.Int64 ReceiptNumber, global::System.String AuthorizationNumber, global::System.Boolean Success, global::System.String ErrorMessage, global::System.Boolean operationResult)
        {
            PayOrderOutput PayOrderOutput = new PayOrderOutput();
            PayOrderOutput.InternalKey = InternalKey;
            PayOrderOutput.ReceiptNumber = ReceiptNumber;
            PayOrderOutput.AuthorizationNumber = AuthorizationNumber;
            PayOrderOutput.Success = Success;
            PayOrderOutput.ErrorMessage = ErrorMessage;
            PayOrderOutput.operationResult = operationResult;
            return PayOrderOutput;
        }
        #endregion
        #region Scalar Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ReceiptNumber
        {
            get
            {
                return _ReceiptNumber;
            }
            set
            {
                if (_ReceiptNumber != value)
                {
                    OnReceiptNumberChanging(value);
                    ReportPropertyChanging("ReceiptNumber");
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptNumber");
                    OnReceiptNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ReceiptNumber;
        partial void OnReceiptNumberChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnReceiptNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AuthorizationNumber
        {
            get
            {
                return _AuthorizationNumber;
            }
            set
            {
                if (_AuthorizationNumber != value)
                {
                    OnAuthorizationNumberChanging(value);
                    ReportPropertyChanging("AuthorizationNumber");
                    _AuthorizationNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AuthorizationNumber");
                    OnAuthorizationNumberChanged();
                }
            }
        }
        private global::System.String _AuthorizationNumber;
        partial void OnAuthorizationNumberChanging(global::System.String value);
        partial void OnAuthorizationNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                if (_ErrorMessage != value)
                {
                    OnErrorMessageChanging(value);
                    ReportPropertyChanging("ErrorMessage");
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                    OnErrorMessageChanged();
                }
            }
        }
        private global::System.String _ErrorMessage;
        partial void OnErrorMessageChanging(global::System.String value);
        partial void OnErrorMessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="PayPalServerCredential")]
    public partial class PayPalServerCredential : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
    
        #region Factory Method
    	
        /// <summary>
        /// Create a new PayPalServerCredential object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="APIPassword">Initial value of the APIPassword property.</param>
        /// <param name="APIUserName">Initial value of the APIUserName property.</param>
        /// <param name="APISignature">Initial value of the APISignature property.</param>
        /// <param name="BNCode">Initial value of the BNCode property.</param>
        /// <param name="Currency">Initial value of the Currency property.</param>
        /// <param name="CustomerServceNumber">Initial value of the CustomerServceNumber property.</param>
        /// <param name="EndPointUrlLive">Initial value of the EndPointUrlLive property.</param>
        /// <param name="EndPointUrlSandbox">Initial value of the EndPointUrlSandbox property.</param>
        /// <param name="Environment">Initial value of the Environment property.</param>
        /// <param name="HideShippingAddress">Initial value of the HideShippingAddress property.</param>
        /// <param name="HostUrlLive">Initial value of the HostUrlLive property.</param>
        /// <param name="HostUrlSandbox">Initial value of the HostUrlSandbox property.</param>
        /// <param name="OverrideAddress">Initial value of the OverrideAddress property.</param>
        /// <param name="Subject">Initial value of the Subject property.</param>
        /// <param name="Version">Initial value of the Version property.</param>
        /// <param name="LogoImgURL">Initial value of the LogoImgURL property.</param>
        /// <param name="BrandName">Initial value of the BrandName property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static PayPalServerCredential CreatePayPalServerCredential(global::System.String InternalKey, global::System.String NavigationKey, global::System.String APIPassword, global::System.String APIUserName, global::System.String APISignature, global::System.String BNCode, global::System.String Currency, global::System.String CustomerServceNumber, global::System.String EndPointUrlLive, global::System.String EndPointUrlSandbox, global::System.String Environment, global::System.String HideShippingAddress, global::System.String HostUrlLive, global::System.String HostUrlSandbox, global::System.String OverrideAddress, global::System.String Subject, global::System.String Version, global::System.String LogoImgURL, global::System.String BrandName, global::System.Boolean operationResult)
        {
            PayPalServerCredential PayPalServerCredential = new PayPalServerCredential();
            PayPalServerCredential.InternalKey = InternalKey;
            PayPalServerCredential.NavigationKey = NavigationKey;
            PayPalServerCredential.APIPassword = APIPassword;
            PayPalServerCredential.APIUserName = APIUserName;
            PayPalServerCredential.APISignature = APISignature;
            PayPalServerCredential.BNCode = BNCode;
            PayPalServerCredential.Currency = Currency;
            PayPalServerCredential.CustomerServceNumber = CustomerServceNumber;
            PayPalServerCredential.EndPointUrlLive = EndPointUrlLive;
            PayPalServerCredential.EndPointUrlSandbox = EndPointUrlSandbox;
            PayPalServerCredential.Environment = Environment;
            PayPalServerCredential.HideShippingAddress = HideShippingAddress;
            PayPalServerCredential.HostUrlLive = HostUrlLive;
            PayPalServerCredential.HostUrlSandbox = HostUrlSandbox;
            PayPalServerCredential.OverrideAddress = OverrideAddress;
            PayPalServerCredential.Subject = Subject;
            PayPalServerCredential.Version = Version;
            PayPalServerCredential.LogoImgURL = LogoImgURL;
            PayPalServerCredential.BrandName = BrandName;
            PayPalServerCredential.operationResult = operationResult;
            return PayPalServerCredential;
        }
        #endregion
        #region Scalar Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String APIPassword
        {
            get
            {
                return _APIPassword;
            }
            set
            {
                if (_APIPassword != value)
                {
                    OnAPIPasswordChanging(value);
                    ReportPropertyChanging("APIPassword");
                    _APIPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("APIPassword");
                    OnAPIPasswordChanged();
                }
            }
        }
        private global::System.String _APIPassword;
        partial void OnAPIPasswordChanging(global::System.String value);
        partial void OnAPIPasswordChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String APIUserName
        {
            get
            {
                return _APIUserName;
            }
            set
            {
                if (_APIUserName != value)
                {
                    OnAPIUserNameChanging(value);
                    ReportPropertyChanging("APIUserName");
                    _APIUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("APIUserName");
                    OnAPIUserNameChanged();
                }
            }
        }
        private global::System.String _APIUserName;
        partial void OnAPIUserNameChanging(global::System.String value);
        partial void OnAPIUserNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String APISignature
        {
            get
            {
                return _APISignature;
            }
            set
            {
                if (_APISignature != value)
                {
                    OnAPISignatureChanging(value);
                    ReportPropertyChanging("APISignature");
                    _APISignature = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("APISignature");
                    OnAPISignatureChanged();
                }
            }
        }
        private global::System.String _APISignature;
        partial void OnAPISignatureChanging(global::System.String value);
        partial void OnAPISignatureChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BNCode
        {
            get
            {
                return _BNCode;
            }
            set
            {
                if (_BNCode != value)
                {
                    OnBNCodeChanging(value);
                    ReportPropertyChanging("BNCode");
                    _BNCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BNCode");
                    OnBNCodeChanged();
                }
            }
        }
        private global::System.String _BNCode;
        partial void OnBNCodeChanging(global::System.String value);
        partial void OnBNCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Currency
        {
            get
            {
                return _Currency;
            }
            set
            {
                if (_Currency != value)
                {
                    OnCurrencyChanging(value);
                    ReportPropertyChanging("Currency");
                    _Currency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Currency");
                    OnCurrencyChanged();
                }
            }
        }
        private global::System.String _Currency;
        partial void OnCurrencyChanging(global::System.String value);
        partial void OnCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerServceNumber
        {
            get
            {
                return _CustomerServceNumber;
            }
            set
            {
                if (_CustomerServceNumber != value)
                {
                    OnCustomerServceNumberChanging(value);
                    ReportPropertyChanging("CustomerServceNumber");
                    _CustomerServceNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerServceNumber");
                    OnCustomerServceNumberChanged();
                }
            }
        }
        private global::System.String _CustomerServceNumber;
        partial void OnCustomerServceNumberChanging(global::System.String value);
        partial void OnCustomerServceNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EndPointUrlLive
        {
            get
            {
                return _EndPointUrlLive;
            }
            set
            {
                if (_EndPointUrlLive != value)
                {
                    OnEndPointUrlLiveChanging(value);
                    ReportPropertyChanging("EndPointUrlLive");
                    _EndPointUrlLive = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndPointUrlLive");
                    OnEndPointUrlLiveChanged();
                }
            }
        }
        private global::System.String _EndPointUrlLive;
        partial void OnEndPointUrlLiveChanging(global::System.String value);
        partial void OnEndPointUrlLiveChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EndPointUrlSandbox
        {
            get
            {
                return _EndPointUrlSandbox;
            }
            set
            {
                if (_EndPointUrlSandbox != value)
                {
                    OnEndPointUrlSandboxChanging(value);
                    ReportPropertyChanging("EndPointUrlSandbox");
                    _EndPointUrlSandbox = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndPointUrlSandbox");
                    OnEndPointUrlSandboxChanged();
                }
            }
        }
        private global::System.String _EndPointUrlSandbox;
        partial void OnEndPointUrlSandboxChanging(global::System.String value);
        partial void OnEndPointUrlSandboxChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String Environment
        {
            get
            {
                return _Environment;
            }
            set
            {
                if (_Environment != value)
                {
                    OnEnvironmentChanging(value);
                    ReportPropertyChanging("Environment");
                    _Environment = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Environment");
                    OnEnvironmentChanged();
                }
            }
        }
        private global::System.String _Environment;
        partial void OnEnvironmentChanging(global::System.String value);
        partial void OnEnvironmentChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String HideShippingAddress
        {
            get
            {
                return _HideShippingAddress;
            }
            set
            {
                if (_HideShippingAddress != value)
                {
                    OnHideShippingAddressChanging(value);
                    ReportPropertyChanging("HideShippingAddress");
                    _HideShippingAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HideShippingAddress");
                    OnHideShippingAddressChanged();
                }
            }
        }
        private global::System.String _HideShippingAddress;
        partial void OnHideShippingAddressChanging(global::System.String value);
        partial void OnHideShippingAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String HostUrlLive
        {
            get
            {
                return _HostUrlLive;
            }
            set
            {
                if (_HostUrlLive != value)
                {
                    OnHostUrlLiveChanging(value);
                    ReportPropertyChanging("HostUrlLive");
                    _HostUrlLive = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HostUrlLive");
                    OnHostUrlLiveChanged();
                }
            }
        }
        private global::System.String _HostUrlLive;
        partial void OnHostUrlLiveChanging(global::System.String value);
        partial void OnHostUrlLiveChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String HostUrlSandbox
        {
            get
            {
                return _HostUrlSandbox;
            }
            set
            {
                if (_HostUrlSandbox != value)
                {
                    OnHostUrlSandboxChanging(value);
                    ReportPropertyChanging("HostUrlSandbox");
                    _HostUrlSandbox = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HostUrlSandbox");
                    OnHostUrlSandboxChanged();
                }
            }
        }
        private global::System.String _HostUrlSandbox;
        partial void OnHostUrlSandboxChanging(global::System.String value);
        partial void OnHostUrlSandboxChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OverrideAddress
        {
            get
            {
                return _OverrideAddress;
            }
            set
            {
                if (_OverrideAddress != value)
                {
                    OnOverrideAddressChanging(value);
                    ReportPropertyChanging("OverrideAddress");
                    _OverrideAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OverrideAddress");
                    OnOverrideAddressChanged();
                }
            }
        }
        private global::System.String _OverrideAddress;
        partial void OnOverrideAddressChanging(global::System.String value);
        partial void OnOverrideAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Subject
        {
            get
            {
                return _Subject;
            }
            set
            {
                if (_Subject != value)
                {
                    OnSubjectChanging(value);
                    ReportPropertyChanging("Subject");
                    _Subject = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subject");
                    OnSubjectChanged();
                }
            }
        }
        private global::System.String _Subject;
        partial void OnSubjectChanging(global::System.String value);
        partial void OnSubjectChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Version
        {
            get
            {
                return _Version;
            }
            set
            {
                if (_Version != value)
                {
                    OnVersionChanging(value);
                    ReportPropertyChanging("Version");
                    _Version = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Version");
                    OnVersionChanged();
                }
            }
        }
        private global::System.String _Version;
        partial void OnVersionChanging(global::System.String value);
        partial void OnVersionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LogoImgURL
        {
            get
            {
                return _LogoImgURL;
            }
            set
            {
                if (_LogoImgURL != value)
                {
                    OnLogoImgURLChanging(value);
                    ReportPropertyChanging("LogoImgURL");
                    _LogoImgURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LogoImgURL");
                    OnLogoImgURLChanged();
                }
            }
        }
        private global::System.String _LogoImgURL;
        partial void OnLogoImgURLChanging(global::System.String value);
        partial void OnLogoImgURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BrandName
        {
            get
            {
                return _BrandName;
            }
            set
            {
                if (_BrandName != value)
                {
                    OnBrandNameChanging(value);
                    ReportPropertyChanging("BrandName");
                    _BrandName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BrandName");
                    OnBrandNameChanged();
                }
            }
        }
        private global::System.String _BrandName;
        partial void OnBrandNameChanging(global::System.String value);
        partial void OnBrandNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

    }

    #endregion

}

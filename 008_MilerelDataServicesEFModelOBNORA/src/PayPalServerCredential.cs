/*
 * Defines an Entity Framework entity object with nineteen string properties and one nullable
 * Boolean, keyed by the string InternalKey. It is serializable both by field and by data contract,
 * and IsReference=true makes the data-contract serializer write each instance once and refer back
 * to it on repeats. The static factory fills a new instance through the public setters, so values
 * from the factory and from later code take one path. Every setter returns early when the new
 * value equals the stored one; otherwise it calls a Changing partial hook, the inherited changing
 * notification, the validated store, the changed notification and a Changed partial hook.
 * InternalKey is the only setter that passes false to SetValidValue, so it alone refuses a null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="PayPalServerCredential")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class PayPalServerCredential : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // Each argument goes through its public setter rather than the backing field, so the
            // key check and both notifications run for every non-null string. A null string
            // matches the new object's null field and is skipped. The Boolean operationResult
            // converts to the nullable property type, so it is never null on a freshly built
            // object.
            PayPalServerCredential payPalServerCredential = new PayPalServerCredential();
            // A null InternalKey is skipped by the setter's inequality check against the initial
            // null, so the factory does not reject it; a non-null key is validated and stored
            // first, before any other property.
            payPalServerCredential.InternalKey = InternalKey;
            payPalServerCredential.NavigationKey = NavigationKey;
            payPalServerCredential.APIPassword = APIPassword;
            payPalServerCredential.APIUserName = APIUserName;
            payPalServerCredential.APISignature = APISignature;
            payPalServerCredential.BNCode = BNCode;
            payPalServerCredential.Currency = Currency;
            payPalServerCredential.CustomerServceNumber = CustomerServceNumber;
            payPalServerCredential.EndPointUrlLive = EndPointUrlLive;
            payPalServerCredential.EndPointUrlSandbox = EndPointUrlSandbox;
            payPalServerCredential.Environment = Environment;
            payPalServerCredential.HideShippingAddress = HideShippingAddress;
            payPalServerCredential.HostUrlLive = HostUrlLive;
            payPalServerCredential.HostUrlSandbox = HostUrlSandbox;
            payPalServerCredential.OverrideAddress = OverrideAddress;
            payPalServerCredential.Subject = Subject;
            payPalServerCredential.Version = Version;
            payPalServerCredential.LogoImgURL = LogoImgURL;
            payPalServerCredential.BrandName = BrandName;
            // Assigned last; because false differs from the initial null, even a false result
            // raises the operationResult notifications.
            payPalServerCredential.operationResult = operationResult;
            return payPalServerCredential;
        }

        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings skip the whole body, so saving the same key again raises no change
                // notification and never reaches the null check.
                if (_InternalKey != value)
                {
                    // The hook sees the proposed value before anything is reported; an
                    // implementation that throws leaves _InternalKey as it was.
                    OninternalKeyChanging(value);
                    // Reported before the field changes so listeners can still read the old key;
                    // the name string must stay identical to the property name.
                    ReportPropertyChanging("InternalKey");
                    // false is the only non-nullable flag in this class: assigning null over a
                    // non-null key throws a ConstraintException, after the changing report and
                    // before the changed one.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the new key is stored and reported, so it
                    // reads the final value.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key member marked by EntityKeyProperty=true; it holds null
        /// until a non-null key is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Defining declarations only; calls to them are removed unless another part of the partial
        /// class implements them.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                // Example: null to "N1" runs the setter, "N1" to "N1" does nothing, and "N1" to
                // null runs it and stores null.
                if (_NavigationKey != value)
                {
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true makes SetValidValue accept null, in line with IsNullable=true
                    // on this property's attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    // Runs after the field holds the new value; an exception here leaves the new
                    // value stored and both notifications already sent.
                    OnnavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String APIPassword
        {
            get
            {
                return _APIPassword;
            }
            set
            {
                // The DataMember attribute puts this value into data-contract serialization, and
                // [Serializable] puts its backing field into field serialization, the same as
                // every other property here.
                if (_APIPassword != value)
                {
                    OnAPIPasswordChanging(value);
                    ReportPropertyChanging("APIPassword");
                    // Accepts null like the other non-key strings, so clearing this value to null
                    // is recorded and reported as an ordinary change.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String APIUserName
        {
            get
            {
                return _APIUserName;
            }
            set
            {
                // The comparison is ordinal and case-sensitive, so "User" and "user" count as
                // different and run the full setter.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String APISignature
        {
            get
            {
                return _APISignature;
            }
            set
            {
                // Whitespace counts too: " S" and "S" differ, and values are stored exactly as
                // given with no trimming.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BNCode
        {
            get
            {
                return _BNCode;
            }
            set
            {
                // Setting BNCode to the value it already holds is a no-op, so callers can reassign
                // it freely without raising notifications.
                if (_BNCode != value)
                {
                    // An implementing part must use this exact hook spelling, OnbNCodeChanging,
                    // for its body to be bound to this call.
                    OnbNCodeChanging(value);
                    ReportPropertyChanging("BNCode");
                    _BNCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BNCode");
                    OnbNCodeChanged();
                }
            }
        }
        private global::System.String _BNCode;
        partial void OnbNCodeChanging(global::System.String value);
        partial void OnbNCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Currency
        {
            get
            {
                return _Currency;
            }
            set
            {
                // An empty string and null are different values here, so changing Currency from
                // null to "" runs the setter and stores the empty string.
                if (_Currency != value)
                {
                    // The hook receives the proposed value while _Currency still holds the old
                    // one, so an implementation can compare the two.
                    OncurrencyChanging(value);
                    ReportPropertyChanging("Currency");
                    _Currency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Currency");
                    OncurrencyChanged();
                }
            }
        }
        private global::System.String _Currency;
        partial void OncurrencyChanging(global::System.String value);
        partial void OncurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerServceNumber
        {
            get
            {
                return _CustomerServceNumber;
            }
            set
            {
                // Null to null is equal and skipped, so a null factory argument leaves
                // CustomerServceNumber unset without any notification.
                if (_CustomerServceNumber != value)
                {
                    OncustomerServceNumberChanging(value);
                    ReportPropertyChanging("CustomerServceNumber");
                    _CustomerServceNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerServceNumber");
                    OncustomerServceNumberChanged();
                }
            }
        }
        private global::System.String _CustomerServceNumber;
        partial void OncustomerServceNumberChanging(global::System.String value);
        partial void OncustomerServceNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EndPointUrlLive
        {
            get
            {
                return _EndPointUrlLive;
            }
            set
            {
                // Changing this value does not touch EndPointUrlSandbox; each property has its own
                // field, hooks and notifications.
                if (_EndPointUrlLive != value)
                {
                    OnendPointUrlLiveChanging(value);
                    ReportPropertyChanging("EndPointUrlLive");
                    _EndPointUrlLive = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndPointUrlLive");
                    OnendPointUrlLiveChanged();
                }
            }
        }
        private global::System.String _EndPointUrlLive;
        partial void OnendPointUrlLiveChanging(global::System.String value);
        partial void OnendPointUrlLiveChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EndPointUrlSandbox
        {
            get
            {
                return _EndPointUrlSandbox;
            }
            set
            {
                // Same guard as the EndPointUrlLive setter; the two values are independent, and
                // neither setter reads the other or Environment.
                if (_EndPointUrlSandbox != value)
                {
                    OnendPointUrlSandboxChanging(value);
                    ReportPropertyChanging("EndPointUrlSandbox");
                    _EndPointUrlSandbox = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndPointUrlSandbox");
                    OnendPointUrlSandboxChanged();
                }
            }
        }
        private global::System.String _EndPointUrlSandbox;
        partial void OnendPointUrlSandboxChanging(global::System.String value);
        partial void OnendPointUrlSandboxChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Environment
        {
            get
            {
                return _Environment;
            }
            set
            {
                // No code in this class reads Environment to choose between the live and sandbox
                // properties; they are simply stored side by side.
                if (_Environment != value)
                {
                    OnenvironmentChanging(value);
                    ReportPropertyChanging("Environment");
                    _Environment = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Environment");
                    OnenvironmentChanged();
                }
            }
        }
        private global::System.String _Environment;
        partial void OnenvironmentChanging(global::System.String value);
        partial void OnenvironmentChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String HideShippingAddress
        {
            get
            {
                return _HideShippingAddress;
            }
            set
            {
                // HideShippingAddress is a string, not a Boolean, so any text is accepted, and two
                // spellings of the same setting compare as different.
                if (_HideShippingAddress != value)
                {
                    OnhideShippingAddressChanging(value);
                    ReportPropertyChanging("HideShippingAddress");
                    _HideShippingAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HideShippingAddress");
                    OnhideShippingAddressChanged();
                }
            }
        }
        private global::System.String _HideShippingAddress;
        partial void OnhideShippingAddressChanging(global::System.String value);
        partial void OnhideShippingAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String HostUrlLive
        {
            get
            {
                return _HostUrlLive;
            }
            set
            {
                // The equality check, hooks and notifications match the HostUrlSandbox setter; the
                // two host values are stored independently.
                if (_HostUrlLive != value)
                {
                    OnhostUrlLiveChanging(value);
                    ReportPropertyChanging("HostUrlLive");
                    _HostUrlLive = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HostUrlLive");
                    OnhostUrlLiveChanged();
                }
            }
        }
        private global::System.String _HostUrlLive;
        partial void OnhostUrlLiveChanging(global::System.String value);
        partial void OnhostUrlLiveChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String HostUrlSandbox
        {
            get
            {
                return _HostUrlSandbox;
            }
            set
            {
                // Each notification names only this property, so a listener sees HostUrlSandbox
                // and HostUrlLive changes as separate events.
                if (_HostUrlSandbox != value)
                {
                    OnhostUrlSandboxChanging(value);
                    ReportPropertyChanging("HostUrlSandbox");
                    _HostUrlSandbox = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HostUrlSandbox");
                    OnhostUrlSandboxChanged();
                }
            }
        }
        private global::System.String _HostUrlSandbox;
        partial void OnhostUrlSandboxChanging(global::System.String value);
        partial void OnhostUrlSandboxChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OverrideAddress
        {
            get
            {
                return _OverrideAddress;
            }
            set
            {
                // The changing hook can still inspect the current _OverrideAddress, because the
                // store happens only after it returns.
                if (_OverrideAddress != value)
                {
                    OnoverrideAddressChanging(value);
                    ReportPropertyChanging("OverrideAddress");
                    _OverrideAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OverrideAddress");
                    OnoverrideAddressChanged();
                }
            }
        }
        private global::System.String _OverrideAddress;
        partial void OnoverrideAddressChanging(global::System.String value);
        partial void OnoverrideAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Subject
        {
            get
            {
                return _Subject;
            }
            set
            {
                // Any string, including null or empty, is accepted once it differs from the stored
                // Subject.
                if (_Subject != value)
                {
                    OnsubjectChanging(value);
                    ReportPropertyChanging("Subject");
                    _Subject = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subject");
                    OnsubjectChanged();
                }
            }
        }
        private global::System.String _Subject;
        partial void OnsubjectChanging(global::System.String value);
        partial void OnsubjectChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Version
        {
            get
            {
                return _Version;
            }
            set
            {
                // Version is free text here; nothing parses or compares it beyond the ordinal
                // inequality check.
                if (_Version != value)
                {
                    OnversionChanging(value);
                    ReportPropertyChanging("Version");
                    _Version = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Version");
                    OnversionChanged();
                }
            }
        }
        private global::System.String _Version;
        partial void OnversionChanging(global::System.String value);
        partial void OnversionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LogoImgURL
        {
            get
            {
                return _LogoImgURL;
            }
            set
            {
                // Stored as given; the setter does not check that the value forms a URL.
                if (_LogoImgURL != value)
                {
                    OnlogoImgURLChanging(value);
                    ReportPropertyChanging("LogoImgURL");
                    _LogoImgURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LogoImgURL");
                    OnlogoImgURLChanged();
                }
            }
        }
        private global::System.String _LogoImgURL;
        partial void OnlogoImgURLChanging(global::System.String value);
        partial void OnlogoImgURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BrandName
        {
            get
            {
                return _BrandName;
            }
            set
            {
                // Like the other nullable strings, a null BrandName clears the value and is
                // reported as a change.
                if (_BrandName != value)
                {
                    OnbrandNameChanging(value);
                    ReportPropertyChanging("BrandName");
                    _BrandName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BrandName");
                    OnbrandNameChanged();
                }
            }
        }
        private global::System.String _BrandName;
        partial void OnbrandNameChanging(global::System.String value);
        partial void OnbrandNameChanged();
    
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
                // Lifted nullable comparison: false over null and true over false run the setter,
                // while null over null or true over true returns at once.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable overload takes no flag, so null is stored as given, in line
                    // with IsNullable=true.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// The one nullable value-type field in the class; on an object built by the factory it
        /// holds true or false until a caller assigns null.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    }

    #endregion
    
}

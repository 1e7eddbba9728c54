/*
 * Holds the request values for looking up a customer by token: an entity key, a navigation key,
 * the customer token, and a vendor user name and password, all strings. The static factory builds
 * an instance by assigning each value through its property setter, so construction runs the same
 * checks and notifications as any later assignment. Each setter compares the new value against its
 * backing field. Only on a real change does it call the OnXChanging partial hook, report the
 * change, store the value through StructuralObject.SetValidValue, report completion and call
 * OnXChanged. The DataContract and Serializable attributes let instances be serialized with object
 * references preserved.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [DataContract(IsReference = true), Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetSSOCustomerByTokenInput")]
    public partial class GetSSOCustomerByTokenInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetSSOCustomerByTokenInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerToken">Initial value of the CustomerToken property.</param>
        /// <param name="VendorUserName">Initial value of the VendorUserName property.</param>
        /// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
        public static GetSSOCustomerByTokenInput CreateGetSSOCustomerByTokenInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerToken, global::System.String VendorUserName, global::System.String VendorPassword)
        {
            // A new instance starts with every field null. Assigning null to InternalKey here
            // therefore fails the inequality check in its setter and skips SetValidValue, so the
            // factory accepts a null key without throwing and returns an object whose key is still
            // null.
            GetSSOCustomerByTokenInput getSSOCustomerByTokenInput = new GetSSOCustomerByTokenInput();
            getSSOCustomerByTokenInput.InternalKey = InternalKey;
            getSSOCustomerByTokenInput.NavigationKey = NavigationKey;
            getSSOCustomerByTokenInput.CustomerToken = CustomerToken;
            getSSOCustomerByTokenInput.VendorUserName = VendorUserName;
            getSSOCustomerByTokenInput.VendorPassword = VendorPassword;
            return getSSOCustomerByTokenInput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// EntityKeyProperty=true marks InternalKey as the entity's key in the model.
        /// IsNullable=false is matched by the false passed to SetValidValue in the setter below.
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
                // String != compares by value. Assigning "abc" over a stored "abc" skips the hooks
                // and both change reports, and so does assigning null over null.
                if (_InternalKey != value)
                {
                    // The Changing hook runs while _InternalKey still holds the old value, so an
                    // implementation can compare old and new. If no other part of this partial
                    // class implements the hook, the call does nothing.
                    OnInternalKeyChanging(value);
                    // Reporting before the write and again after it lets change notification
                    // capture the old value and then the new one. Moving the write outside this
                    // pair would report a value that has already been overwritten.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException when given null. That
                    // only happens when the stored value is non-null, since null over null never
                    // reaches this line.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// BinaryFormatter serialization, enabled by Serializable, writes this field directly and
        /// so bypasses the setter's checks and notifications.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declared without a body, like every On...Changing and On...Changed pair in this class. A
        /// body may be supplied in another part of the partial class.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null and return it unchanged. The
                    // remaining string properties of this class use the same setting.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerToken
        {
            get
            {
                return _CustomerToken;
            }
            set
            {
                if (_CustomerToken != value)
                {
                    OnCustomerTokenChanging(value);
                    ReportPropertyChanging("CustomerToken");
                    // The token is stored exactly as given, with no trimming or format check. Any
                    // such rule would have to live in OnCustomerTokenChanging or in the caller.
                    _CustomerToken = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerToken");
                    OnCustomerTokenChanged();
                }
            }
        }
        private global::System.String _CustomerToken;
        partial void OnCustomerTokenChanging(global::System.String value);
        partial void OnCustomerTokenChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorUserName
        {
            get
            {
                return _VendorUserName;
            }
            set
            {
                if (_VendorUserName != value)
                {
                    OnVendorUserNameChanging(value);
                    ReportPropertyChanging("VendorUserName");
                    _VendorUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorUserName");
                    OnVendorUserNameChanged();
                }
            }
        }
        private global::System.String _VendorUserName;
        partial void OnVendorUserNameChanging(global::System.String value);
        partial void OnVendorUserNameChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorPassword
        {
            get
            {
                return _VendorPassword;
            }
            set
            {
                if (_VendorPassword != value)
                {
                    OnVendorPasswordChanging(value);
                    ReportPropertyChanging("VendorPassword");
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorPassword");
                    // The Changed hook runs last, after both the field write and the completion
                    // report, so it reads the new password value.
                    OnVendorPasswordChanged();
                }
            }
        }
        private global::System.String _VendorPassword;
        partial void OnVendorPasswordChanging(global::System.String value);
        partial void OnVendorPasswordChanged();

        #endregion

    }
}

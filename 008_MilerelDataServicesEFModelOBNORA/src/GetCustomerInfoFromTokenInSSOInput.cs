/*
 * Carries the request values for fetching customer information by a token. These are the required
 * InternalKey entity key, an optional NavigationKey, a vendor username and password, and the
 * customer token, all as strings. The factory fills each value through its setter, and each setter
 * compares, reports the change before and after, and stores through
 * StructuralObject.SetValidValue, rejecting null only for InternalKey. Because the type is a data
 * contract with DataMember on every property, each of these values, the password included, is part
 * of what DataContractSerializer writes.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// There are no comments for GetCustomerInfoFromTokenInSSOInput in the schema.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerInfoFromTokenInSSOInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetCustomerInfoFromTokenInSSOInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerInfoFromTokenInSSOInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="VendorUsername">Initial value of the VendorUsername property.</param>
        /// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
        /// <param name="CustomerToken">Initial value of the CustomerToken property.</param>
        public static GetCustomerInfoFromTokenInSSOInput CreateGetCustomerInfoFromTokenInSSOInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String CustomerToken)
        {
            // The new object starts with all fields null. None of the setters reads another
            // property, so the order of the following assignments has no effect on the result.
            GetCustomerInfoFromTokenInSSOInput getCustomerInfoFromTokenInSSOInput = new GetCustomerInfoFromTokenInSSOInput();
            // A null key passed here is silently kept, since null compared against the initial
            // null fails the inequality guard before SetValidValue can reject it.
            getCustomerInfoFromTokenInSSOInput.InternalKey = InternalKey;
            getCustomerInfoFromTokenInSSOInput.NavigationKey = NavigationKey;
            getCustomerInfoFromTokenInSSOInput.VendorUsername = VendorUsername;
            getCustomerInfoFromTokenInSSOInput.VendorPassword = VendorPassword;
            getCustomerInfoFromTokenInSSOInput.CustomerToken = CustomerToken;
            return getCustomerInfoFromTokenInSSOInput;
        }

        #endregion
    
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the sole key property and is declared non-nullable. The false flag in its
        /// setter is what enforces the non-null side at runtime.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    this.ReportPropertyChanging("InternalKey");
                    // Throws a ConstraintException for null. This is reached only when replacing a
                    // non-null key, because a null-to-null assignment never gets past the guard.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String VendorUsername
        {
            get
            {
                return _VendorUsername;
            }
            set
            {
                if (_VendorUsername != value)
                {
                    this.ReportPropertyChanging("VendorUsername");
                    _VendorUsername = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("VendorUsername");
                }
            }
        }
        private global::System.String _VendorUsername;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("VendorPassword");
                    // Stored as received with no transformation. SetValidValue with true only
                    // checks nullability, so the string held here is exactly the one the caller
                    // set.
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("VendorPassword");
                }
            }
        }
        private global::System.String _VendorPassword;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CustomerToken");
                    // The token is kept as an opaque string; nothing in this class parses, trims
                    // or validates it beyond allowing null.
                    _CustomerToken = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerToken");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory sets it to whatever is passed, null included.
        /// </summary>
        private global::System.String _CustomerToken;

        #endregion
    }
}

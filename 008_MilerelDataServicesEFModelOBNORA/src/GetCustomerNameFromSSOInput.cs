/*
 * Carries the request for a customer name lookup: the required InternalKey, an optional
 * NavigationKey, and vendor username, vendor password and vendor customer id strings. The factory
 * routes each argument through its setter. Every setter skips equal values, raises
 * ReportPropertyChanging, stores via StructuralObject.SetValidValue and raises
 * ReportPropertyChanged. The optional strings accept null, while the key refuses null once it
 * holds a value.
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
    /// There are no comments for GetCustomerNameFromSSOInput in the schema.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerNameFromSSOInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetCustomerNameFromSSOInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerNameFromSSOInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="VendorUsername">Initial value of the VendorUsername property.</param>
        /// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
        /// <param name="VendorCustomerId">Initial value of the VendorCustomerId property.</param>
        public static GetCustomerNameFromSSOInput CreateGetCustomerNameFromSSOInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String VendorCustomerId)
        {
            // The parameterless constructor leaves every field null, which is why the
            // unchanged-value guards in the setters skip any null argument passed to the factory.
            GetCustomerNameFromSSOInput getCustomerNameFromSSOInput = new GetCustomerNameFromSSOInput();
            // Passing null leaves InternalKey null without an exception, because the guard sees no
            // change. A non-null argument is stored after the non-null check passes.
            getCustomerNameFromSSOInput.InternalKey = InternalKey;
            getCustomerNameFromSSOInput.NavigationKey = NavigationKey;
            getCustomerNameFromSSOInput.VendorUsername = VendorUsername;
            getCustomerNameFromSSOInput.VendorPassword = VendorPassword;
            getCustomerNameFromSSOInput.VendorCustomerId = VendorCustomerId;
            return getCustomerNameFromSSOInput;
        }

        #endregion
    
        #region Primitive Properties
    
        /// <summary>
        /// Marked as the entity key and not nullable; the setter enforces the same rule by passing
        /// false to SetValidValue.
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
                    // If SetValidValue throws a ConstraintException here, the old key stays in
                    // place, because the field is assigned only from its return value.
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
                    // The true flag allows clearing these credential strings to null. No trimming
                    // or case change is applied, so "abc" and "ABC" are distinct values, and
                    // either replacing the other triggers notifications.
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
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("VendorPassword");
                }
            }
        }
        private global::System.String _VendorPassword;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String VendorCustomerId
        {
            get
            {
                return _VendorCustomerId;
            }
            set
            {
                if (_VendorCustomerId != value)
                {
                    this.ReportPropertyChanging("VendorCustomerId");
                    // VendorCustomerId is kept as a string, so identifiers with leading zeros or
                    // letters pass through unchanged; no numeric parsing happens here.
                    _VendorCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("VendorCustomerId");
                }
            }
        }
        /// <summary>
        /// Null until assigned, either by the factory or directly.
        /// </summary>
        private global::System.String _VendorCustomerId;

        #endregion
    }
}

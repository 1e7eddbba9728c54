/*
 * Holds the inputs of a mobile request as an Entity Framework entity: two keys, customer
 * identifiers, user and vendor credentials, a page key and an input URL. The static factory builds
 * an instance by assigning each argument through its public property, so every value goes through
 * the same setter logic as any later edit. Each setter compares the new value with its backing
 * field and acts only when they differ. In that case it reports the pending change, stores the
 * value through StructuralObject.SetValidValue and then reports the completed change. Only
 * InternalKey is the entity key, and its setter is the only one in this class that rejects null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetAutheBusinessURLInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetAutheBusinessURLInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetAutheBusinessURLInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="UserName">Initial value of the UserName property.</param>
        /// <param name="Password">Initial value of the Password property.</param>
        /// <param name="PageKey">Initial value of the PageKey property.</param>
        /// <param name="InputURL">Initial value of the InputURL property.</param>
        /// <param name="VendorUserName">Initial value of the VendorUserName property.</param>
        /// <param name="VendorId">Initial value of the VendorId property.</param>
        /// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
        /// <param name="VendorBlock">Initial value of the VendorBlock property.</param>
        public static MobileGetAutheBusinessURLInput CreateMobileGetAutheBusinessURLInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String UserName, global::System.String Password, global::System.String PageKey, global::System.String InputURL, global::System.String VendorUserName, global::System.String VendorId, global::System.String VendorPassword, global::System.String VendorBlock)
        {
            // The new object starts with every string field null and SubCustomerId at zero, so the
            // assignments below are compared against those defaults.
            MobileGetAutheBusinessURLInput mobileGetAutheBusinessURLInput = new MobileGetAutheBusinessURLInput();
            // The factory assigns through the property rather than the field, so a null
            // InternalKey makes SetValidValue throw here and no instance is returned.
            mobileGetAutheBusinessURLInput.InternalKey = InternalKey;
            mobileGetAutheBusinessURLInput.NavigationKey = NavigationKey;
            mobileGetAutheBusinessURLInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId is a plain Int32, so passing 0 equals the field's default and the
            // setter stores nothing and raises no change reports.
            mobileGetAutheBusinessURLInput.SubCustomerId = SubCustomerId;
            mobileGetAutheBusinessURLInput.UserName = UserName;
            mobileGetAutheBusinessURLInput.Password = Password;
            mobileGetAutheBusinessURLInput.PageKey = PageKey;
            mobileGetAutheBusinessURLInput.InputURL = InputURL;
            mobileGetAutheBusinessURLInput.VendorUserName = VendorUserName;
            mobileGetAutheBusinessURLInput.VendorId = VendorId;
            mobileGetAutheBusinessURLInput.VendorPassword = VendorPassword;
            // VendorUserName, VendorId, VendorPassword and VendorBlock all accept null, so null
            // may be passed for any of them without error.
            mobileGetAutheBusinessURLInput.VendorBlock = VendorBlock;
            // The instance is returned unattached; this method does not add it to any object
            // context.
            return mobileGetAutheBusinessURLInput;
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
            // InternalKey is the entity key, so Entity Framework uses it to identify the instance,
            // and one context cannot track two instances with the same key.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents ordinally, so assigning "A" over "A" does
                // nothing, while "abc" over "ABC" is a real change and is reported.
                if (_InternalKey != value)
                {
                    // The change is reported before the field is written so that change tracking
                    // can capture the old value; writing first would make the new value look like
                    // the original.
                    ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue to throw a ConstraintException on null, so
                    // the key field is never set to null through this property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This runs only after the field holds the new value, so anything notified
                    // here reads the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        /// <summary>
        /// Backing store for InternalKey; writing it directly bypasses both the null check and
        /// change reporting.
        /// </summary>
        private global::System.String _InternalKey;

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
                // The same guard as every other setter: assigning null over null, or equal text
                // over equal text, raises no events.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so clearing NavigationKey is a
                    // valid change that is reported like any other.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        /// <summary>
        /// Backing store for NavigationKey; null until a value is assigned.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // An assignment is reported only when the text differs from what is stored.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }

        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // For the Int32 SubCustomerId the comparison is numeric; setting 7 when the field
                // already holds 7 raises no events.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // This is the value-type overload of SetValidValue, which takes no nullability
                    // flag because an Int32 cannot be null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }

        /// <summary>
        /// Defaults to zero on instances created without the factory.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                if (_UserName != value)
                {
                    ReportPropertyChanging("UserName");
                    _UserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserName");
                }
            }
        }

        private global::System.String _UserName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String Password
        {
            get
            {
                return _Password;
            }
            set
            {
                // Password follows the same rule as the other strings: it is written and reported
                // only when the new text differs.
                if (_Password != value)
                {
                    ReportPropertyChanging("Password");
                    _Password = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Password");
                }
            }
        }

        private global::System.String _Password;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PageKey
        {
            get
            {
                return _PageKey;
            }
            set
            {
                // PageKey accepts null through SetValidValue(value, true).
                if (_PageKey != value)
                {
                    ReportPropertyChanging("PageKey");
                    _PageKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageKey");
                }
            }
        }

        private global::System.String _PageKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String InputURL
        {
            get
            {
                return _InputURL;
            }
            set
            {
                // InputURL is stored exactly as given; this setter does no format check on the
                // text.
                if (_InputURL != value)
                {
                    ReportPropertyChanging("InputURL");
                    _InputURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InputURL");
                }
            }
        }

        private global::System.String _InputURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String VendorUserName
        {
            get
            {
                return _VendorUserName;
            }
            set
            {
                // Each vendor setter follows the same compare, report, store, report sequence, so
                // a no-op assignment never marks the entity as modified.
                if (_VendorUserName != value)
                {
                    ReportPropertyChanging("VendorUserName");
                    _VendorUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorUserName");
                }
            }
        }

        private global::System.String _VendorUserName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String VendorId
        {
            get
            {
                return _VendorId;
            }
            set
            {
                if (_VendorId != value)
                {
                    ReportPropertyChanging("VendorId");
                    // VendorId is a string, so "01" and "1" are different values and switching
                    // between them is reported as a change.
                    _VendorId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorId");
                }
            }
        }

        private global::System.String _VendorId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("VendorPassword");
                    // VendorPassword is stored as given through the nullable SetValidValue call.
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorPassword");
                }
            }
        }

        private global::System.String _VendorPassword;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String VendorBlock
        {
            get
            {
                return _VendorBlock;
            }
            set
            {
                if (_VendorBlock != value)
                {
                    ReportPropertyChanging("VendorBlock");
                    // VendorBlock is the last field the factory sets; like the other vendor values
                    // it may be null.
                    _VendorBlock = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorBlock");
                }
            }
        }

        /// <summary>
        /// Backing store for VendorBlock; null until a value is assigned.
        /// </summary>
        private global::System.String _VendorBlock;

        #endregion



    }
}

/*
 * Holds seven string values as one Entity Framework entity: InternalKey is the entity key, and the
 * others are a navigation key, vendor user name and password, customer email address, user name
 * and added-or-modified-by name. A caller can build it in one step through the static factory,
 * which assigns every property through its public setter, or set properties one at a time. Every
 * setter follows the same order: compare with the stored value, report the change as starting,
 * store the value through StructuralObject.SetValidValue, then report it as finished. The
 * class-level and DataMember attributes make the whole object serializable, with object references
 * kept.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.Spatial;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{

    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateSSOEmailInput")]
    public class UpdateSSOEmailInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateSSOEmailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey.</param>
        /// <param name="VendorUsername">Initial value of the VendorUsername.</param>
        /// <param name="VendorPassword">Initial value of the VendorPassword.</param>
        /// <param name="CustomerEmailAddress">Initial value of the CustomerEmailAddress.</param>
        /// <param name="UserName">Initial value of the UserName.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy.</param>
        public static UpdateSSOEmailInput CreateUpdateSSOEmailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String CustomerEmailAddress, global::System.String UserName, global::System.String AddedOrModifiedBy)
        {
            // The factory fills the object through the public setters rather than the backing
            // fields, so each value goes through the equality check, the null rule and the change
            // reports.
            UpdateSSOEmailInput updateSSOEmailInput = new UpdateSSOEmailInput();
            // The backing field starts as null, so a null argument makes the inequality test false
            // and the setter returns without calling SetValidValue; the factory then returns an
            // object whose key is still null, with no exception.
            updateSSOEmailInput.InternalKey = InternalKey;
            updateSSOEmailInput.NavigationKey = NavigationKey;
            updateSSOEmailInput.VendorUsername = VendorUsername;
            updateSSOEmailInput.VendorPassword = VendorPassword;
            updateSSOEmailInput.CustomerEmailAddress = CustomerEmailAddress;
            updateSSOEmailInput.UserName = UserName;
            updateSSOEmailInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // Nothing here attaches the new object to a context or saves it; it exists only in
            // memory until a caller does so.
            return updateSSOEmailInput;
        }

        #endregion

        #region Primitive Properties
        /// <summary>
        /// Key field, null until a non-null string is first assigned.
        /// </summary>
        private string _InternalKey;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents ordinally, so assigning "A1" over "A1" skips
                // both reports and the write, while "a1" over "A1" counts as a change.
                if (_InternalKey != value)
                {
                    // The starting report comes before the write and the finishing report after
                    // it, so anything listening through the inherited reporting methods sees the
                    // old value first and then the new one.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null, so a
                    // key that has been set can't be cleared; the throw happens before the write,
                    // leaving the old key in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _NavigationKey;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so this property and the remaining strings
                    // can be cleared back to null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _VendorUsername;
    
            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string VendorUsername
        {
            get
            {
                return _VendorUsername;
            }
            set
            {
                if (_VendorUsername != value)
                {
                    ReportPropertyChanging("VendorUsername");
                    _VendorUsername = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorUsername");
                }
            }
        }
        private string _VendorPassword;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string VendorPassword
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
                    // SetValidValue with true returns the string as given, so the password is
                    // stored and serialized exactly as assigned.
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorPassword");
                }
            }
        }
        private string _CustomerEmailAddress;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string CustomerEmailAddress
        {
            get
            {
                return _CustomerEmailAddress;
            }
            set
            {
                if (_CustomerEmailAddress != value)
                {
                    ReportPropertyChanging("CustomerEmailAddress");
                    _CustomerEmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerEmailAddress");
                }
            }
        }
        private string _UserName;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string UserName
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
        private string _AddedOrModifiedBy;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Same pattern as above; a null here is stored without error.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }

        #endregion

    
    }

    #endregion

    #region Complex Types
    #endregion

}

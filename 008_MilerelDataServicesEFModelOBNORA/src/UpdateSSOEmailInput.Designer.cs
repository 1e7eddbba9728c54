using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateSSOEmailInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UpdateSSOEmailInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateSSOEmailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="VendorUsername">Initial value of the VendorUsername property.</param>
        /// <param name="VendorPassword">Initial value of the VendorPassword property.</param>
        /// <param name="CustomerEmailAddress">Initial value of the CustomerEmailAddress property.</param>
        /// <param name="UserName">Initial value of the UserName property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateSSOEmailInput CreateUpdateSSOEmailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String CustomerEmailAddress, global::System.String UserName, global::System.String AddedOrModifiedBy)
        {
            UpdateSSOEmailInput updateSSOEmailInput = new UpdateSSOEmailInput();
            updateSSOEmailInput.InternalKey = InternalKey;
            updateSSOEmailInput.NavigationKey = NavigationKey;
            updateSSOEmailInput.VendorUsername = VendorUsername;
            updateSSOEmailInput.VendorPassword = VendorPassword;
            updateSSOEmailInput.CustomerEmailAddress = CustomerEmailAddress;
            updateSSOEmailInput.UserName = UserName;
            updateSSOEmailInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return updateSSOEmailInput;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnVendorUsernameChanging(value);
                    ReportPropertyChanging("VendorUsername");
                    _VendorUsername = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorUsername");
                    OnVendorUsernameChanged();
                }
            }
        }
        private global::System.String _VendorUsername;
        partial void OnVendorUsernameChanging(global::System.String value);
        partial void OnVendorUsernameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnVendorPasswordChanged();
                }
            }
        }
        private global::System.String _VendorPassword;
        partial void OnVendorPasswordChanging(global::System.String value);
        partial void OnVendorPasswordChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerEmailAddress
        {
            get
            {
                return _CustomerEmailAddress;
            }
            set
            {
                if (_CustomerEmailAddress != value)
                {
                    OnCustomerEmailAddressChanging(value);
                    ReportPropertyChanging("CustomerEmailAddress");
                    _CustomerEmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerEmailAddress");
                    OnCustomerEmailAddressChanged();
                }
            }
        }
        private global::System.String _CustomerEmailAddress;
        partial void OnCustomerEmailAddressChanging(global::System.String value);
        partial void OnCustomerEmailAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnUserNameChanging(value);
                    ReportPropertyChanging("UserName");
                    _UserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserName");
                    OnUserNameChanged();
                }
            }
        }
        private global::System.String _UserName;
        partial void OnUserNameChanging(global::System.String value);
        partial void OnUserNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
}

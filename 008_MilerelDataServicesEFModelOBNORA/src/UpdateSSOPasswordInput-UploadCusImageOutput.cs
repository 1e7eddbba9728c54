using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateSSOPasswordInput")]
    public partial class UpdateSSOPasswordInput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateSSOPasswordInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="vendorUsername">Initial value of the VendorUsername property.</param>
        /// <param name="vendorPassword">Initial value of the VendorPassword property.</param>
        /// <param name="customerUsername">Initial value of the CustomerUsername property.</param>
        /// <param name="newPassword">Initial value of the NewPassword property.</param>
        /// <param name="oldPassword">Initial value of the OldPassword property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateSSOPasswordInput CreateUpdateSSOPasswordInput(global::System.String internalKey, global::System.String navigationKey, global::System.String vendorUsername, global::System.String vendorPassword, global::System.String customerUsername, global::System.String newPassword, global::System.String oldPassword, global::System.String addedOrModifiedBy)
        {
            UpdateSSOPasswordInput updateSSOPasswordInput = new UpdateSSOPasswordInput();
            updateSSOPasswordInput.InternalKey = internalKey;
            updateSSOPasswordInput.NavigationKey = navigationKey;
            updateSSOPasswordInput.VendorUsername = vendorUsername;
            updateSSOPasswordInput.VendorPassword = vendorPassword;
            updateSSOPasswordInput.CustomerUsername = customerUsername;
            updateSSOPasswordInput.NewPassword = newPassword;
            updateSSOPasswordInput.OldPassword = oldPassword;
            updateSSOPasswordInput.AddedOrModifiedBy = addedOrModifiedBy;
            return updateSSOPasswordInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerUsername
        {
            get
            {
                return _CustomerUsername;
            }
            set
            {
                if (_CustomerUsername != value)
                {
                    OnCustomerUsernameChanging(value);
                    ReportPropertyChanging("CustomerUsername");
                    _CustomerUsername = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerUsername");
                    OnCustomerUsernameChanged();
                }
            }
        }
        private global::System.String _CustomerUsername;
        partial void OnCustomerUsernameChanging(global::System.String value);
        partial void OnCustomerUsernameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NewPassword
        {
            get
            {
                return _NewPassword;
            }
            set
            {
                if (_NewPassword != value)
                {
                    OnNewPasswordChanging(value);
                    ReportPropertyChanging("NewPassword");
                    _NewPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NewPassword");
                    OnNewPasswordChanged();
                }
            }
        }
        private global::System.String _NewPassword;
        partial void OnNewPasswordChanging(global::System.String value);
        partial void OnNewPasswordChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OldPassword
        {
            get
            {
                return _OldPassword;
            }
            set
            {
                if (_OldPassword != value)
                {
                    OnOldPasswordChanging(value);
                    ReportPropertyChanging("OldPassword");
                    _OldPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OldPassword");
                    OnOldPasswordChanged();
                }
            }
        }
        private global::System.String _OldPassword;
        partial void OnOldPasswordChanging(global::System.String value);
        partial void OnOldPasswordChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateSSOPasswordOutput")]
    public partial class UpdateSSOPasswordOutput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateSSOPasswordOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isUpdated">Initial value of the IsUpdated property.</param>
        /// <param name="message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static UpdateSSOPasswordOutput CreateUpdateSSOPasswordOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isUpdated, global::System.String message, global::System.Boolean operationResult)
        {
            UpdateSSOPasswordOutput updateSSOPasswordOutput = new UpdateSSOPasswordOutput();
            updateSSOPasswordOutput.InternalKey = internalKey;
            updateSSOPasswordOutput.NavigationKey = navigationKey;
            updateSSOPasswordOutput.IsUpdated = isUpdated;
            updateSSOPasswordOutput.Message = message;
            updateSSOPasswordOutput.operationResult = operationResult;
            return updateSSOPasswordOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsUpdated
        {
            get
            {
                return _IsUpdated;
            }
            set
            {
                if (_IsUpdated != value)
                {
                    OnIsUpdatedChanging(value);
                    ReportPropertyChanging("IsUpdated");
                    _IsUpdated = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUpdated");
                    OnIsUpdatedChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUpdated;
        partial void OnIsUpdatedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsUpdatedChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateSSOUsernameInput")]
    public partial class UpdateSSOUsernameInput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateSSOUsernameInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="vendorUsername">Initial value of the VendorUsername property.</param>
        /// <param name="vendorPassword">Initial value of the VendorPassword property.</param>
        /// <param name="customerEmailAddress">Initial value of the CustomerEmailAddress property.</param>
        /// <param name="newUserName">Initial value of the NewUserName property.</param>
        /// <param name="oldUserName">Initial value of the OldUserName property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateSSOUsernameInput CreateUpdateSSOUsernameInput(global::System.String internalKey, global::System.String navigationKey, global::System.String vendorUsername, global::System.String vendorPassword, global::System.String customerEmailAddress, global::System.String newUserName, global::System.String oldUserName, global::System.String addedOrModifiedBy)
        {
            UpdateSSOUsernameInput updateSSOUsernameInput = new UpdateSSOUsernameInput();
            updateSSOUsernameInput.InternalKey = internalKey;
            updateSSOUsernameInput.NavigationKey = navigationKey;
            updateSSOUsernameInput.VendorUsername = vendorUsername;
            updateSSOUsernameInput.VendorPassword = vendorPassword;
            updateSSOUsernameInput.CustomerEmailAddress = customerEmailAddress;
            updateSSOUsernameInput.NewUserName = newUserName;
            updateSSOUsernameInput.OldUserName = oldUserName;
            updateSSOUsernameInput.AddedOrModifiedBy = addedOrModifiedBy;
            return updateSSOUsernameInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NewUserName
        {
            get
            {
                return _NewUserName;
            }
            set
            {
                if (_NewUserName != value)
                {
                    OnNewUserNameChanging(value);
                    ReportPropertyChanging("NewUserName");
                    _NewUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NewUserName");
                    OnNewUserNameChanged();
                }
            }
        }
        private global::System.String _NewUserName;
        partial void OnNewUserNameChanging(global::System.String value);
        partial void OnNewUserNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OldUserName
        {
            get
            {
                return _OldUserName;
            }
            set
            {
                if (_OldUserName != value)
                {
                    OnOldUserNameChanging(value);
                    ReportPropertyChanging("OldUserName");
                    _OldUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OldUserName");
                    OnOldUserNameChanged();
                }
            }
        }
        private global::System.String _OldUserName;
        partial void OnOldUserNameChanging(global::System.String value);
        partial void OnOldUserNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateSSOUsernameOutput")]
    public partial class UpdateSSOUsernameOutput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateSSOUsernameOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isUpdated">Initial value of the IsUpdated property.</param>
        /// <param name="message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static UpdateSSOUsernameOutput CreateUpdateSSOUsernameOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isUpdated, global::System.String message, global::System.Boolean operationResult)
        {
            UpdateSSOUsernameOutput updateSSOUsernameOutput = new UpdateSSOUsernameOutput();
            updateSSOUsernameOutput.InternalKey = internalKey;
            updateSSOUsernameOutput.NavigationKey = navigationKey;
            updateSSOUsernameOutput.IsUpdated = isUpdated;
            updateSSOUsernameOutput.Message = message;
            updateSSOUsernameOutput.operationResult = operationResult;
            return updateSSOUsernameOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsUpdated
        {
            get
            {
                return _IsUpdated;
            }
            set
            {
                if (_IsUpdated != value)
                {
                    OnIsUpdatedChanging(value);
                    ReportPropertyChanging("IsUpdated");
                    _IsUpdated = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUpdated");
                    OnIsUpdatedChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUpdated;
        partial void OnIsUpdatedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsUpdatedChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UploadCusImageInput")]
    public partial class UploadCusImageInput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UploadCusImageInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="relatedFileName">Initial value of the RelatedFileName property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UploadCusImageInput CreateUploadCusImageInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String relatedFileName, global::System.String addedOrModifiedBy)
        {
            UploadCusImageInput uploadCusImageInput = new UploadCusImageInput();
            uploadCusImageInput.InternalKey = internalKey;
            uploadCusImageInput.NavigationKey = navigationKey;
            uploadCusImageInput.MasterCustomerId = masterCustomerId;
            uploadCusImageInput.SubCustomerId = subCustomerId;
            uploadCusImageInput.RelatedFileName = relatedFileName;
            uploadCusImageInput.AddedOrModifiedBy = addedOrModifiedBy;
            return uploadCusImageInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String RelatedFileName
        {
            get
            {
                return _RelatedFileName;
            }
            set
            {
                if (_RelatedFileName != value)
                {
                    OnRelatedFileNameChanging(value);
                    ReportPropertyChanging("RelatedFileName");
                    _RelatedFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelatedFileName");
                    OnRelatedFileNameChanged();
                }
            }
        }
        private global::System.String _RelatedFileName;
        partial void OnRelatedFileNameChanging(global::System.String value);
        partial void OnRelatedFileNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UploadCusImageOutput")]
    public partial class UploadCusImageOutput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UploadCusImageOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isImageUploaded">Initial value of the IsImageUploaded property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static UploadCusImageOutput CreateUploadCusImageOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isImageUploaded, global::System.Boolean operationResult)
        {
            UploadCusImageOutput uploadCusImageOutput = new UploadCusImageOutput();
            uploadCusImageOutput.InternalKey = internalKey;
            uploadCusImageOutput.NavigationKey = navigationKey;
            uploadCusImageOutput.IsImageUploaded = isImageUploaded;
            uploadCusImageOutput.operationResult = operationResult;
            return uploadCusImageOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Boolean IsImageUploaded
        {
            get
            {
                return _IsImageUploaded;
            }
            set
            {
                if (_IsImageUploaded != value)
                {
                    OnIsImageUploadedChanging(value);
                    ReportPropertyChanging("IsImageUploaded");
                    _IsImageUploaded = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsImageUploaded");
                    OnIsImageUploadedChanged();
                }
            }
        }
        private global::System.Boolean _IsImageUploaded;
        partial void OnIsImageUploadedChanging(global::System.Boolean value);
        partial void OnIsImageUploadedChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }

    #endregion

    
}

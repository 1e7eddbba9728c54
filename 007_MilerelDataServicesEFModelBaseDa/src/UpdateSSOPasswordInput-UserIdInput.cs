/*
 * Defines seven Entity Framework entity classes that carry values in and out of operations: three
 * input/output pairs and a standalone UserIdInput, all deriving from BusinessEntity and mapped to
 * the model namespace through their EdmEntityType attributes. Each class has a static Create
 * factory that builds an empty instance and sends every argument through the public setters, so
 * construction follows the same path as later edits. Every setter follows one order: return if the
 * value is unchanged, call the OnXChanging hook, report the change as starting, store the value
 * through StructuralObject.SetValidValue, report it as done, then call the OnXChanged hook.
 * InternalKey is the entity key in every class, and its setter is the only string setter that
 * passes false to SetValidValue, which rejects null. The DataContract and DataMember attributes
 * let the properties be serialized, with IsReference keeping shared objects as one instance across
 * a serialized graph.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    #region UpdateSSOPasswordInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateSSOPasswordInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UpdateSSOPasswordInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateSSOPasswordInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="VendorUsername">Initial value of VendorUsername.</param>
        /// <param name="VendorPassword">Initial value of VendorPassword.</param>
        /// <param name="CustomerUsername">Initial value of CustomerUsername.</param>
        /// <param name="NewPassword">Initial value of NewPassword.</param>
        /// <param name="OldPassword">Initial value of OldPassword.</param>
        /// <param name="AddedOrModifiedBy">Initial value of AddedOrModifiedBy.</param>
        public static UpdateSSOPasswordInput CreateUpdateSSOPasswordInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String CustomerUsername, global::System.String NewPassword, global::System.String OldPassword, global::System.String AddedOrModifiedBy)
        {
            // The new instance starts with every string field null, so each assignment below meets
            // a setter guard that compares against null. A null argument therefore equals the
            // current value and skips that setter entirely, with no hooks and no change reports.
            UpdateSSOPasswordInput updateSSOPasswordInput = new UpdateSSOPasswordInput();
            // The key goes first. A non-null key such as "K1" passes the guard, is checked by
            // SetValidValue and is reported. A null key meets null in the guard and returns early,
            // so no ConstraintException is raised here and InternalKey simply stays null.
            updateSSOPasswordInput.InternalKey = InternalKey;
            updateSSOPasswordInput.NavigationKey = NavigationKey;
            updateSSOPasswordInput.VendorUsername = VendorUsername;
            updateSSOPasswordInput.VendorPassword = VendorPassword;
            updateSSOPasswordInput.CustomerUsername = CustomerUsername;
            // Both password strings are stored exactly as passed, and nothing in this factory
            // compares NewPassword with OldPassword.
            updateSSOPasswordInput.NewPassword = NewPassword;
            updateSSOPasswordInput.OldPassword = OldPassword;
            updateSSOPasswordInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // The method only builds and fills the object and does not attach it to any context;
            // where it goes next is up to the caller.
            return updateSSOPasswordInput;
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
            // Reads return the backing field directly and raise no notifications.
            get
            {
                return _InternalKey;
            }
            // Because DataMember sits on the property rather than the field, DataContract
            // deserialization also writes through this setter, so it runs the same guard, hooks
            // and reports.
            set
            {
                // String != uses ordinal equality. Assigning "A" over "A", or null over null,
                // returns at once, so repeated identical assignments never mark the entity as
                // changed.
                if (_InternalKey != value)
                {
                    // The hook gets the incoming value before anything is reported or stored. If
                    // no other part of this partial class gives it a body, the call does nothing.
                    OnInternalKeyChanging(value);
                    // The literal must match the property name exactly, because the change tracker
                    // identifies the member by this string. The call comes before the assignment
                    // so that a tracking context can still read the original value.
                    ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue not to allow null: it throws a
                    // ConstraintException for null and otherwise returns the string unchanged.
                    // Given the guard, this only throws when a non-null key such as "K1" is
                    // replaced with null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Closes the pair opened by ReportPropertyChanging once the field holds the
                    // new value; the two calls must stay balanced around the assignment.
                    ReportPropertyChanged("InternalKey");
                    // Runs last, so an implementation sees the stored key and the change has
                    // already been reported.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It is null on a new instance until a non-null value is
        /// assigned.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declaration only. Another part of this partial class may supply a body to inspect or
        /// react to the incoming key before it is stored.
        /// </summary>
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
                // Same ordinal guard as the key. Setting "N" over "N" does nothing, while "N" over
                // null runs the full sequence.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through: SetValidValue returns the value as given, so
                    // NavigationKey can be cleared without an exception.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; null until assigned and allowed to return to null.
        /// </summary>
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
                // Unchanged values are skipped, so only a real difference triggers the hooks and
                // reports for VendorUsername.
                if (_VendorUsername != value)
                {
                    OnVendorUsernameChanging(value);
                    ReportPropertyChanging("VendorUsername");
                    // Nullable in both the attribute and the true flag, so a null VendorUsername
                    // is stored without complaint.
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
                    // Nothing in this setter transforms the string. The value held, and the one
                    // serialized through this DataMember property, is exactly what was assigned.
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorPassword");
                    OnVendorPasswordChanged();
                }
            }
        }
        /// <summary>
        /// Backing field read directly by the getter and written only through the setter above.
        /// </summary>
        private global::System.String _VendorPassword;
        partial void OnVendorPasswordChanging(global::System.String value);
        partial void OnVendorPasswordChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerUsername
        {
            get
            {
                return _CustomerUsername;
            }
            set
            {
                // Ordinal comparison means case matters: "user" and "User" count as different and
                // both trigger a change report.
                if (_CustomerUsername != value)
                {
                    OnCustomerUsernameChanging(value);
                    ReportPropertyChanging("CustomerUsername");
                    // Stored with null allowed, so CustomerUsername may be left unset by passing
                    // null to the factory.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Like the other non-key strings, NewPassword passes true and accepts null.
                    _NewPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NewPassword");
                    OnNewPasswordChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; it is set independently of _OldPassword, and no code here relates the
        /// two.
        /// </summary>
        private global::System.String _NewPassword;
        partial void OnNewPasswordChanging(global::System.String value);
        partial void OnNewPasswordChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // OldPassword follows the same guard-hook-report-store-report-hook order as
                    // every other property in this class.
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
                    // Nullable string with no further checks. Whatever is passed as
                    // AddedOrModifiedBy, including null, is stored.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the last constructor argument; the factory assigns it after all the
        /// others.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

	#endregion
    }
    #endregion
    
    #region UpdateSSOPasswordOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateSSOPasswordOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UpdateSSOPasswordOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateSSOPasswordOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="IsUpdated">Initial value of IsUpdated.</param>
        /// <param name="Message">Initial value of Message.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static UpdateSSOPasswordOutput CreateUpdateSSOPasswordOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsUpdated, global::System.String Message, global::System.Boolean operationResult)
        {
            // Fresh output instance: its string fields are null and both nullable Boolean fields
            // are null as well.
            UpdateSSOPasswordOutput updateSSOPasswordOutput = new UpdateSSOPasswordOutput();
            updateSSOPasswordOutput.InternalKey = InternalKey;
            updateSSOPasswordOutput.NavigationKey = NavigationKey;
            // The Boolean argument converts implicitly to Nullable<bool>. Because _IsUpdated
            // starts as null, null != false is true, so even a false argument runs the full setter
            // and is reported. After the factory, IsUpdated is never null.
            updateSSOPasswordOutput.IsUpdated = IsUpdated;
            updateSSOPasswordOutput.Message = Message;
            // Same conversion as IsUpdated: true or false replaces the initial null, so
            // operationResult always ends up with a value and a recorded change.
            updateSSOPasswordOutput.operationResult = operationResult;
            // Callers get an object whose two Boolean properties are set, while InternalKey and
            // NavigationKey may still be null if null was passed.
            return updateSSOPasswordOutput;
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
                // Key guard: a null key on a fresh object is silently kept, while any non-null
                // string is reported and validated.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws ConstraintException on null, so clearing an
                    // existing key throws after the changing report has already been sent.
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
        public Nullable<global::System.Boolean> IsUpdated
        {
            get
            {
                // Returns the nullable value as stored; null means it was never set, or was later
                // cleared through the setter.
                return _IsUpdated;
            }
            set
            {
                // Lifted comparison on Nullable<bool>: null against null counts as equal, null
                // against false counts as different, and true against false counts as different.
                // Going from null to false is therefore a real change.
                if (_IsUpdated != value)
                {
                    OnIsUpdatedChanging(value);
                    ReportPropertyChanging("IsUpdated");
                    // The Nullable<bool> overload of SetValidValue takes no null flag and returns
                    // the value as given, so null can be stored here even though the factory never
                    // passes it.
                    _IsUpdated = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUpdated");
                    OnIsUpdatedChanged();
                }
            }
        }
        /// <summary>
        /// Backing field typed as nullable even though the factory parameter is a plain bool; the
        /// extra null state exists only when the setter is called directly.
        /// </summary>
        private Nullable<global::System.Boolean> _IsUpdated;
        /// <summary>
        /// The hook receives the nullable type, so an implementation has to handle null as well as
        /// true and false.
        /// </summary>
        partial void OnIsUpdatedChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUpdatedChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                // Ordinal string guard; an identical Message produces no hooks and no reports.
                if (_Message != value)
                {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    // Message may be null, since true is passed to SetValidValue.
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
        /// <summary>
        /// Backing field holding the text exactly as last assigned.
        /// </summary>
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            // The property name starts with a lower-case letter, and the reported literal and both
            // hook names follow that exact spelling; changing one without the others breaks the
            // match the change tracker depends on.
            get
            {
                return _operationResult;
            }
            set
            {
                // Same lifted Nullable<bool> comparison as IsUpdated, so null to true or null to
                // false are both changes.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored unchanged through the Nullable<bool> overload, which has no null
                    // check.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; null until the factory or a direct assignment gives it a value.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

	#endregion
    }
    #endregion
    
    #region UpdateSSOUsernameInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateSSOUsernameInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UpdateSSOUsernameInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateSSOUsernameInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="VendorUsername">Initial value of VendorUsername.</param>
        /// <param name="VendorPassword">Initial value of VendorPassword.</param>
        /// <param name="CustomerEmailAddress">Initial value of CustomerEmailAddress.</param>
        /// <param name="NewUserName">Initial value of NewUserName.</param>
        /// <param name="OldUserName">Initial value of OldUserName.</param>
        /// <param name="AddedOrModifiedBy">Initial value of AddedOrModifiedBy.</param>
        public static UpdateSSOUsernameInput CreateUpdateSSOUsernameInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String VendorUsername, global::System.String VendorPassword, global::System.String CustomerEmailAddress, global::System.String NewUserName, global::System.String OldUserName, global::System.String AddedOrModifiedBy)
        {
            // A fresh instance with all eight string fields null; each non-null argument below is
            // a change from null and is reported.
            UpdateSSOUsernameInput updateSSOUsernameInput = new UpdateSSOUsernameInput();
            // The key is assigned first here as well. A null key is kept silently by the guard
            // instead of being rejected by SetValidValue.
            updateSSOUsernameInput.InternalKey = InternalKey;
            updateSSOUsernameInput.NavigationKey = NavigationKey;
            updateSSOUsernameInput.VendorUsername = VendorUsername;
            updateSSOUsernameInput.VendorPassword = VendorPassword;
            // CustomerEmailAddress is stored as a plain string; nothing here checks its format.
            updateSSOUsernameInput.CustomerEmailAddress = CustomerEmailAddress;
            // NewUserName and OldUserName are stored independently, and nothing in the factory
            // requires them to differ.
            updateSSOUsernameInput.NewUserName = NewUserName;
            updateSSOUsernameInput.OldUserName = OldUserName;
            updateSSOUsernameInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // The object is returned unattached, with every property either set from its argument
            // or left null.
            return updateSSOUsernameInput;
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
                // Ordinal guard: the same key string assigned twice produces exactly one report,
                // on the first assignment.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag is what makes null invalid for the key. With the guard in
                    // front, a ConstraintException comes only from replacing a non-null key with
                    // null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Entity key backing field, matching EntityKeyProperty=true on the property.
        /// </summary>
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
                // NavigationKey is compared ordinally, so a difference in case alone counts as a
                // change.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted, so NavigationKey can be cleared.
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
                    // VendorUsername is a nullable string with no extra validation.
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
                    // The VendorPassword string is held as given and serialized through its
                    // DataMember property like every other field.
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
                // Guard against no-op writes: an unchanged email string skips the hooks, so
                // OnCustomerEmailAddressChanged only fires on a real difference.
                if (_CustomerEmailAddress != value)
                {
                    OnCustomerEmailAddressChanging(value);
                    ReportPropertyChanging("CustomerEmailAddress");
                    // Null accepted; an empty string is also stored as is, since SetValidValue
                    // only checks for null.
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
                    // NewUserName accepts null and is stored without trimming or case changes.
                    _NewUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NewUserName");
                    OnNewUserNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; it is kept separate from _OldUserName, and no code here compares the two.
        /// </summary>
        private global::System.String _NewUserName;
        partial void OnNewUserNameChanging(global::System.String value);
        partial void OnNewUserNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // OldUserName follows the same order: hook, changing report, store, changed
                    // report, hook.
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
                    // AddedOrModifiedBy allows null, like every non-key string in this class.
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
    #endregion
    
    #region UpdateSSOUsernameOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateSSOUsernameOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UpdateSSOUsernameOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateSSOUsernameOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="IsUpdated">Initial value of IsUpdated.</param>
        /// <param name="Message">Initial value of Message.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static UpdateSSOUsernameOutput CreateUpdateSSOUsernameOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsUpdated, global::System.String Message, global::System.Boolean operationResult)
        {
            // Fresh output object whose two nullable Boolean fields start as null.
            UpdateSSOUsernameOutput updateSSOUsernameOutput = new UpdateSSOUsernameOutput();
            updateSSOUsernameOutput.InternalKey = InternalKey;
            updateSSOUsernameOutput.NavigationKey = NavigationKey;
            // Converting the bool argument to Nullable<bool> and comparing it with the initial
            // null makes either true or false a reported change, so IsUpdated is always set after
            // the factory runs.
            updateSSOUsernameOutput.IsUpdated = IsUpdated;
            updateSSOUsernameOutput.Message = Message;
            // operationResult behaves the same way: a false argument still replaces the initial
            // null and raises both reports.
            updateSSOUsernameOutput.operationResult = operationResult;
            return updateSSOUsernameOutput;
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
                    // The key setter rejects null through SetValidValue(value, false), but only
                    // when the guard lets a null through, which happens when a non-null key is
                    // being cleared.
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
        public Nullable<global::System.Boolean> IsUpdated
        {
            get
            {
                return _IsUpdated;
            }
            set
            {
                // Lifted nullable comparison: a value that differs only between null and false is
                // still treated as a change.
                if (_IsUpdated != value)
                {
                    OnIsUpdatedChanging(value);
                    ReportPropertyChanging("IsUpdated");
                    // No null check for the Nullable<bool> overload; the value is stored as is.
                    _IsUpdated = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUpdated");
                    OnIsUpdatedChanged();
                }
            }
        }
        /// <summary>
        /// Starts as null; after the factory it always holds true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _IsUpdated;
        partial void OnIsUpdatedChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUpdatedChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Message is nullable and stored without changes.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The guard compares Nullable<bool> values, so only null to null, true to true, or
                // false to false count as equal.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored through the overload that returns the value unchanged.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; null only if the setter is later given null directly.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

	#endregion
    }
    #endregion
    
    #region UploadCusImageInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UploadCusImageInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UploadCusImageInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UploadCusImageInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="RelatedFileName">Initial value of RelatedFileName.</param>
        /// <param name="AddedOrModifiedBy">Initial value of AddedOrModifiedBy.</param>
        public static UploadCusImageInput CreateUploadCusImageInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String RelatedFileName, global::System.String AddedOrModifiedBy)
        {
            // Fresh instance: string fields start as null and _SubCustomerId starts at 0, which
            // decides which of the assignments below count as changes.
            UploadCusImageInput uploadCusImageInput = new UploadCusImageInput();
            uploadCusImageInput.InternalKey = InternalKey;
            uploadCusImageInput.NavigationKey = NavigationKey;
            // MasterCustomerId is a string, unlike SubCustomerId, and is copied exactly as passed.
            uploadCusImageInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId starts at 0, so passing 0 meets an equal value and skips the setter
            // body with no reports, while passing 7 is reported as a change from 0 to 7.
            uploadCusImageInput.SubCustomerId = SubCustomerId;
            // RelatedFileName is stored as given; nothing here opens or checks a file.
            uploadCusImageInput.RelatedFileName = RelatedFileName;
            uploadCusImageInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // The returned object is not attached to any context by this method.
            return uploadCusImageInput;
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
                    // The false flag rejects null for the key. Because of the guard, that only
                    // happens when a non-null key is being replaced with null.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Ordinal guard on the string id; "0012" and "12" are different values and both
                // would be reported.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // SetValidValue is called with true, so this setter itself stores a null
                    // MasterCustomerId without throwing.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the string id, null until assigned.
        /// </summary>
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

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
                // Plain Int32 comparison; assigning the current number does nothing.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Int32 overload of SetValidValue returns the value unchanged, so any
                    // integer, including 0 or a negative value, is accepted.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0, which is why the factory's assignment of 0 raises no change report.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        /// <summary>
        /// The hook receives the incoming integer before it is reported or stored.
        /// </summary>
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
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
                    // SetValidValue is called with true, so this setter accepts a null
                    // RelatedFileName.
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
                    // AddedOrModifiedBy is nullable and stored unchanged.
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
    #endregion
    
    #region UploadCusImageOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UploadCusImageOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UploadCusImageOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UploadCusImageOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="IsImageUploaded">Initial value of IsImageUploaded.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static UploadCusImageOutput CreateUploadCusImageOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsImageUploaded, global::System.Boolean operationResult)
        {
            // Fresh instance: _IsImageUploaded starts at false and _operationResult starts as
            // null.
            UploadCusImageOutput uploadCusImageOutput = new UploadCusImageOutput();
            uploadCusImageOutput.InternalKey = InternalKey;
            uploadCusImageOutput.NavigationKey = NavigationKey;
            // IsImageUploaded is a plain bool starting at false, so passing false leaves the guard
            // equal and raises no report, while passing true is reported as a change from false.
            uploadCusImageOutput.IsImageUploaded = IsImageUploaded;
            // Being nullable, operationResult starts as null, so both true and false are reported
            // when the factory assigns them.
            uploadCusImageOutput.operationResult = operationResult;
            return uploadCusImageOutput;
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
                    // Null is rejected for the key by the false flag; the guard lets a null
                    // through only when a non-null key is being cleared.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean IsImageUploaded
        {
            get
            {
                return _IsImageUploaded;
            }
            set
            {
                // Plain bool comparison: only a flip between true and false runs the hooks and
                // reports.
                if (_IsImageUploaded != value)
                {
                    OnIsImageUploadedChanging(value);
                    ReportPropertyChanging("IsImageUploaded");
                    // The Boolean overload of SetValidValue returns the value unchanged; there is
                    // no null case for this type.
                    _IsImageUploaded = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsImageUploaded");
                    OnIsImageUploadedChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to false, so an object that has never been given true reads as false, not as
        /// unset.
        /// </summary>
        private global::System.Boolean _IsImageUploaded;
        partial void OnIsImageUploadedChanging(global::System.Boolean value);
        partial void OnIsImageUploadedChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted nullable comparison; null to false counts as a change, unlike the plain
                // bool property above.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored unchanged; null remains possible through direct assignment.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; null until assigned, and always set after the factory runs.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

	#endregion
    }
    #endregion
    
    #region UserIdInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UserIdInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UserIdInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UserIdInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="UserId">Initial value of UserId.</param>
        public static UserIdInput CreateUserIdInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String UserId)
        {
            // Fresh instance with all three string fields null; a null argument below skips its
            // setter.
            UserIdInput userIdInput = new UserIdInput();
            // A non-null key is validated and reported, while a null key is kept silently because
            // it equals the initial null.
            userIdInput.InternalKey = InternalKey;
            userIdInput.NavigationKey = NavigationKey;
            // UserId is a nullable string copied as given; nothing here checks that it is
            // non-empty.
            userIdInput.UserId = UserId;
            // Returned unattached, with only these three properties set.
            return userIdInput;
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
                    // Key setter: SetValidValue with false throws ConstraintException on null. The
                    // guard above means this only happens when a non-null key is cleared.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Entity key backing field, null on a new instance.
        /// </summary>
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
                    // NavigationKey accepts null through the true flag.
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
        public global::System.String UserId
        {
            get
            {
                return _UserId;
            }
            set
            {
                // Ordinal guard; an identical UserId produces no hooks and no reports.
                if (_UserId != value)
                {
                    OnUserIdChanging(value);
                    ReportPropertyChanging("UserId");
                    // UserId is stored as given, null included.
                    _UserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserId");
                    OnUserIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field read directly by the getter and written only through the setter above.
        /// </summary>
        private global::System.String _UserId;
        /// <summary>
        /// Declaration only; another part of this partial class may give it a body to inspect the
        /// incoming UserId before it is stored.
        /// </summary>
        partial void OnUserIdChanging(global::System.String value);
        partial void OnUserIdChanged();

	#endregion
    }
    #endregion
    
    #endregion
}

/*
 * Holds the result of a consent operation as an entity: a required string key that Entity
 * Framework uses as the entity key, four optional strings and a nullable Boolean result. Objects
 * come from the static factory or from setting properties directly. Every setter follows one
 * sequence. It compares the new value with the backing field, and only on a real change does it
 * call the partial Changing hook, report the change to the base class, store the value through
 * StructuralObject.SetValidValue, report completion and call the Changed hook. The attributes
 * expose the same members to Entity Framework metadata, binary serialization and DataContract
 * serialization.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GDPRConsentOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GDPRConsentOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GDPRConsentOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="WarningMessage">Initial value of the WarningMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GDPRConsentOutput CreateGDPRConsentOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String WarningMessage, global::System.Boolean operationResult)
        {
            // The factory routes every argument through the public setters rather than the fields,
            // so each assignment gets the same change reporting and validation as a later edit. On
            // this new object every field starts null, so a null argument for a string property
            // equals the current value and its setter does nothing. operationResult arrives as a
            // plain bool and is widened to Nullable, so an object built here never has a null
            // result.
            GDPRConsentOutput gDPRConsentOutput = new GDPRConsentOutput();
            // Passing null here does not throw: the field is already null, so the guard skips
            // SetValidValue and the key simply stays null.
            gDPRConsentOutput.InternalKey = InternalKey;
            gDPRConsentOutput.NavigationKey = NavigationKey;
            gDPRConsentOutput.MasterCustomerId = MasterCustomerId;
            gDPRConsentOutput.SubCustomerId = SubCustomerId;
            gDPRConsentOutput.WarningMessage = WarningMessage;
            gDPRConsentOutput.operationResult = operationResult;
            return gDPRConsentOutput;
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
                // String != compares contents, so assigning the same text twice fires no
                // notifications and no hooks on the second assignment.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored, and it
                    // receives the incoming value while the property still returns the old one. If
                    // no other part of this partial class implements the hook, the declaration and
                    // this call are removed.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException for null.
                    // Replacing a non-null key with null therefore stops here, after
                    // ReportPropertyChanging has run, and it leaves the old key in the field and
                    // skips ReportPropertyChanged and OnInternalKeyChanged.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This report comes only after the field holds the new value, so listeners
                    // that read the property at this point see the change.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The field is written only through the setter, so every change passes the equality guard
        /// and is reported.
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
                    // isNullable true lets null through, so this property can be cleared after it
                    // has been set; MasterCustomerId, SubCustomerId and WarningMessage use the
                    // same setting.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubCustomerId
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
                    _SubCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.String _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.String value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WarningMessage
        {
            get
            {
                return _WarningMessage;
            }
            set
            {
                if (_WarningMessage != value)
                {
                    OnWarningMessageChanging(value);
                    ReportPropertyChanging("WarningMessage");
                    // The warning text is stored exactly as given, with no length or content check
                    // beyond the null setting.
                    _WarningMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WarningMessage");
                    OnWarningMessageChanged();
                }
            }
        }
        private global::System.String _WarningMessage;
        partial void OnWarningMessageChanging(global::System.String value);
        partial void OnWarningMessageChanged();
        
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
                // The comparison on Nullable<bool> is lifted: null against null counts as equal
                // and skips the body, while null against false counts as a change. The factory's
                // first assignment of false is therefore stored and reported.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // This overload of SetValidValue for a nullable Boolean takes no nullability
                    // flag and stores null as readily as true or false.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// The field is null only until something assigns it; objects from the factory always hold
        /// true or false here.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    
    }
}

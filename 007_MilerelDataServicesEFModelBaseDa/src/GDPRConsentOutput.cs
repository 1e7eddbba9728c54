/*
 * Defines an Entity Framework entity that holds the result of a consent operation: a required
 * string key, plus an optional navigation key, customer identifiers, warning text and a nullable
 * success flag. Each scalar setter acts only on a real change and wraps the store in partial
 * Changing/Changed hooks and tracker notifications; only InternalKey rejects null. The factory
 * fills all six properties through those setters, so a result created there always has
 * operationResult set to true or false, never null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Schema;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GDPRConsentOutput")]
    [DataContractAttribute(IsReference=true)]
    public partial class GDPRConsentOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        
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
        public static GDPRConsentOutput CreateGDPRConsentOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String WarningMessage, global::System.Boolean operationResult) {
            // InternalKey is assigned first, so a null key throws from SetValidValue before any
            // other property is written.
            GDPRConsentOutput gDPRConsentOutput = new GDPRConsentOutput();
            gDPRConsentOutput.InternalKey = InternalKey;
            gDPRConsentOutput.NavigationKey = NavigationKey;
            gDPRConsentOutput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId is a string on this type, so a caller holding a numeric sub-customer
            // value, such as the Int32? on GDPRConsentOptInOptOut, has to convert it before
            // passing it.
            gDPRConsentOutput.SubCustomerId = SubCustomerId;
            gDPRConsentOutput.WarningMessage = WarningMessage;
            // The Boolean argument widens to Boolean?, so, for example, false is stored as false,
            // not as null.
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
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // Content comparison: setting the key to an equal string triggers no hooks or
                // notifications.
                if (_InternalKey != value) {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false enforces the non-null key; a null here throws a
                    // ConstraintException after ReportPropertyChanging has already run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Optional partial hooks; without an implementation these calls do nothing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted here, as IsNullable=true on the attribute declares.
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
        public global::System.String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing fields like this one are written only by their matching setter, which keeps
        /// every change visible to the tracker.
        /// </summary>
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                if (_SubCustomerId != value) {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // Stored as text; null and an empty string count as different values in the
                    // inequality check, so switching between them reports a change.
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
        public global::System.String WarningMessage {
            get {
                return _WarningMessage;
            }
            set {
                // Free text with no length or content check in this class; null and empty strings
                // are both accepted.
                if (_WarningMessage != value) {
                    OnWarningMessageChanging(value);
                    ReportPropertyChanging("WarningMessage");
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
        public global::System.Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                // Null, true and false are three distinct states: a result whose flag was never
                // set reads as null, which differs from false.
                if (_operationResult != value) {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Nullable overload: null is stored without a ConstraintException.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Starts null for instances made with new, so only results built by the factory or set
        /// explicitly carry a definite true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    }
}

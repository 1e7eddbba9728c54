/*
 * Defines an Entity Framework entity that returns a yes/no answer: a required string key, an
 * optional navigation string, and two nullable Boolean values, ReturnValue and operationResult.
 * Every setter follows the same guarded steps: equality check, partial Changing hook, tracker
 * notification, validated store, tracker notification, then the partial Changed hook. The factory
 * assigns all four values through those setters, so results built there carry definite Boolean
 * values rather than null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Schema;
using System.Xml.Serialization;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GeneralBooleanOutput")]
    [DataContractAttribute(IsReference=true)]
    public partial class GeneralBooleanOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        
        #region Factory Method
        
        /// <summary>
        /// Create a new GeneralBooleanOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReturnValue">Initial value of the ReturnValue property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GeneralBooleanOutput CreateGeneralBooleanOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean ReturnValue, global::System.Boolean operationResult) {
            // The factory's Boolean parameters convert implicitly to Boolean?, so both flags end
            // up non-null; an instance created with new leaves them null.
            GeneralBooleanOutput generalBooleanOutput = new GeneralBooleanOutput();
            // A null key throws from SetValidValue before the other three assignments run.
            generalBooleanOutput.InternalKey = InternalKey;
            generalBooleanOutput.NavigationKey = NavigationKey;
            generalBooleanOutput.ReturnValue = ReturnValue;
            generalBooleanOutput.operationResult = operationResult;
            return generalBooleanOutput;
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
                if (_InternalKey != value) {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Only this property uses the false variant, in line with
                    // EntityKeyProperty=true and IsNullable=false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field of the key; it starts null, which the setter itself would reject.
        /// </summary>
        private global::System.String _InternalKey;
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
                    // Null passes through, because the nullable-string overload is called with
                    // true.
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
        public global::System.Nullable<global::System.Boolean> ReturnValue {
            get {
                return _ReturnValue;
            }
            set {
                // Nullable comparison treats null, true and false as three distinct values, so
                // changing null to false still raises notifications.
                if (_ReturnValue != value) {
                    OnReturnValueChanging(value);
                    ReportPropertyChanging("ReturnValue");
                    // The nullable overload accepts null, so clearing ReturnValue does not throw.
                    _ReturnValue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReturnValue");
                    OnReturnValueChanged();
                }
            }
        }
        /// <summary>
        /// ReturnValue and operationResult are separate fields, and nothing here derives one from
        /// the other, so an object can hold operationResult true with ReturnValue false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _ReturnValue;
        partial void OnReturnValueChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnReturnValueChanged();
        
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
                if (_operationResult != value) {
                    // The steps run in a fixed order: Changing with the proposed value, tracker
                    // notifications around the store, then Changed.
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Null by default until the factory or the setter assigns it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    }
}

/*
 * Defines an Entity Framework entity that returns a string answer: a required string key, an
 * optional navigation string, a nullable string ReturnValue and a nullable Boolean
 * operationResult. Setters store only on an actual change and wrap the store in partial hooks and
 * tracker notifications; only InternalKey rejects null. The factory routes all four values through
 * those setters.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GeneralStringOutput")]
    [DataContractAttribute(IsReference=true)]
    public partial class GeneralStringOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        
        #region Factory Method
        
        /// <summary>
        /// Create a new GeneralStringOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReturnValue">Initial value of the ReturnValue property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GeneralStringOutput CreateGeneralStringOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReturnValue, global::System.Boolean operationResult) {
            // ReturnValue may still be null when built here, since its string parameter is passed
            // unchanged, while operationResult always becomes true or false.
            GeneralStringOutput generalStringOutput = new GeneralStringOutput();
            // Assigned first, so a null key throws before the other properties are set.
            generalStringOutput.InternalKey = InternalKey;
            generalStringOutput.NavigationKey = NavigationKey;
            generalStringOutput.ReturnValue = ReturnValue;
            generalStringOutput.operationResult = operationResult;
            return generalStringOutput;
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
                    // The false argument is what makes a null key throw; every other setter in
                    // this class passes true or uses the nullable overload.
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
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is allowed here, in line with IsNullable=true.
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
        public global::System.String ReturnValue {
            get {
                return _ReturnValue;
            }
            set {
                // Content comparison: replacing ReturnValue with an equal string causes no
                // notifications, while going from null to an empty string counts as a change.
                if (_ReturnValue != value) {
                    OnReturnValueChanging(value);
                    ReportPropertyChanging("ReturnValue");
                    // The string is stored as given; no trimming, length limit or format check
                    // happens in this class.
                    _ReturnValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReturnValue");
                    OnReturnValueChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; writing it directly instead of through ReturnValue would bypass
        /// ReportPropertyChanging and ReportPropertyChanged.
        /// </summary>
        private global::System.String _ReturnValue;
        /// <summary>
        /// The Changing hook gets the new ReturnValue while the field still holds the old one.
        /// </summary>
        partial void OnReturnValueChanging(global::System.String value);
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
                // A nullable Boolean, so an instance created with new reads null rather than false
                // until it is set.
                if (_operationResult != value) {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Nullable overload; null is stored without error.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Nothing in this class ties this flag to ReturnValue; each is set on its own.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    }
}

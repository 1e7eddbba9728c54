/*
 * Returns a text result and an operation flag as an entity, together with the common InternalKey
 * and NavigationKey pair. ReturnValue is an optional string, while operationResult is stored as a
 * nullable Boolean that the factory always fills from a plain bool. Each setter compares the new
 * value with its field and, only when the two differ, calls the partial Changing hook, reports the
 * change, stores through SetValidValue, reports completion and calls the Changed hook.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GeneralStringOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GeneralStringOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GeneralStringOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReturnValue">Initial value of the ReturnValue property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GeneralStringOutput CreateGeneralStringOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReturnValue, global::System.Boolean operationResult)
        {
            // Strings pass through the setters as given. A null ReturnValue or NavigationKey on
            // this new object matches the initial null and is skipped without any report.
            // operationResult is widened from bool and so always ends up true or false.
            GeneralStringOutput generalStringOutput = new GeneralStringOutput();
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
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String content decides equality, so a different string instance with the same
                // text does not count as a change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // isNullable false makes SetValidValue throw a ConstraintException when a
                    // non-null key is replaced by null, before the field is written.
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
                    // The navigation key accepts null through isNullable true.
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
        public global::System.String ReturnValue
        {
            get
            {
                return _ReturnValue;
            }
            set
            {
                // ReturnValue is compared as text: setting "abc" twice in a row reports one change
                // only.
                if (_ReturnValue != value)
                {
                    // The hook receives the incoming text while the property still returns the
                    // previous result.
                    OnReturnValueChanging(value);
                    ReportPropertyChanging("ReturnValue");
                    // isNullable true lets the string result be cleared with null, which matches
                    // IsNullable=true in the attribute above; the two settings must agree.
                    _ReturnValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReturnValue");
                    OnReturnValueChanged();
                }
            }
        }
        private global::System.String _ReturnValue;
        partial void OnReturnValueChanging(global::System.String value);
        partial void OnReturnValueChanged();
        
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
                // The lifted comparison treats null and null as equal, but null and false as
                // different, so the factory's first assignment is always reported.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable Boolean overload stores null without complaint, so only direct
                    // assignment can clear the flag.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    
    }
}

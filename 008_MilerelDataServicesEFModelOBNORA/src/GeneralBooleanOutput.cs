/*
 * Wraps a Boolean answer and an operation flag as an entity, together with the common InternalKey
 * and NavigationKey pair. Both Booleans are stored as nullable, but the factory takes plain bool
 * arguments. Objects it builds therefore always hold true or false in each, and null appears only
 * if a caller assigns it. Every setter compares first and, on a change, runs the partial Changing
 * hook, the base change report, SetValidValue, the completion report and the Changed hook in that
 * order.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GeneralBooleanOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GeneralBooleanOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GeneralBooleanOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReturnValue">Initial value of the ReturnValue property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GeneralBooleanOutput CreateGeneralBooleanOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean ReturnValue, global::System.Boolean operationResult)
        {
            // ReturnValue comes before operationResult and both are bool, so a call that swaps
            // them still compiles and silently stores each value in the other property.
            GeneralBooleanOutput generalBooleanOutput = new GeneralBooleanOutput();
            generalBooleanOutput.InternalKey = InternalKey;
            generalBooleanOutput.NavigationKey = NavigationKey;
            // The bool converts implicitly to Nullable<bool>. Because the field starts null, even
            // false counts as a change here and is reported.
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
                    // SetValidValue with isNullable false throws a ConstraintException when a
                    // non-null key is replaced by null. The field keeps its old key, and the
                    // Changed report and hook do not run.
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
                    // The navigation key accepts null, so it can be cleared after being set.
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
        public global::System.Nullable<global::System.Boolean> ReturnValue
        {
            get
            {
                return _ReturnValue;
            }
            set
            {
                // The comparison is lifted: two nulls are equal and skip everything, while null
                // against true or false runs the full change sequence.
                if (_ReturnValue != value)
                {
                    // The Changing hook sees the new value before the base reports or stores it,
                    // so an implementation in another part of this partial class can inspect the
                    // incoming answer; without one, the call is removed.
                    OnReturnValueChanging(value);
                    ReportPropertyChanging("ReturnValue");
                    // The nullable Boolean overload has no nullability flag, so null is stored
                    // like any other value.
                    _ReturnValue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReturnValue");
                    OnReturnValueChanged();
                }
            }
        }
        /// <summary>
        /// null until assigned; the factory always replaces it with true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _ReturnValue;
        partial void OnReturnValueChanging(Nullable<global::System.Boolean> value);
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
                // As with ReturnValue, an unchanged flag skips both hooks and both reports, while
                // a move from null to false is a real change.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The same flagless overload applies, so a caller can reset the flag to null
                    // after the factory has set it.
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

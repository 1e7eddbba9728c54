/*
 * Carries the result of a CusRelatedDocument delete: two nullable Boolean flags, IsDocumentDeleted
 * and operationResult, next to the InternalKey entity key and NavigationKey. The factory takes
 * plain Booleans and assigns them through the setters, so an object it builds always has both
 * flags set, while one built with a bare constructor leaves them null. Each setter follows the
 * same guarded sequence of Changing hook, report, validated store, report and Changed hook.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DeleteCusRelatedDocumentOutput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class DeleteCusRelatedDocumentOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteCusRelatedDocumentOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsDocumentDeleted">Initial value of the IsDocumentDeleted property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static DeleteCusRelatedDocumentOutput CreateDeleteCusRelatedDocumentOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsDocumentDeleted, global::System.Boolean operationResult)
        {
            // Both flags start null and null differs from false under lifted comparison, so the
            // two flag assignments below always run their full setter sequence, even for false.
            DeleteCusRelatedDocumentOutput deleteCusRelatedDocumentOutput = new DeleteCusRelatedDocumentOutput();
            // A null InternalKey passes silently here, because the still-null field makes the
            // setter's guard skip the non-nullable check.
            deleteCusRelatedDocumentOutput.InternalKey = InternalKey;
            deleteCusRelatedDocumentOutput.NavigationKey = NavigationKey;
            deleteCusRelatedDocumentOutput.IsDocumentDeleted = IsDocumentDeleted;
            deleteCusRelatedDocumentOutput.operationResult = operationResult;
            return deleteCusRelatedDocumentOutput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// InternalKey is the model's entity key and is declared non-nullable.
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
                    // A false flag makes SetValidValue throw a ConstraintException on null, so a
                    // non-null key cannot later be cleared through this setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    // NavigationKey may be stored as null because the flag is true.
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
        /// As a nullable Boolean, this flag has three states; null means it was never assigned,
        /// which only happens outside the factory.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsDocumentDeleted
        {
            get
            {
                return _IsDocumentDeleted;
            }
            set
            {
                // Lifted inequality on bool?: null to false counts as a change, while false to
                // false does not; for example, assigning false twice fires the hooks once.
                if (_IsDocumentDeleted != value)
                {
                    OnIsDocumentDeletedChanging(value);
                    ReportPropertyChanging("IsDocumentDeleted");
                    // The nullable overload of SetValidValue stores null as given.
                    _IsDocumentDeleted = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDocumentDeleted");
                    OnIsDocumentDeletedChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDocumentDeleted;
        partial void OnIsDocumentDeletedChanging(Nullable<global::System.Boolean> value);
        partial void OnIsDocumentDeletedChanged();
    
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
                // The same lifted comparison applies: true to null is a change and runs the full
                // sequence.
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
        /// <summary>
        /// Backing field; writes that bypass the property skip the hooks and reports.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
    }
}

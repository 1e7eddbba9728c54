/*
 * Defines DeleteCusRelatedDocumentOutput, a serializable entity-model type with a string entity
 * key, an optional navigation key and two nullable booleans, one for whether the document was
 * deleted and one for the operation result. CreateDeleteCusRelatedDocumentOutput takes plain bools
 * for both flags and assigns every value through the setters, so it never leaves either flag null.
 * Each setter compares with the current field, then calls the changing hook, reports the change,
 * validates and stores, reports again and calls the changed hook. Instances share no state.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteCusRelatedDocumentOutput")]
    public partial class DeleteCusRelatedDocumentOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteCusRelatedDocumentOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isDocumentDeleted">Initial value of the IsDocumentDeleted property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static DeleteCusRelatedDocumentOutput CreateDeleteCusRelatedDocumentOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isDocumentDeleted, global::System.Boolean operationResult)
        {
            // Both flags start as null on a new instance, so any bool passed in below counts as a
            // change and is stored.
            DeleteCusRelatedDocumentOutput deleteCusRelatedDocumentOutput = new DeleteCusRelatedDocumentOutput();
            // A null key matches the starting null and skips the setter, so the non-null rule is
            // not applied at creation.
            deleteCusRelatedDocumentOutput.InternalKey = internalKey;
            deleteCusRelatedDocumentOutput.NavigationKey = navigationKey;
            // Example: isDocumentDeleted false becomes a nullable false, which differs from null,
            // so both reports fire and the field holds false rather than null.
            deleteCusRelatedDocumentOutput.IsDocumentDeleted = isDocumentDeleted;
            // Converted to a nullable bool just like the previous flag, so after the factory runs
            // both flags hold true or false.
            deleteCusRelatedDocumentOutput.operationResult = operationResult;
            return deleteCusRelatedDocumentOutput;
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
                // Unequal text is needed to get past this guard, and equal content counts as no
                // change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Null is refused here with ConstraintException because this property is the
                    // entity key and the flag is false.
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
                    // A null navigation key is allowed by the true flag.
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
        public global::System.Nullable<global::System.Boolean> IsDocumentDeleted
        {
            get
            {
                return _IsDocumentDeleted;
            }
            set
            {
                // Three states are compared: null, false and true. Setting null when the field
                // already holds false counts as a change.
                if (_IsDocumentDeleted != value)
                {
                    OnIsDocumentDeletedChanging(value);
                    ReportPropertyChanging("IsDocumentDeleted");
                    // The nullable overload does no checking and stores null as freely as either
                    // bool.
                    _IsDocumentDeleted = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDocumentDeleted");
                    OnIsDocumentDeletedChanged();
                }
            }
        }
        /// <summary>
        /// Nullable field, and only a direct setter call can put it back to null once the factory
        /// has run.
        /// </summary>
        private Nullable<global::System.Boolean> _IsDocumentDeleted;
        partial void OnIsDocumentDeletedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsDocumentDeletedChanged();
    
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
                // Same lifted comparison, so repeating the current result, or null when already
                // null, fires no hooks or reports.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stores the value unchanged, whether it is null, false or true.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        /// <summary>
        /// Hook left without a body, so the call above it does nothing.
        /// </summary>
        partial void OnoperationResultChanged();

        #endregion
    
    
    }

    #endregion
    
}

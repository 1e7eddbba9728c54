/*
 * Defines the DeleteCusImageOutput entity type, a serializable data carrier with a string entity
 * key, an optional navigation key, a plain boolean flag and a nullable boolean result.
 * CreateDeleteCusImageOutput builds an instance by assigning through the public setters, so
 * initial values take the same guarded, validated and reported path as any later edit. Each setter
 * follows one fixed sequence: changing hook, ReportPropertyChanging, SetValidValue and store,
 * ReportPropertyChanged, changed hook. Instances share no state with each other.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteCusImageOutput")]
    public partial class DeleteCusImageOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteCusImageOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isImageDeleted">Initial value of the IsImageDeleted property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static DeleteCusImageOutput CreateDeleteCusImageOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isImageDeleted, global::System.Boolean operationResult)
        {
            // A new instance starts with null strings, false for IsImageDeleted and null for
            // operationResult, and each assignment below only takes effect where its argument
            // differs from that starting value.
            DeleteCusImageOutput deleteCusImageOutput = new DeleteCusImageOutput();
            // A null internalKey equals the starting null, so the setter body is skipped,
            // SetValidValue never sees it, and the key stays null with no exception.
            deleteCusImageOutput.InternalKey = internalKey;
            deleteCusImageOutput.NavigationKey = navigationKey;
            // Passing false matches the default and raises no change reports, while true is stored
            // with both reports and both hooks.
            deleteCusImageOutput.IsImageDeleted = isImageDeleted;
            // The bool argument converts to a nullable bool, which always differs from the
            // starting null, so the factory always leaves operationResult as true or false.
            deleteCusImageOutput.operationResult = operationResult;
            return deleteCusImageOutput;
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
                // Strings compare by content here, so assigning equal text, or null over null,
                // skips the hooks and both reports.
                if (_InternalKey != value)
                {
                    // Runs before anything changes, so an implementation sees the old key in the
                    // field and the incoming one as its argument.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw ConstraintException for null, in
                    // line with IsNullable=false on this property, and the field keeps its old
                    // value when that happens.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// These partial methods have no body in this class, and C# drops calls to a bodiless
        /// partial void method, so they do nothing until someone implements them.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets null through, so NavigationKey can be cleared by
                    // assigning null.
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
        public global::System.Boolean IsImageDeleted
        {
            get
            {
                return _IsImageDeleted;
            }
            set
            {
                if (_IsImageDeleted != value)
                {
                    OnIsImageDeletedChanging(value);
                    ReportPropertyChanging("IsImageDeleted");
                    // For a bool the single-argument SetValidValue just returns its input, so this
                    // step only stores the new flag.
                    _IsImageDeleted = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsImageDeleted");
                    OnIsImageDeletedChanged();
                }
            }
        }
        private global::System.Boolean _IsImageDeleted;
        partial void OnIsImageDeletedChanging(global::System.Boolean value);
        partial void OnIsImageDeletedChanged();
    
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
                // Lifted comparison: null against false counts as a change, but null against null
                // does not, so clearing an already unset result fires nothing.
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
        /// After the factory has run, only a direct setter call with null can make this field null
        /// again.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
    
    }

    #endregion
    
}

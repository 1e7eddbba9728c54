/*
 * Carries the result of adding committee members: two nullable Boolean flags, Success and
 * operationResult, plus a ValidationMessages collection of ValidationIssue entries, identified by
 * an InternalKey entity key. The factory takes plain Boolean flags and assigns them through the
 * setters, so an instance it builds holds non-null flags, while one built with the default
 * constructor starts with both flags null. Each setter raises the changing notice, stores the
 * value, then raises the changed notice, and only when the new value differs from the old one.
 * Validation issues are not filled by the factory and are added through the collection afterwards.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutput in the schema.
    /// </summary>
    /// <KeyProperties>
    /// InternalKey
    /// </KeyProperties>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddCommitteeMembersOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddCommitteeMembersOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// There are no comments for AddCommitteeMembersOutput in the schema.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static AddCommitteeMembersOutput CreateAddCommitteeMembersOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // A new instance has null keys and null flags; the setters below compare each argument
            // with those starting values.
            AddCommitteeMembersOutput addCommitteeMembersOutput = new AddCommitteeMembersOutput();
            // A null InternalKey finds an equal null field and skips validation, so the factory
            // only rejects a null key when a key was already set, which never happens on a fresh
            // object.
            addCommitteeMembersOutput.InternalKey = InternalKey;
            addCommitteeMembersOutput.NavigationKey = NavigationKey;
            // Success starts null, so even false differs from it: null != false is true, the
            // setter notifies and stores false.
            addCommitteeMembersOutput.Success = Success;
            // The Boolean argument widens to bool?, so after the factory operationResult is true
            // or false, never null.
            addCommitteeMembersOutput.operationResult = operationResult;
            // ValidationMessages is left empty here; callers add ValidationIssue entries to the
            // collection after the object is built.
            return addCommitteeMembersOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutput.InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text, so assigning the same key again raises no notices.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException for null,
                    // so once set, the key can't be reset to null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutput.NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null and "" are different values here, so switching between them raises both
                // notices.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument accepts null, which clears the navigation key.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutput.Success in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // The lifted != on bool? treats null as its own value: null to null is skipped,
                // while null to true or true to null both count as changes.
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    // The nullable Boolean overload of SetValidValue has no constraint to apply
                    // and returns the value as given, null included.
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutput.operationResult in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Uses the same lifted comparison as Success; the two flags are set separately and
                // nothing in this class keeps them in step.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Changing notice, store, changed notice: the same order as every other
                    // setter, so the tracker records the old flag before it is replaced.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for ValidationMessages in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("ValidationMessages")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "ValidationIssue", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue))]
        [global::System.Xml.Serialization.SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddCommitteeMembersOutputValidationMessagesToValidationIssue", "ValidationIssue")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue> ValidationMessages
        {
            get
            {
                // The qualified relationship name and the ValidationIssue role must match the
                // EdmRelationshipNavigationPropertyAttribute on this property; the setter repeats
                // both strings, so a rename has to touch all three places.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "ValidationIssue");
            }
            set
            {
                // Null is ignored and leaves the current collection in place; a non-null
                // collection goes to InitializeRelatedCollection and becomes the tracked
                // ValidationMessages collection rather than being merged into the old one.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "ValidationIssue", value);
                }
            }
        }
        #endregion
    }
}

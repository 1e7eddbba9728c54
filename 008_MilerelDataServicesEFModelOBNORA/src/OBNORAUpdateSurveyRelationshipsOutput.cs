/*
 * Represents the outcome of a survey-relationship update as an Entity Framework entity, pairing
 * two nullable flags with a collection of validation issues. The factory routes its four arguments
 * through the setters, so each runs the equality check, optional partial hooks and change reports
 * in the same order as any later edit. The issue collection has no backing field: every read goes
 * to the relationship manager, and assignment only initializes it from a non-null collection. XML
 * serialization writes that collection under a RelationshipIssues element with items named
 * ValidationIssue, while SOAP-encoded serialization skips it.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using Milerel.DataServices.Common.Interfaces;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORAUpdateSurveyRelationshipsOutput")]
    public partial class OBNORAUpdateSurveyRelationshipsOutput : BusinessEntity
    {
        #region Factory Methods
        
        /// <summary>
        /// Create a new OBNORAUpdateSurveyRelationshipsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static OBNORAUpdateSurveyRelationshipsOutput CreateOBNORAUpdateSurveyRelationshipsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // Setters rather than fields are used so change reporting and hooks apply. A null key
            // argument equals the new instance's null field and so never reaches the non-null
            // check.
            OBNORAUpdateSurveyRelationshipsOutput obnoRaUpdateSurveyRelationshipsOutput = new OBNORAUpdateSurveyRelationshipsOutput();
            obnoRaUpdateSurveyRelationshipsOutput.InternalKey = InternalKey;
            obnoRaUpdateSurveyRelationshipsOutput.NavigationKey = NavigationKey;
            // Success and operationResult receive bool arguments, so neither is null after this
            // factory; a plain constructor leaves both null.
            obnoRaUpdateSurveyRelationshipsOutput.Success = Success;
            obnoRaUpdateSurveyRelationshipsOutput.operationResult = operationResult;
            return obnoRaUpdateSurveyRelationshipsOutput;
        }

        #endregion
    
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Content comparison: reassigning the same key text does nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected for the key only when it replaces a non-null value, since
                    // an equal null never gets past the check above.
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
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Hook runs before the changing report, while the old navigation key is still
                    // in the field.
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Nullable string: null is stored without an exception.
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
        /// There are no comments for Property Success in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Changing null to false or false to true counts as a change; false to false is
                // skipped.
                if (_Success != value)
                {
                    OnSuccessChanging(value);
                    ReportPropertyChanging("Success");
                    // This overload has no nullability flag, so null is kept as assigned.
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                    OnSuccessChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
        partial void OnSuccessChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnSuccessChanged();
    
        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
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
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue), ElementName="ValidationIssue")]
        [SoapIgnore()]
        [XmlArray("RelationshipIssues")]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "ValidationIssue")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue> RelationshipIssues
        {
            get
            {
                // Each read fetches the collection from the relationship manager using this
                // relationship name and the ValidationIssue role, which must match the
                // relationship declared in the model.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "ValidationIssue");
            }
            set
            {
                // Null is ignored and the current collection stays. A non-null collection, for
                // instance one rebuilt by a serializer, is attached through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        #endregion

    }
}

/*
 * Holds the result of a customer-relationship update as an Entity Framework entity whose state
 * changes are reported to the change tracking it inherits. The static factory builds an instance
 * by pushing each argument through the public setters, so every value takes the same notification
 * path as a later edit. Each scalar setter returns early on an equal value. Otherwise it calls the
 * optional partial hook, reports the change around the field write, then calls the after-hook.
 * Validation issues have no field of their own and are fetched from the relationship manager by
 * relationship and role name.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORAUpdateCustomerRelationshipsOutput")]
    public partial class OBNORAUpdateCustomerRelationshipsOutput : BusinessEntity
    {
        #region Factory Methods
        
        /// <summary>
        /// Create a new OBNORAUpdateCustomerRelationshipsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsSuccess">Initial value of the IsSuccess property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static OBNORAUpdateCustomerRelationshipsOutput CreateOBNORAUpdateCustomerRelationshipsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsSuccess, global::System.Boolean operationResult)
        {
            // Construction goes through the setters rather than the fields, so change reports and
            // hooks fire for each value. On a fresh instance, a null InternalKey or NavigationKey
            // equals the null field and skips the setter body entirely.
            OBNORAUpdateCustomerRelationshipsOutput obnoRaUpdateCustomerRelationshipsOutput = new OBNORAUpdateCustomerRelationshipsOutput();
            obnoRaUpdateCustomerRelationshipsOutput.InternalKey = InternalKey;
            obnoRaUpdateCustomerRelationshipsOutput.NavigationKey = NavigationKey;
            // The bool arguments widen implicitly to bool?, so an object made here never has a
            // null IsSuccess or operationResult, whereas a plain new instance starts with both
            // null.
            obnoRaUpdateCustomerRelationshipsOutput.IsSuccess = IsSuccess;
            obnoRaUpdateCustomerRelationshipsOutput.operationResult = operationResult;
            return obnoRaUpdateCustomerRelationshipsOutput;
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
                // String != compares contents, so assigning an equal string raises no change
                // reports and runs no hooks; only a real change reaches the body.
                if (_InternalKey != value)
                {
                    // Partial hook declared below; if no other part of the class implements it,
                    // the call and the evaluation of its argument are omitted.
                    OnInternalKeyChanging(value);
                    // Reported before the write so the tracker can capture the old value; the
                    // matching ReportPropertyChanged must come after the write.
                    ReportPropertyChanging("InternalKey");
                    // The false flag tells SetValidValue the key may not be null, so assigning
                    // null over a non-null key throws instead of storing it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null until a setter or the factory assigns a
        /// different value.
        /// </summary>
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True permits null, so clearing the navigation key stores null without an
                    // exception.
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
        /// There are no comments for Property IsSuccess in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> IsSuccess
        {
            get
            {
                return _IsSuccess;
            }
            set
            {
                // Lifted comparison: null and false count as different, so moving from the initial
                // null to false still raises both change reports.
                if (_IsSuccess != value)
                {
                    OnIsSuccessChanging(value);
                    ReportPropertyChanging("IsSuccess");
                    // This overload takes no nullability flag, so null is stored as given.
                    _IsSuccess = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSuccess");
                    OnIsSuccessChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsSuccess;
        partial void OnIsSuccessChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsSuccessChanged();
    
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
        [DataMember()]
        [XmlArray("Validations")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "ValidationIssue")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue> Validations
        {
            get
            {
                // Nothing is cached here. Each read asks the relationship manager for the
                // collection tied to this relationship name and the ValidationIssue role, and both
                // strings must name the relationship and role declared in the model.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "ValidationIssue");
            }
            set
            {
                // A null assignment is ignored and the current collection stays. A non-null one is
                // handed to InitializeRelatedCollection, which attaches a collection built outside
                // the relationship manager, such as one produced by deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        #endregion

    }
}

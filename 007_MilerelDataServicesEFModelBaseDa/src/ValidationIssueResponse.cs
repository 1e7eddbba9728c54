/*
 * Defines an entity type with five string columns and four optional single-valued links to
 * order-input entities. InternalKey is the key; the other four columns are NavigationKey, Key,
 * Name and Response. Each scalar setter compares the new value with its backing field and, only
 * when they differ, wraps StructuralObject.SetValidValue in the inherited ReportPropertyChanging
 * and ReportPropertyChanged calls, so each real edit is reported once. No link has a field of its
 * own: each is read and written through the relationship manager reached by casting to
 * IEntityWithRelationships, keyed by a relationship name and the role of the other end.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Application;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// With IsReference set, the DataContractSerializer writes each instance once and refers to it
    /// by id after that, so an object reached again through a link is not written twice and a cycle
    /// does not recurse without end. The EdmEntityType namespace and name tie this class to the
    /// model type of the same name.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ValidationIssueResponse")]
    public class ValidationIssueResponse :  BusinessEntity
    {

        #region Factory Method
    
        /// <summary>
        /// Create a new ValidationIssueResponse object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Key">Initial value of the Key property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Response">Initial value of the Response property.</param>
        public static ValidationIssueResponse CreateValidationIssueResponse(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Key, global::System.String Name, global::System.String Response)
        {
            // A new instance starts with every field null, so the setters' inequality checks skip
            // any null argument. For example, a null InternalKey stays null here without reaching
            // SetValidValue, which would otherwise reject it.
            ValidationIssueResponse validationIssueResponse = new ValidationIssueResponse();
            validationIssueResponse.InternalKey = InternalKey;
            validationIssueResponse.NavigationKey = NavigationKey;
            validationIssueResponse.Key = Key;
            validationIssueResponse.Name = Name;
            validationIssueResponse.Response = Response;
            return validationIssueResponse;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the entity key and the only property in this class whose setter passes
        /// false to SetValidValue. Assigning null over a non-null value therefore throws a
        /// ConstraintException instead of storing null.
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
                // The string != operator compares contents, not references, so assigning an equal
                // string leaves the field alone and raises no notifications.
                if (_InternalKey != value)
                {
                    // The changing notice must come before the field is overwritten, so change
                    // tracking can capture the old value before it is lost.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This is raised only after the new value is stored, so listeners that read
                    // the property see the updated value.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Passing true lets SetValidValue return the value as given, null included, so
        /// NavigationKey may be cleared.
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String Key
        {
            get
            {
                return _Key;
            }
            set
            {
                if (_Key != value)
                {
                    ReportPropertyChanging("Key");
                    _Key = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Key");
                }
            }
        }
        private global::System.String _Key;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;
        /// <summary>
        /// The Response setter passes true to SetValidValue, so a null assigned here is stored on
        /// the object like any other value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[DataMemberAttribute()]
        public global::System.String Response
        {
            get
            {
                return _Response;
            }
            set
            {
                if (_Response != value)
                {
                    ReportPropertyChanging("Response");
                    _Response = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Response");
                }
            }
        }
        private global::System.String _Response;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// The linked entity is not held in a field. Each access asks the relationship manager for
        /// the reference identified by the relationship name and by
        /// CreateAndSaveOrderForSimpleProductsInput as the role of the other end. XmlIgnore and
        /// SoapIgnore keep the linked object out of XML and SOAP output, while DataMember keeps it
        /// in data-contract output.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput")]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
		[DataMemberAttribute()]
        public CreateAndSaveOrderForSimpleProductsInput ShoppingCartOrderVIResponses
        {
            get
            {
                // This returns null while nothing is attached at the other end. The qualified name
                // is the attribute's namespace and relationship name joined by a dot. The two must
                // stay in step, or the lookup fails at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput").Value;
            }
            // Assigning null clears the link. Assigning an entity replaces any earlier one on the
            // same EntityReference.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput").Value = value;
            }
        }
        /// <summary>
        /// This exposes the EntityReference itself, which carries the loading and key details that
        /// the plain navigation property hides. Browsable false keeps it out of property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CreateAndSaveOrderForSimpleProductsInput> ShoppingCartOrderVIResponsesReference
        {
            get
            {
                // This uses the same strings as the navigation property above, so both see one
                // EntityReference and a change made through either shows in the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput");
            }
            set
            {
                // A null value is ignored and the current reference is kept. A non-null one goes
                // to InitializeRelatedReference, which is meant for attaching a reference object
                // built during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput", value);
                }
            }
        }
        /// <summary>
        /// This is the second of four independent links and follows the same pattern, with
        /// CreateShoppingCartOrderInput as the other end. Each link has its own relationship name,
        /// so setting one leaves the others unchanged.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput")]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
		[DataMemberAttribute()]
        public CreateShoppingCartOrderInput CreateShoppingCartOrderVIResponses
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput").Value = value;
            }
        }
		[DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<CreateShoppingCartOrderInput> CreateShoppingCartOrderVIResponsesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput", value);
                }
            }
        }
        /// <summary>
        /// This link uses the same pattern for SaveShoppingCartOrderInput. Copying a block to add a
        /// link means changing the relationship name in the attribute and in all four string
        /// literals of the block.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput")]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
		[DataMemberAttribute()]
        public SaveShoppingCartOrderInput SaveShoppingCartOrderVIResponses
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput").Value = value;
            }
        }
		[DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<SaveShoppingCartOrderInput> SaveShoppingCartOrderVIResponsesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput", value);
                }
            }
        }
        /// <summary>
        /// This is the last link, to UpdateShoppingCartOrderInput. Nothing in this class makes the
        /// four links exclusive, so one instance can be attached through several of them at once.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput")]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
		[DataMemberAttribute()]
        public UpdateShoppingCartOrderInput UpdateShoppingCartOrderVIResponses
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput").Value = value;
            }
        }
		[DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<UpdateShoppingCartOrderInput> UpdateShoppingCartOrderVIResponsesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput");
            }
            set
            {
                // As with the other Reference setters, null leaves the current reference in place,
                // so assigning null here does not remove the link. Clear it by setting
                // UpdateShoppingCartOrderVIResponses to null instead.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput", value);
                }
            }
        }

        #endregion

    }
}

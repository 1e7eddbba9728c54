/*
 * Defines four entity types for an Entity Framework object model: a validation issue response, an
 * option offered for a validation issue, a web application contact type, and a catalog credit
 * keyed by course and credit type. Each type is filled either by its static Create factory or by
 * direct property assignment. Every scalar setter follows one path: skip if the value is
 * unchanged, report the change as pending, store the value through StructuralObject.SetValidValue,
 * then report it as done. Related entities are not kept in fields; each access fetches them from
 * the relationship manager by relationship name and target role.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ValidationIssueResponse")]
    public class ValidationIssueResponse : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ValidationIssueResponse object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Key">Initial value of the Key property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Response">Initial value of the Response property.</param>
        public static ValidationIssueResponse CreateValidationIssueResponse(string InternalKey, string NavigationKey, string Key, string Name, string Response)
        {
            // Starts from a parameterless instance, so every backing field begins as null. Each
            // assignment below then runs through its property setter, with the same change reports
            // and null checks as any later assignment.
            ValidationIssueResponse validationIssueResponse = new ValidationIssueResponse();
            // Because the field is already null, passing null for InternalKey makes the setter's
            // inequality test false, so the field stays null without ever reaching the non-null
            // check in SetValidValue.
            validationIssueResponse.InternalKey = InternalKey;
            validationIssueResponse.NavigationKey = NavigationKey;
            validationIssueResponse.Key = Key;
            validationIssueResponse.Name = Name;
            // Response is assigned last, but the order carries no meaning here: no setter reads
            // any other property.
            validationIssueResponse.Response = Response;
            return validationIssueResponse;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            // Returns the backing field as stored; scalar reads involve no relationship lookup.
            get
            {
                return this._InternalKey;
            }
            // Setting a key property changes the identity that change tracking uses for this
            // entity, so it is normally done once, before the entity is attached.
            set
            {
                // String inequality compares content, so assigning an equal string, or null when
                // already null, returns early with no notifications and no validation.
                if (this._InternalKey != value)
                {
                    // The changing report must come before the store so that the change-reporting
                    // hooks still see the old value when they are notified.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null, so a
                    // non-null key cannot be replaced by null. An empty string is not null and is
                    // accepted.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Reported only after the new value is in the field, so anything listening for
                    // the change reads the updated value.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key. It stays null until a non-null value is first
        /// assigned.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            // Plain read of the backing field. Null is a legal value here.
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so this property can be
                    // cleared. For example, assigning null over a stored value reports a change
                    // and stores null.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing store for NavigationKey. It is never validated beyond the nullable check above.
        /// </summary>
        private string _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Key
        {
            // Same read pattern as NavigationKey. Key here is an ordinary nullable scalar, not the
            // entity key; InternalKey holds that role.
            get
            {
                return this._Key;
            }
            set
            {
                if (this._Key != value)
                {
                    this.ReportPropertyChanging("Key");
                    // Accepts null because true is passed. Setting the same text twice reports a
                    // change only the first time.
                    this._Key = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Key");
                }
            }
        }
        /// <summary>
        /// Backing store for Key. It takes no part in entity identity.
        /// </summary>
        private string _Key;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Name
        {
            // Returns the stored display value as is. No trimming or defaulting is applied on
            // read.
            get
            {
                return this._Name;
            }
            set
            {
                if (this._Name != value)
                {
                    this.ReportPropertyChanging("Name");
                    // Null is allowed. An equal string is skipped by the inequality test above, so
                    // repeated identical assignments produce no change reports.
                    this._Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Name");
                }
            }
        }
        /// <summary>
        /// Backing store for Name.
        /// </summary>
        private string _Name;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public string Response
        {
            // Returns the stored response text, which may be null when the factory or a caller
            // assigned null.
            get
            {
                return this._Response;
            }
            set
            {
                if (this._Response != value)
                {
                    this.ReportPropertyChanging("Response");
                    // Stores through the nullable form of SetValidValue, since true is passed, so
                    // a null response is stored without an exception.
                    this._Response = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Response");
                }
            }
        }
        /// <summary>
        /// Backing store for Response.
        /// </summary>
        private string _Response;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueRe" +
            "sponse", "CreateAndSaveOrderForSimpleProductsInput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProductsInput ShoppingCartOrderVIResponses
        {
            // Each read asks the relationship manager for this relationship's EntityReference by
            // name and target role and returns its Value. The result is null when no related input
            // entity is currently set.
            get
            {
                // The two literals join at compile time into one namespace-qualified relationship
                // name. It has to match the relationship named in the navigation attribute above,
                // because the lookup is resolved by string at runtime.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProdu" +
                        "ctsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput").Value;
            }
            // Writes go through the same EntityReference. A new entity replaces the current link,
            // null removes it, and the relationship manager keeps the other end of the
            // relationship in step.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProdu" +
                        "ctsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput").Value = value;
            }
        }
        /// <summary>
        /// Returns an EntityReference that holds a reference to the related 'ShoppingCartOrderVIResponses'.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProductsInput> ShoppingCartOrderVIResponsesReference
        {
            // Exposes the EntityReference itself, so callers can Load it, check IsLoaded or read
            // the related entity's key, none of which the plain navigation property offers.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProdu" +
                        "ctsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput");
            }
            // This setter is reached when a serialized graph is read back, since the property is a
            // data member.
            set
            {
                // A null assignment is ignored and the current reference is kept. A non-null
                // EntityReference is handed to InitializeRelatedReference, which attaches it as
                // this entity's end of the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProductsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateAndSaveOrderForSimpleProdu" +
                            "ctsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateAndSaveOrderForSimpleProductsInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssu" +
            "eResponse", "CreateShoppingCartOrderInput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInput CreateShoppingCartOrderVIResponses
        {
            // Same lookup-and-Value pattern as ShoppingCartOrderVIResponses, but against the
            // relationship to CreateShoppingCartOrderInput. A response can therefore be linked to
            // one entity of each of the four input types at once.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInputCre" +
                        "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput").Value;
            }
            // Replaces or clears the single CreateShoppingCartOrderInput linked to this response.
            // Links to the other three input types are left untouched.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInputCre" +
                        "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput").Value = value;
            }
        }
        /// <summary>
        /// Returns an EntityReference that holds a reference to the related 'CreateShoppingCartOrderVIResponses'.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInput> CreateShoppingCartOrderVIResponsesReference
        {
            // Returns the EntityReference for the CreateShoppingCartOrderInput link rather than
            // the related entity, which allows explicit loading through it.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInputCre" +
                        "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput");
            }
            set
            {
                // Null is silently ignored. Only a non-null reference is initialized into this
                // entity's relationships.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInputCre" +
                            "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "CreateShoppingCartOrderInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueRespons" +
            "e", "SaveShoppingCartOrderInput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInput SaveShoppingCartOrderVIResponses
        {
            // Reads the SaveShoppingCartOrderInput linked to this response through its
            // relationship name and target role. The result is null if none is set.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInputSave" +
                        "ShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput").Value;
            }
            // Assigning here changes only the SaveShoppingCartOrderInput relationship; the
            // reference object itself is looked up again on each call rather than cached.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInputSave" +
                        "ShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput").Value = value;
            }
        }
        /// <summary>
        /// Returns an EntityReference that holds a reference to the related 'SaveShoppingCartOrderVIResponses'.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInput> SaveShoppingCartOrderVIResponsesReference
        {
            // EntityReference for the SaveShoppingCartOrderInput link, as used by Load and by
            // data-contract serialization.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInputSave" +
                        "ShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput");
            }
            set
            {
                // Skips null, so deserializing a graph without this member leaves any existing
                // link as it was.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveShoppingCartOrderInputSave" +
                            "ShoppingCartOrderVIResponsesToValidationIssueResponse", "SaveShoppingCartOrderInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssu" +
            "eResponse", "UpdateShoppingCartOrderInput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInput UpdateShoppingCartOrderVIResponses
        {
            // Fourth input-type link. It reads the UpdateShoppingCartOrderInput linked to this
            // response, or null.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInputUpd" +
                        "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput").Value;
            }
            // Sets or clears the UpdateShoppingCartOrderInput link, with the other end kept
            // consistent by the relationship manager.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInputUpd" +
                        "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput").Value = value;
            }
        }
        /// <summary>
        /// Returns an EntityReference that holds a reference to the related 'UpdateShoppingCartOrderVIResponses'.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInput> UpdateShoppingCartOrderVIResponsesReference
        {
            // EntityReference for the UpdateShoppingCartOrderInput link, fetched fresh from the
            // relationship manager on every read.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInputUpd" +
                        "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput");
            }
            set
            {
                // Only non-null references are initialized; null leaves the relationship
                // unchanged.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInputUpd" +
                            "ateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput", value);
                }
            }
        }
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ValidationIssueResponseOption")]
    public class ValidationIssueResponseOption : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ValidationIssueResponseOption object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Text">Initial value of the Text property.</param>
        /// <param name="Value">Initial value of the Value property.</param>
        /// <param name="IsDefault">Initial value of the IsDefault property.</param>
        public static ValidationIssueResponseOption CreateValidationIssueResponseOption(string InternalKey, string NavigationKey, string Text, string Value, bool IsDefault)
        {
            // Builds the option through its setters, starting from null fields, as the other
            // factories in this model do.
            ValidationIssueResponseOption validationIssueResponseOption = new ValidationIssueResponseOption();
            validationIssueResponseOption.InternalKey = InternalKey;
            validationIssueResponseOption.NavigationKey = NavigationKey;
            validationIssueResponseOption.Text = Text;
            validationIssueResponseOption.Value = Value;
            // The bool argument converts implicitly to a nullable bool, so an option made by this
            // factory always has IsDefault set to true or false, never null. Assigning false to
            // the fresh null field still counts as a change.
            validationIssueResponseOption.IsDefault = IsDefault;
            return validationIssueResponseOption;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            // Returns the option's entity key as stored.
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Rejects null with a ConstraintException once a non-null key has been set. As
                    // in the factory, assigning null to a still-null key returns early instead.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the option's entity key.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            // Returns the nullable NavigationKey of the option.
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Accepts null because true is passed, so the value can be cleared after
                    // creation.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Text
        {
            // Returns the option text as stored, or null.
            get
            {
                return this._Text;
            }
            set
            {
                if (this._Text != value)
                {
                    this.ReportPropertyChanging("Text");
                    // Null is allowed. An unchanged string triggers no change reports.
                    this._Text = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Text");
                }
            }
        }
        private string _Text;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Value
        {
            // Returns the stored option value. The property name Value is unrelated to
            // EntityReference.Value used by the navigation properties.
            get
            {
                return this._Value;
            }
            set
            {
                if (this._Value != value)
                {
                    this.ReportPropertyChanging("Value");
                    // Stores through the nullable string form of SetValidValue.
                    this._Value = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Value");
                }
            }
        }
        private string _Value;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> IsDefault
        {
            // Returns the nullable flag. Null is distinct from false here.
            get
            {
                return this._IsDefault;
            }
            set
            {
                // Lifted inequality on nullable bool treats null and false as different. For
                // example, changing null to false reports a change, while false to false does not.
                if (this._IsDefault != value)
                {
                    this.ReportPropertyChanging("IsDefault");
                    // The nullable overload takes no nullability flag, so null is stored without
                    // any check.
                    this._IsDefault = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsDefault");
                }
            }
        }
        /// <summary>
        /// Backing store for IsDefault. It is null only when set so outside the factory.
        /// </summary>
        private global::System.Nullable<bool> _IsDefault;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssue")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue ResponseOptions
        {
            // Reads the ValidationIssue linked to this option. The property name ResponseOptions
            // is the navigation's name, while the value returned is a single ValidationIssue.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOptionsTo" +
                        "ValidationIssueResponseOption", "ValidationIssue").Value;
            }
            // Setting a ValidationIssue moves this option to it, and null detaches the option from
            // its issue, with the relationship manager updating the issue's side as well.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOptionsTo" +
                        "ValidationIssueResponseOption", "ValidationIssue").Value = value;
            }
        }
        /// <summary>
        /// Returns an EntityReference that holds a reference to the related 'ResponseOptions'.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue> ResponseOptionsReference
        {
            // Gives access to the EntityReference for the option's ValidationIssue, for explicit
            // loading or for reading the related key.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOptionsTo" +
                        "ValidationIssueResponseOption", "ValidationIssue");
            }
            set
            {
                // Null is ignored. A non-null reference is initialized as this option's end of the
                // ValidationIssue relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOptionsTo" +
                            "ValidationIssueResponseOption", "ValidationIssue", value);
                }
            }
        }
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebApplicationContactType")]
    public class WebApplicationContactType : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new WebApplicationContactType object.
        /// </summary>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="RequiredFlag">Initial value of the RequiredFlag property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        public static WebApplicationContactType CreateWebApplicationContactType(string Code, string Description, bool RequiredFlag, int SortOrder)
        {
            // Each argument passes through its setter. RequiredFlag and SortOrder arrive as
            // non-nullable values, so a factory-built contact type has both set.
            WebApplicationContactType webApplicationContactType = new WebApplicationContactType();
            webApplicationContactType.Code = Code;
            webApplicationContactType.Description = Description;
            // A bool converted to a nullable bool, so false is stored as false rather than left as
            // null.
            webApplicationContactType.RequiredFlag = RequiredFlag;
            webApplicationContactType.SortOrder = SortOrder;
            return webApplicationContactType;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string Code
        {
            // Returns the contact type's entity key.
            get
            {
                return this._Code;
            }
            set
            {
                if (this._Code != value)
                {
                    this.ReportPropertyChanging("Code");
                    // A null Code throws once a value has been stored. An empty code string is
                    // accepted.
                    this._Code = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("Code");
                }
            }
        }
        /// <summary>
        /// Backing store for the Code key.
        /// </summary>
        private string _Code;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Description
        {
            // Returns the nullable description.
            get
            {
                return this._Description;
            }
            set
            {
                if (this._Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    // Null is accepted because true is passed.
                    this._Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        private string _Description;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> RequiredFlag
        {
            // Returns the nullable required flag. Null, true and false are three distinct states.
            get
            {
                return this._RequiredFlag;
            }
            set
            {
                // Null compared with false is unequal, so the first assignment of false on a new
                // object reports a change.
                if (this._RequiredFlag != value)
                {
                    this.ReportPropertyChanging("RequiredFlag");
                    this._RequiredFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RequiredFlag");
                }
            }
        }
        private global::System.Nullable<bool> _RequiredFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<int> SortOrder
        {
            // Returns the nullable sort position. Any ordering by it is done by callers.
            get
            {
                return this._SortOrder;
            }
            set
            {
                // For example, assigning 0 to a fresh object reports a change because the field is
                // null, and assigning 0 again reports nothing.
                if (this._SortOrder != value)
                {
                    this.ReportPropertyChanging("SortOrder");
                    this._SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SortOrder");
                }
            }
        }
        /// <summary>
        /// Backing store for SortOrder. No range is enforced; negative values are stored as given.
        /// </summary>
        private global::System.Nullable<int> _SortOrder;
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCatalogCredit")]
    public class WebCatalogCredit : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new WebCatalogCredit object.
        /// </summary>
        /// <param name="CourseCode">Initial value of the CourseCode property.</param>
        /// <param name="CreditTypeCode">Initial value of the CreditTypeCode property.</param>
        /// <param name="Credits">Initial value of the Credits property.</param>
        /// <param name="CreditTypeDescription">Initial value of the CreditTypeDescription property.</param>
        public static WebCatalogCredit CreateWebCatalogCredit(string CourseCode, string CreditTypeCode, decimal Credits, string CreditTypeDescription)
        {
            // The catalog credit is identified by two keys together, so both CourseCode and
            // CreditTypeCode should be set before the entity is attached.
            WebCatalogCredit webCatalogCredit = new WebCatalogCredit();
            webCatalogCredit.CourseCode = CourseCode;
            webCatalogCredit.CreditTypeCode = CreditTypeCode;
            // The decimal argument converts to a nullable decimal, so a factory-built credit
            // always carries a number.
            webCatalogCredit.Credits = Credits;
            webCatalogCredit.CreditTypeDescription = CreditTypeDescription;
            return webCatalogCredit;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string CourseCode
        {
            // Returns the first half of the composite key.
            get
            {
                return this._CourseCode;
            }
            set
            {
                if (this._CourseCode != value)
                {
                    this.ReportPropertyChanging("CourseCode");
                    // Non-null once set; SetValidValue throws on null with false passed.
                    this._CourseCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("CourseCode");
                }
            }
        }
        private string _CourseCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string CreditTypeCode
        {
            // Returns the second half of the composite key. Two credits for the same course differ
            // only by this code.
            get
            {
                return this._CreditTypeCode;
            }
            set
            {
                if (this._CreditTypeCode != value)
                {
                    this.ReportPropertyChanging("CreditTypeCode");
                    // Same non-null rule as CourseCode. Both key parts are checked independently.
                    this._CreditTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("CreditTypeCode");
                }
            }
        }
        private string _CreditTypeCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<decimal> Credits
        {
            // Returns the nullable credit amount.
            get
            {
                return this._Credits;
            }
            set
            {
                // Decimal equality ignores scale. For example, with 2.0 stored, assigning 2.00
                // compares equal, so the setter returns early and the stored value keeps its
                // original scale of 2.0.
                if (this._Credits != value)
                {
                    this.ReportPropertyChanging("Credits");
                    this._Credits = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Credits");
                }
            }
        }
        private global::System.Nullable<decimal> _Credits;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CreditTypeDescription
        {
            // Returns the nullable description of the credit type, kept on this entity alongside
            // the code.
            get
            {
                return this._CreditTypeDescription;
            }
            set
            {
                if (this._CreditTypeDescription != value)
                {
                    this.ReportPropertyChanging("CreditTypeDescription");
                    this._CreditTypeDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CreditTypeDescription");
                }
            }
        }
        /// <summary>
        /// Backing store for CreditTypeDescription. Nothing here keeps it in step with
        /// CreditTypeCode.
        /// </summary>
        private string _CreditTypeDescription;
    }
    #endregion
}

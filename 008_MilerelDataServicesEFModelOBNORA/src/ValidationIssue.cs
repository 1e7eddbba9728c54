/*
 * Defines the ValidationIssue entity for an Entity Framework ObjectContext model: a keyed record
 * of text fields, two yes/no flags and a severity number, which can be attached to several kinds
 * of output objects and owns a collection of response options. Callers usually build one through
 * the static factory, which sets every scalar through its property setter. Each setter raises
 * change notifications around the write so the framework's change tracking sees it. Each
 * navigation property reads and writes through the entity's RelationshipManager, using the
 * relationship and role names declared in the model. Both XML and data-contract serializers can
 * carry the entity, but they see different subsets of the navigation properties.
 */
using System;
using System.ComponentModel;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true makes the data-contract serializer keep object identity, so a graph where
    /// an output points to its issues and each issue points back to that output serializes each
    /// object once instead of looping. The EdmEntityType attribute binds this CLR class to the
    /// model's entity type of the same name in the given namespace.
    /// </summary>
    [Serializable]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ValidationIssue")]
    public class ValidationIssue : BusinessEntity
    {
        /// <summary>
        /// Builds a detached instance and assigns all thirteen scalars through their setters, so
        /// each assignment goes through the same change reporting and null checks as later edits.
        /// The three value-typed parameters are plain bool and int, so an instance made here never
        /// starts with a null ResponseRequired, Responded or Severity, although the setters accept
        /// null later. No navigation property is set; links to outputs and response options must be
        /// made afterwards.
        /// </summary>
        public static ValidationIssue CreateValidationIssue(string InternalKey, string NavigationKey, string Key, string Name, string Caption, string Message, string FriendlyMessage, string SeverityDescription, string Category, bool ResponseRequired, bool Responded, string SelectedResponse, int Severity)
        {
            // A new instance has every backing field at its default: null for strings and for the
            // three nullable fields.
            ValidationIssue validationIssue = new ValidationIssue();
            // The setter compares before it validates, so passing null here meets a field that is
            // already null, the branch is skipped, and the non-null check on the key never runs; a
            // non-null key is stored normally.
            validationIssue.InternalKey = InternalKey;
            validationIssue.NavigationKey = NavigationKey;
            validationIssue.Key = Key;
            validationIssue.Name = Name;
            validationIssue.Caption = Caption;
            validationIssue.Message = Message;
            validationIssue.FriendlyMessage = FriendlyMessage;
            validationIssue.SeverityDescription = SeverityDescription;
            validationIssue.Category = Category;
            // The bool argument converts implicitly to Nullable<bool>; for example false becomes a
            // non-null false, which differs from the field's initial null and so is stored and
            // reported.
            validationIssue.ResponseRequired = ResponseRequired;
            validationIssue.Responded = Responded;
            validationIssue.SelectedResponse = SelectedResponse;
            // Same implicit widening as the flags: an int such as 3 becomes a non-null
            // Nullable<int> holding 3.
            validationIssue.Severity = Severity;
            return validationIssue;
        }

        #region Primitive Properties
    
        /// <summary>
        /// This is the only property marked as part of the entity key and the only one declared
        /// non-nullable, so the framework identifies an issue by this string alone.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality in C# compares contents, so assigning an equal string from
                // another source raises no change events and leaves the entity's tracked state as
                // it was.
                if (_InternalKey != value)
                {
                    // The changing report must come before the field write and the changed report
                    // after it; change tracking takes the original value at the first call and the
                    // new value at the second, so moving the write outside this pair would hide
                    // the edit.
                    ReportPropertyChanging("InternalKey");
                    // The false argument tells SetValidValue that null is not allowed, so a
                    // non-null key is stored and assigning null over an existing key throws before
                    // the field changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Writing this field directly instead of through the property skips both change reports,
        /// so the framework would not record the edit.
        /// </summary>
        private string _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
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
                    // The true argument permits null, matching IsNullable=true in the attribute,
                    // so clearing this value is a valid change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Key
        {
            get
            {
                return _Key;
            }
            set
            {
                // Same value comparison as the key: setting null when the field is already null,
                // or the same text again, does nothing.
                if (_Key != value)
                {
                    ReportPropertyChanging("Key");
                    _Key = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Key");
                }
            }
        }
        private string _Key;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Name
        {
            get
            {
                return _Name;
            }
            set
            {
                // Comparison, reporting and storing follow the same pattern as the other nullable
                // string setters; only the reported property name differs.
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private string _Name;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Caption
        {
            get
            {
                return _Caption;
            }
            set
            {
                // The name passed to both report calls must match the property name exactly, since
                // the change tracker looks up the property by that string.
                if (_Caption != value)
                {
                    ReportPropertyChanging("Caption");
                    _Caption = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                }
            }
        }
        private string _Caption;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Message
        {
            get
            {
                return _Message;
            }
            set
            {
                // Like every scalar setter here, nothing is reported unless the new value differs
                // from the stored one.
                if (_Message != value)
                {
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
        private string _Message;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string FriendlyMessage
        {
            get
            {
                return _FriendlyMessage;
            }
            set
            {
                // Null is allowed, so this field can be cleared independently of the other text
                // fields.
                if (_FriendlyMessage != value)
                {
                    ReportPropertyChanging("FriendlyMessage");
                    _FriendlyMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FriendlyMessage");
                }
            }
        }
        private string _FriendlyMessage;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SeverityDescription
        {
            get
            {
                return _SeverityDescription;
            }
            set
            {
                // This text is stored separately from the numeric Severity property; the setters
                // do not keep the two in step.
                if (_SeverityDescription != value)
                {
                    ReportPropertyChanging("SeverityDescription");
                    _SeverityDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SeverityDescription");
                }
            }
        }
        private string _SeverityDescription;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Category
        {
            get
            {
                return _Category;
            }
            set
            {
                // Allows null like the other descriptive strings; no format or length is checked
                // by this setter.
                if (_Category != value)
                {
                    ReportPropertyChanging("Category");
                    _Category = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                }
            }
        }
        private string _Category;
    
        /// <summary>
        /// Declared as Nullable&lt;bool&gt; even though the factory takes a plain bool, so the
        /// stored value has three states: true, false and null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> ResponseRequired
        {
            get
            {
                return _ResponseRequired;
            }
            set
            {
                // The lifted inequality treats null and false as different, so changing null to
                // false raises both change reports, while false to false raises none.
                if (_ResponseRequired != value)
                {
                    ReportPropertyChanging("ResponseRequired");
                    // The nullable overload of SetValidValue makes no null check, in line with
                    // IsNullable=true.
                    _ResponseRequired = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResponseRequired");
                }
            }
        }
        private Nullable<bool> _ResponseRequired;
    
        /// <summary>
        /// Has the same three-state shape as ResponseRequired; the setters do not link the two
        /// flags, so any combination can be stored.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> Responded
        {
            get
            {
                return _Responded;
            }
            set
            {
                // Same lifted comparison as ResponseRequired: moving between null, true and false
                // counts as a change each time the value differs.
                if (_Responded != value)
                {
                    ReportPropertyChanging("Responded");
                    _Responded = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Responded");
                }
            }
        }
        private Nullable<bool> _Responded;
    
        /// <summary>
        /// A plain nullable string; this setter does not check it against the entries in
        /// ResponseOptions.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SelectedResponse
        {
            get
            {
                return _SelectedResponse;
            }
            set
            {
                if (_SelectedResponse != value)
                {
                    ReportPropertyChanging("SelectedResponse");
                    _SelectedResponse = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SelectedResponse");
                }
            }
        }
        private string _SelectedResponse;
    
        /// <summary>
        /// Nullable&lt;int&gt; although the factory takes an int, so an issue built there starts
        /// with a number but may later be set to null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> Severity
        {
            get
            {
                return _Severity;
            }
            set
            {
                // Lifted comparison on Nullable<int>: 2 to 2 is no change, 2 to null or null to 2
                // is a change and raises both reports.
                if (_Severity != value)
                {
                    ReportPropertyChanging("Severity");
                    _Severity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Severity");
                }
            }
        }
        private Nullable<int> _Severity;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// XmlIgnore and SoapIgnore drop this link from XML and SOAP serialization, while
        /// DataMember keeps it for the data-contract serializer, where IsReference=true lets the
        /// back-pointer to the owning output serialize without a loop.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput")]
        public AddCommitteeMembersOutput ValidationMessages
        {
            get
            {
                // The relationship name passed here is the model namespace, a dot, and the
                // relationship name from the attribute above; the second argument is the role at
                // the far end. Both must match the model, or the RelationshipManager cannot find
                // the relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput").Value;
            }
            // Assigning through the EntityReference's Value adds or replaces the link in the
            // relationship graph; assigning null removes the current link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput").Value = value;
            }
        }
        
        /// <summary>
        /// Exposes the EntityReference itself, so callers can load or inspect the link without
        /// going through the related object; Browsable(false) hides it from designers and property
        /// grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AddCommitteeMembersOutput> ValidationMessagesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput");
            }
            set
            {
                // A null assignment is ignored and leaves the existing reference in place; a
                // non-null one is handed to InitializeRelatedReference, which lets a deserializer
                // attach the reference object it built.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput", value);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as ValidationMessages, linking this issue to a CreateOrderOutput through
        /// its own relationship; each relationship is tracked separately by the
        /// RelationshipManager.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput")]
        public CreateOrderOutput CreateOrderVI
        {
            get
            {
                // The getter returns the EntityReference's current Value, which is null when no
                // related CreateOrderOutput is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput").Value = value;
            }
        }
        
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CreateOrderOutput> CreateOrderVIReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput");
            }
            set
            {
                // Null is ignored for the same reason as in ValidationMessagesReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput", value);
                }
            }
        }
        
        /// <summary>
        /// Reference link to a CustomerCreditCardOutput; it is serialized only by the data-contract
        /// serializer, as the ignore attributes show.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput")]
        public CustomerCreditCardOutput AddCustomerCreditCardVI
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput").Value = value;
            }
        }
        
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CustomerCreditCardOutput> AddCustomerCreditCardVIReference
        {
            get
            {
                // The relationship and role strings here must stay identical to those in the
                // getter and setter of AddCustomerCreditCardVI, since all three address the same
                // relationship end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput", value);
                }
            }
        }
        
        /// <summary>
        /// Reference link to a DonationOrderSummaryOutput, built on the same RelationshipManager
        /// pattern as the other references.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput")]
        public DonationOrderSummaryOutput DonationOrderSummaryVI
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput").Value = value;
            }
        }
        
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<DonationOrderSummaryOutput> DonationOrderSummaryVIReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput");
            }
            set
            {
                // The null guard means this reference cannot be cleared by assigning null to this
                // property; clearing goes through DonationOrderSummaryVI instead.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput", value);
                }
            }
        }
        
        /// <summary>
        /// Reference link to an OBNORAUpdateCustomerRelationshipsOutput; the property name differs
        /// from the target type name, but only the relationship and role strings decide which link
        /// is used.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "OBNORAUpdateCustomerRelationshipsOutput")]
        public OBNORAUpdateCustomerRelationshipsOutput Validations
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OBNORAUpdateCustomerRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "OBNORAUpdateCustomerRelationshipsOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OBNORAUpdateCustomerRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "OBNORAUpdateCustomerRelationshipsOutput").Value = value;
            }
        }
        
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<OBNORAUpdateCustomerRelationshipsOutput> ValidationsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OBNORAUpdateCustomerRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "OBNORAUpdateCustomerRelationshipsOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<OBNORAUpdateCustomerRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateCustomerRelationshipsOutputValidationsToValidationIssue", "OBNORAUpdateCustomerRelationshipsOutput", value);
                }
            }
        }
        
        /// <summary>
        /// Reference link to an OBNORAUpdateSurveyRelationshipsOutput, addressed by its own
        /// relationship name.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "OBNORAUpdateSurveyRelationshipsOutput")]
        public OBNORAUpdateSurveyRelationshipsOutput RelationshipIssues
        {
            get
            {
                // Reads the current related object for the survey relationship; the getter does
                // not load it when it is absent.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OBNORAUpdateSurveyRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "OBNORAUpdateSurveyRelationshipsOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OBNORAUpdateSurveyRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "OBNORAUpdateSurveyRelationshipsOutput").Value = value;
            }
        }
        
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<OBNORAUpdateSurveyRelationshipsOutput> RelationshipIssuesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OBNORAUpdateSurveyRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "OBNORAUpdateSurveyRelationshipsOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<OBNORAUpdateSurveyRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OBNORAUpdateSurveyRelationshipsOutputRelationshipIssuesToValidationIssue", "OBNORAUpdateSurveyRelationshipsOutput", value);
                }
            }
        }
        
        /// <summary>
        /// Reference link to a ShoppingCartOrderDetail; unlike the other targets its type name has
        /// no Output suffix, but it is handled in the same way.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail")]
        public ShoppingCartOrderDetail ShoppingCartOrderDetailVI
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail").Value = value;
            }
        }
        
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ShoppingCartOrderDetail> ShoppingCartOrderDetailVIReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail", value);
                }
            }
        }
        
        /// <summary>
        /// Reference link to a ShoppingCartOrderSummaryOutput through its own relationship.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput")]
        public ShoppingCartOrderSummaryOutput ShoppingCartOrderSummaryVI
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }
        
        /// <summary>
        /// Returns the EntityReference for the shopping cart summary link; the setter below accepts
        /// only non-null values.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ShoppingCartOrderSummaryOutput> ShoppingCartOrderSummaryVIReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }
        
        /// <summary>
        /// The only collection-valued navigation property here. It has no XmlIgnore, so XML
        /// serialization writes it as a ResponseOptions element with one
        /// ValidationIssueResponseOption element per item, and DataMember includes it in
        /// data-contract serialization too.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssueResponseOption")]
        [XmlArray("ResponseOptions"), XmlArrayItem(ElementName="ValidationIssueResponseOption", Type=typeof(ValidationIssueResponseOption))]
        public EntityCollection<ValidationIssueResponseOption> ResponseOptions
        {
            get
            {
                // Returns the live EntityCollection held by the RelationshipManager; adding to or
                // removing from it changes the relationship directly instead of changing a copy.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssueResponseOption>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssueResponseOption");
            }
            set
            {
                // A null value is ignored; a non-null collection is passed to
                // InitializeRelatedCollection, so a deserializer can attach the collection it
                // created.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssueResponseOption>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssueResponseOption", value);
                }
            }
        }

        #endregion

    }
}

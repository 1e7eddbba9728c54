#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    #region ValidationIssue
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ValidationIssue")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class ValidationIssue : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ValidationIssue object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Key">Initial value of the Key property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Caption">Initial value of the Caption property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="FriendlyMessage">Initial value of the FriendlyMessage property.</param>
        /// <param name="SeverityDescription">Initial value of the SeverityDescription property.</param>
        /// <param name="Category">Initial value of the Category property.</param>
        /// <param name="ResponseRequired">Initial value of the ResponseRequired property.</param>
        /// <param name="Responded">Initial value of the Responded property.</param>
        /// <param name="SelectedResponse">Initial value of the SelectedResponse property.</param>
        /// <param name="Severity">Initial value of the Severity property.</param>
        public static ValidationIssue CreateValidationIssue(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Key, global::System.String Name, global::System.String Caption, global::System.String Message, global::System.String FriendlyMessage, global::System.String SeverityDescription, global::System.String Category, global::System.Boolean ResponseRequired, global::System.Boolean Responded, global::System.String SelectedResponse, global::System.Int32 Severity)
        {
            ValidationIssue validationissue = new ValidationIssue();
            validationissue.InternalKey = InternalKey;
            validationissue.NavigationKey = NavigationKey;
            validationissue.Key = Key;
            validationissue.Name = Name;
            validationissue.Caption = Caption;
            validationissue.Message = Message;
            validationissue.FriendlyMessage = FriendlyMessage;
            validationissue.SeverityDescription = SeverityDescription;
            validationissue.Category = Category;
            validationissue.ResponseRequired = ResponseRequired;
            validationissue.Responded = Responded;
            validationissue.SelectedResponse = SelectedResponse;
            validationissue.Severity = Severity;
            return validationissue;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnKeyChanging(value);
                    ReportPropertyChanging("Key");
                    _Key = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Key");
                    OnKeyChanged();
                }
            }
        }
        private global::System.String _Key;
        partial void OnKeyChanging(global::System.String value);
        partial void OnKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnNameChanging(global::System.String value);
        partial void OnNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Caption
        {
            get
            {
                return _Caption;
            }
            set
            {
                if (_Caption != value)
                {
                    OnCaptionChanging(value);
                    ReportPropertyChanging("Caption");
                    _Caption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                    OnCaptionChanged();
                }
            }
        }
        private global::System.String _Caption;
        partial void OnCaptionChanging(global::System.String value);
        partial void OnCaptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    OnMessageChanging(value);
                    ReportPropertyChanging("Message");
                    _Message = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                    OnMessageChanged();
                }
            }
        }
        private global::System.String _Message;
        partial void OnMessageChanging(global::System.String value);
        partial void OnMessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FriendlyMessage
        {
            get
            {
                return _FriendlyMessage;
            }
            set
            {
                if (_FriendlyMessage != value)
                {
                    OnFriendlyMessageChanging(value);
                    ReportPropertyChanging("FriendlyMessage");
                    _FriendlyMessage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FriendlyMessage");
                    OnFriendlyMessageChanged();
                }
            }
        }
        private global::System.String _FriendlyMessage;
        partial void OnFriendlyMessageChanging(global::System.String value);
        partial void OnFriendlyMessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SeverityDescription
        {
            get
            {
                return _SeverityDescription;
            }
            set
            {
                if (_SeverityDescription != value)
                {
                    OnSeverityDescriptionChanging(value);
                    ReportPropertyChanging("SeverityDescription");
                    _SeverityDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SeverityDescription");
                    OnSeverityDescriptionChanged();
                }
            }
        }
        private global::System.String _SeverityDescription;
        partial void OnSeverityDescriptionChanging(global::System.String value);
        partial void OnSeverityDescriptionChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Category
        {
            get
            {
                return _Category;
            }
            set
            {
                if (_Category != value)
                {
                    OnCategoryChanging(value);
                    ReportPropertyChanging("Category");
                    _Category = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                    OnCategoryChanged();
                }
            }
        }
        private global::System.String _Category;
        partial void OnCategoryChanging(global::System.String value);
        partial void OnCategoryChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ResponseRequired
        {
            get
            {
                return _ResponseRequired;
            }
            set
            {
                if (_ResponseRequired != value)
                {
                    OnResponseRequiredChanging(value);
                    ReportPropertyChanging("ResponseRequired");
                    _ResponseRequired = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResponseRequired");
                    OnResponseRequiredChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ResponseRequired;
        partial void OnResponseRequiredChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnResponseRequiredChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Responded
        {
            get
            {
                return _Responded;
            }
            set
            {
                if (_Responded != value)
                {
                    OnRespondedChanging(value);
                    ReportPropertyChanging("Responded");
                    _Responded = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Responded");
                    OnRespondedChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Responded;
        partial void OnRespondedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnRespondedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SelectedResponse
        {
            get
            {
                return _SelectedResponse;
            }
            set
            {
                if (_SelectedResponse != value)
                {
                    OnSelectedResponseChanging(value);
                    ReportPropertyChanging("SelectedResponse");
                    _SelectedResponse = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SelectedResponse");
                    OnSelectedResponseChanged();
                }
            }
        }
        private global::System.String _SelectedResponse;
        partial void OnSelectedResponseChanging(global::System.String value);
        partial void OnSelectedResponseChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Severity
        {
            get
            {
                return _Severity;
            }
            set
            {
                if (_Severity != value)
                {
                    OnSeverityChanging(value);
                    ReportPropertyChanging("Severity");
                    _Severity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Severity");
                    OnSeverityChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Severity;
        partial void OnSeverityChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSeverityChanged();

        #endregion


        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public AddCommitteeMembersOutput ValidationMessages
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<AddCommitteeMembersOutput> ValidationMessagesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddCommitteeMembersOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "AddCommitteeMembersOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CreateOrderOutput CreateOrderVI
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<CreateOrderOutput> CreateOrderVIReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CreateOrderOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "CreateOrderOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public CustomerCreditCardOutput AddCustomerCreditCardVI
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<CustomerCreditCardOutput> AddCustomerCreditCardVIReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CustomerCreditCardOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerCreditCardOutputAddCustomerCreditCardVIToValidationIssue", "CustomerCreditCardOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public DonationOrderSummaryOutput DonationOrderSummaryVI
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<DonationOrderSummaryOutput> DonationOrderSummaryVIReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputDonationOrderSummaryVIToValidationIssue", "DonationOrderSummaryOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public ShoppingCartOrderDetail ShoppingCartOrderDetailVI
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<ShoppingCartOrderDetail> ShoppingCartOrderDetailVIReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ShoppingCartOrderDetail", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public ShoppingCartOrderSummaryOutput ShoppingCartOrderSummaryVI
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<ShoppingCartOrderSummaryOutput> ShoppingCartOrderSummaryVIReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssueResponseOption")]
        [global::System.Xml.Serialization.XmlArray("ResponseOptions")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ValidationIssueResponseOption", Type=typeof(ValidationIssueResponseOption))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore]
        public global::System.Data.Objects.DataClasses.EntityCollection<ValidationIssueResponseOption> ResponseOptions
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssueResponseOption>("Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssueResponseOption");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssueResponseOption>("Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssueResponseOption", value);
                }
            }
        }

        #endregion

    }
    #endregion
    #endregion
}

#pragma warning restore 1591

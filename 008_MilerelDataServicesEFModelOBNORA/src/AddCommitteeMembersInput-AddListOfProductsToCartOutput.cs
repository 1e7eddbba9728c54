#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddCommitteeMembersInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AddCommitteeMembersInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddCommitteeMembersInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="committeeMasterCustomerId">Initial value of CommitteeMasterCustomerId.</param>
        /// <param name="committeeSubCustomerId">Initial value of CommitteeSubCustomerId.</param>
        /// <param name="addedOrModifiedBy">Initial value of AddedOrModifiedBy.</param>
        public static AddCommitteeMembersInput CreateAddCommitteeMembersInput(global::System.String internalKey, global::System.String navigationKey, global::System.String committeeMasterCustomerId, global::System.Int32 committeeSubCustomerId, global::System.String addedOrModifiedBy)
        {
            AddCommitteeMembersInput addCommitteeMembersInput = new AddCommitteeMembersInput();
            addCommitteeMembersInput.InternalKey = internalKey;
            addCommitteeMembersInput.NavigationKey = navigationKey;
            addCommitteeMembersInput.CommitteeMasterCustomerId = committeeMasterCustomerId;
            addCommitteeMembersInput.CommitteeSubCustomerId = committeeSubCustomerId;
            addCommitteeMembersInput.AddedOrModifiedBy = addedOrModifiedBy;
            return addCommitteeMembersInput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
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
        public global::System.String CommitteeMasterCustomerId
        {
            get
            {
                return _CommitteeMasterCustomerId;
            }
            set
            {
                if (_CommitteeMasterCustomerId != value)
                {
                    OnCommitteeMasterCustomerIdChanging(value);
                    ReportPropertyChanging("CommitteeMasterCustomerId");
                    _CommitteeMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomerId");
                    OnCommitteeMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _CommitteeMasterCustomerId;
        partial void OnCommitteeMasterCustomerIdChanging(global::System.String value);
        partial void OnCommitteeMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 CommitteeSubCustomerId
        {
            get
            {
                return _CommitteeSubCustomerId;
            }
            set
            {
                if (_CommitteeSubCustomerId != value)
                {
                    OnCommitteeSubCustomerIdChanging(value);
                    ReportPropertyChanging("CommitteeSubCustomerId");
                    _CommitteeSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomerId");
                    OnCommitteeSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _CommitteeSubCustomerId;
        partial void OnCommitteeSubCustomerIdChanging(global::System.Int32 value);
        partial void OnCommitteeSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion


        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("CommitteeMembers")]
        [XmlArrayItemAttribute("NewCommitteeMembers",typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.NewCommitteeMembers))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "NewCommitteeMembers")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.NewCommitteeMembers> CommitteeMembers
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.NewCommitteeMembers>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "NewCommitteeMembers");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.NewCommitteeMembers>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "NewCommitteeMembers", value);
                }
            }
        }

        #endregion
    
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddCommitteeMembersOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AddCommitteeMembersOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddCommitteeMembersOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="success">Initial value of Success.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static AddCommitteeMembersOutput CreateAddCommitteeMembersOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean success, global::System.Boolean operationResult)
        {
            AddCommitteeMembersOutput addCommitteeMembersOutput = new AddCommitteeMembersOutput();
            addCommitteeMembersOutput.InternalKey = internalKey;
            addCommitteeMembersOutput.NavigationKey = navigationKey;
            addCommitteeMembersOutput.Success = success;
            addCommitteeMembersOutput.operationResult = operationResult;
            return addCommitteeMembersOutput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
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
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                if (_Success != value)
                {
                    OnSuccessChanging(value);
                    ReportPropertyChanging("Success");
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
        [XmlArrayAttribute("ValidationMessages")]
        [XmlArrayItemAttribute("ValidationIssue",typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddCommitteeMembersOutputValidationMessagesToValidationIssue", "ValidationIssue")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue> ValidationMessages
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "ValidationIssue");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersOutputValidationMessagesToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        #endregion
    
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddListOfProductsToCartInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AddListOfProductsToCartInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddListOfProductsToCartInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="marketCode">Initial value of MarketCode.</param>
        /// <param name="workflowId">Initial value of WorkflowId.</param>
        /// <param name="segmentRuleCode">Initial value of SegmentRuleCode.</param>
        /// <param name="segmentQualifier1">Initial value of SegmentQualifier1.</param>
        /// <param name="segmentQualifier2">Initial value of SegmentQualifier2.</param>
        /// <param name="segmentName">Initial value of SegmentName.</param>
        /// <param name="masterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="subCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="preferredCurrencyCode">Initial value of PreferredCurrencyCode.</param>
        /// <param name="workflowName">Initial value of WorkflowName.</param>
        /// <param name="anonymousUserId">Initial value of AnonymousUserId.</param>
        /// <param name="addedOrModifiedBy">Initial value of AddedOrModifiedBy.</param>
        /// <param name="removedChapters">Initial value of RemovedChapters.</param>
        public static AddListOfProductsToCartInput CreateAddListOfProductsToCartInput(global::System.String internalKey, global::System.String navigationKey, global::System.String marketCode, global::System.String workflowId, global::System.String segmentRuleCode, global::System.String segmentQualifier1, global::System.String segmentQualifier2, global::System.String segmentName, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String preferredCurrencyCode, global::System.String workflowName, global::System.String anonymousUserId, global::System.String addedOrModifiedBy, global::System.String removedChapters)
        {
            AddListOfProductsToCartInput addListOfProductsToCartInput = new AddListOfProductsToCartInput();
            addListOfProductsToCartInput.InternalKey = internalKey;
            addListOfProductsToCartInput.NavigationKey = navigationKey;
            addListOfProductsToCartInput.MarketCode = marketCode;
            addListOfProductsToCartInput.WorkflowId = workflowId;
            addListOfProductsToCartInput.SegmentRuleCode = segmentRuleCode;
            addListOfProductsToCartInput.SegmentQualifier1 = segmentQualifier1;
            addListOfProductsToCartInput.SegmentQualifier2 = segmentQualifier2;
            addListOfProductsToCartInput.SegmentName = segmentName;
            addListOfProductsToCartInput.MasterCustomerId = masterCustomerId;
            addListOfProductsToCartInput.SubCustomerId = subCustomerId;
            addListOfProductsToCartInput.PreferredCurrencyCode = preferredCurrencyCode;
            addListOfProductsToCartInput.WorkflowName = workflowName;
            addListOfProductsToCartInput.AnonymousUserId = anonymousUserId;
            addListOfProductsToCartInput.AddedOrModifiedBy = addedOrModifiedBy;
            addListOfProductsToCartInput.RemovedChapters = removedChapters;
            return addListOfProductsToCartInput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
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
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    OnMarketCodeChanging(value);
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                    OnMarketCodeChanged();
                }
            }
        }
        private global::System.String _MarketCode;
        partial void OnMarketCodeChanging(global::System.String value);
        partial void OnMarketCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowId
        {
            get
            {
                return _WorkflowId;
            }
            set
            {
                if (_WorkflowId != value)
                {
                    OnWorkflowIdChanging(value);
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                    OnWorkflowIdChanged();
                }
            }
        }
        private global::System.String _WorkflowId;
        partial void OnWorkflowIdChanging(global::System.String value);
        partial void OnWorkflowIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentRuleCode
        {
            get
            {
                return _SegmentRuleCode;
            }
            set
            {
                if (_SegmentRuleCode != value)
                {
                    OnSegmentRuleCodeChanging(value);
                    ReportPropertyChanging("SegmentRuleCode");
                    _SegmentRuleCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCode");
                    OnSegmentRuleCodeChanged();
                }
            }
        }
        private global::System.String _SegmentRuleCode;
        partial void OnSegmentRuleCodeChanging(global::System.String value);
        partial void OnSegmentRuleCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                if (_SegmentQualifier1 != value)
                {
                    OnSegmentQualifier1Changing(value);
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                    OnSegmentQualifier1Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier1;
        partial void OnSegmentQualifier1Changing(global::System.String value);
        partial void OnSegmentQualifier1Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                if (_SegmentQualifier2 != value)
                {
                    OnSegmentQualifier2Changing(value);
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                    OnSegmentQualifier2Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier2;
        partial void OnSegmentQualifier2Changing(global::System.String value);
        partial void OnSegmentQualifier2Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentName
        {
            get
            {
                return _SegmentName;
            }
            set
            {
                if (_SegmentName != value)
                {
                    OnSegmentNameChanging(value);
                    ReportPropertyChanging("SegmentName");
                    _SegmentName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentName");
                    OnSegmentNameChanged();
                }
            }
        }
        private global::System.String _SegmentName;
        partial void OnSegmentNameChanging(global::System.String value);
        partial void OnSegmentNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String PreferredCurrencyCode
        {
            get
            {
                return _PreferredCurrencyCode;
            }
            set
            {
                if (_PreferredCurrencyCode != value)
                {
                    OnPreferredCurrencyCodeChanging(value);
                    ReportPropertyChanging("PreferredCurrencyCode");
                    _PreferredCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrencyCode");
                    OnPreferredCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _PreferredCurrencyCode;
        partial void OnPreferredCurrencyCodeChanging(global::System.String value);
        partial void OnPreferredCurrencyCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    OnWorkflowNameChanging(value);
                    ReportPropertyChanging("WorkflowName");
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                    OnWorkflowNameChanged();
                }
            }
        }
        private global::System.String _WorkflowName;
        partial void OnWorkflowNameChanging(global::System.String value);
        partial void OnWorkflowNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                if (_AnonymousUserId != value)
                {
                    OnAnonymousUserIdChanging(value);
                    ReportPropertyChanging("AnonymousUserId");
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                    OnAnonymousUserIdChanged();
                }
            }
        }
        private global::System.String _AnonymousUserId;
        partial void OnAnonymousUserIdChanging(global::System.String value);
        partial void OnAnonymousUserIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RemovedChapters
        {
            get
            {
                return _RemovedChapters;
            }
            set
            {
                if (_RemovedChapters != value)
                {
                    OnRemovedChaptersChanging(value);
                    ReportPropertyChanging("RemovedChapters");
                    _RemovedChapters = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RemovedChapters");
                    OnRemovedChaptersChanged();
                }
            }
        }
        private global::System.String _RemovedChapters;
        partial void OnRemovedChaptersChanging(global::System.String value);
        partial void OnRemovedChaptersChanged();

        #endregion


        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("ProductList")]
        [XmlArrayItemAttribute("CartItemProduct",typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProduct))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddListOfProductsToCartInputProductListToCartItemProduct", "CartItemProduct")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProduct> ProductList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "CartItemProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "CartItemProduct", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("ProductCartItemQuestionnaire")]
        [XmlArrayItemAttribute("CartItemQuestionnaire",typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "CartItemQuestionnaire")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire> ProductCartItemQuestionnaire
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "CartItemQuestionnaire");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemQuestionnaire>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "CartItemQuestionnaire", value);
                }
            }
        }

        #endregion
    
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddListOfProductsToCartOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AddListOfProductsToCartOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddListOfProductsToCartOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="result">Initial value of Result.</param>
        /// <param name="message">Initial value of Message.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static AddListOfProductsToCartOutput CreateAddListOfProductsToCartOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean result, global::System.String message, global::System.Boolean operationResult)
        {
            AddListOfProductsToCartOutput addListOfProductsToCartOutput = new AddListOfProductsToCartOutput();
            addListOfProductsToCartOutput.InternalKey = internalKey;
            addListOfProductsToCartOutput.NavigationKey = navigationKey;
            addListOfProductsToCartOutput.Result = result;
            addListOfProductsToCartOutput.Message = message;
            addListOfProductsToCartOutput.operationResult = operationResult;
            return addListOfProductsToCartOutput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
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
        public global::System.Nullable<global::System.Boolean> Result
        {
            get
            {
                return _Result;
            }
            set
            {
                if (_Result != value)
                {
                    OnResultChanging(value);
                    ReportPropertyChanging("Result");
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                    OnResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Result;
        partial void OnResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnResultChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _Message = StructuralObject.SetValidValue(value, true);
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
        [XmlArrayAttribute("WebShoppingCartItems")]
        [XmlArrayItemAttribute("AddWebShoppingCartItemOutput",typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddWebShoppingCartItemOutput))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput", "AddWebShoppingCartItemOutput")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddWebShoppingCartItemOutput> WebShoppingCartItems
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddWebShoppingCartItemOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput", "AddWebShoppingCartItemOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AddWebShoppingCartItemOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput", "AddWebShoppingCartItemOutput", value);
                }
            }
        }

        #endregion
    
    }

    #endregion

    
}

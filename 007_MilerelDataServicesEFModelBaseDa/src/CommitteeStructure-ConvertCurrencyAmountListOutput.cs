namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    #region CommitteeStructure
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CommitteeStructure")]
    public partial class CommitteeStructure : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CommitteeStructure object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="positionCode">Initial value of the PositionCode property.</param>
        /// <param name="noOfMembers">Initial value of the NoOfMembers property.</param>
        /// <param name="votingStatus">Initial value of the VotingStatus property.</param>
        /// <param name="termCode">Initial value of the TermCode property.</param>
        /// <param name="positionSubCode">Initial value of the PositionSubCode property.</param>
        /// <param name="committeeMasterCustomerId">Initial value of the CommitteeMasterCustomerId property.</param>
        /// <param name="committeeSubCustomerId">Initial value of the CommitteeSubCustomerId property.</param>
        /// <param name="beginDate">Initial value of the BeginDate property.</param>
        /// <param name="endDate">Initial value of the EndDate property.</param>
        public static CommitteeStructure CreateCommitteeStructure(global::System.String internalKey, global::System.String navigationKey, global::System.String positionCode, global::System.Int32 noOfMembers, global::System.String votingStatus, global::System.Int32 termCode, global::System.String positionSubCode, global::System.String committeeMasterCustomerId, global::System.Int32 committeeSubCustomerId, global::System.DateTime beginDate, global::System.DateTime endDate)
        {
            CommitteeStructure commitieeStructure = new CommitteeStructure();
            commitieeStructure.InternalKey = internalKey;
            commitieeStructure.NavigationKey = navigationKey;
            commitieeStructure.PositionCode = positionCode;
            commitieeStructure.NoOfMembers = noOfMembers;
            commitieeStructure.VotingStatus = votingStatus;
            commitieeStructure.TermCode = termCode;
            commitieeStructure.PositionSubCode = positionSubCode;
            commitieeStructure.CommitteeMasterCustomerId = committeeMasterCustomerId;
            commitieeStructure.CommitteeSubCustomerId = committeeSubCustomerId;
            commitieeStructure.BeginDate = beginDate;
            commitieeStructure.EndDate = endDate;
            return commitieeStructure;
        }
        #endregion
        #region Primitive Properties that serve as Entity Keys
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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

        #endregion

    
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String PositionCode
        {
            get
            {
                return _PositionCode;
            }
            set
            {
                if (_PositionCode != value)
                {
                    OnPositionCodeChanging(value);
                    ReportPropertyChanging("PositionCode");
                    _PositionCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCode");
                    OnPositionCodeChanged();
                }
            }
        }
        private global::System.String _PositionCode;
        partial void OnPositionCodeChanging(global::System.String value);
        partial void OnPositionCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Int32? NoOfMembers
        {
            get
            {
                return _NoOfMembers;
            }
            set
            {
                if (_NoOfMembers != value)
                {
                    OnNoOfMembersChanging(value);
                    ReportPropertyChanging("NoOfMembers");
                    _NoOfMembers = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoOfMembers");
                    OnNoOfMembersChanged();
                }
            }
        }
        private global::System.Int32? _NoOfMembers;
        partial void OnNoOfMembersChanging(global::System.Int32? value);
        partial void OnNoOfMembersChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String VotingStatus
        {
            get
            {
                return _VotingStatus;
            }
            set
            {
                if (_VotingStatus != value)
                {
                    OnVotingStatusChanging(value);
                    ReportPropertyChanging("VotingStatus");
                    _VotingStatus = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatus");
                    OnVotingStatusChanged();
                }
            }
        }
        private global::System.String _VotingStatus;
        partial void OnVotingStatusChanging(global::System.String value);
        partial void OnVotingStatusChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Int32? TermCode
        {
            get
            {
                return _TermCode;
            }
            set
            {
                if (_TermCode != value)
                {
                    OnTermCodeChanging(value);
                    ReportPropertyChanging("TermCode");
                    _TermCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TermCode");
                    OnTermCodeChanged();
                }
            }
        }
        private global::System.Int32? _TermCode;
        partial void OnTermCodeChanging(global::System.Int32? value);
        partial void OnTermCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String PositionSubCode
        {
            get
            {
                return _PositionSubCode;
            }
            set
            {
                if (_PositionSubCode != value)
                {
                    OnPositionSubCodeChanging(value);
                    ReportPropertyChanging("PositionSubCode");
                    _PositionSubCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionSubCode");
                    OnPositionSubCodeChanged();
                }
            }
        }
        private global::System.String _PositionSubCode;
        partial void OnPositionSubCodeChanging(global::System.String value);
        partial void OnPositionSubCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    _CommitteeMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Int32? CommitteeSubCustomerId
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
                    _CommitteeSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomerId");
                    OnCommitteeSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32? _CommitteeSubCustomerId;
        partial void OnCommitteeSubCustomerIdChanging(global::System.Int32? value);
        partial void OnCommitteeSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.DateTime? BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        private global::System.DateTime? _BeginDate;
        partial void OnBeginDateChanging(global::System.DateTime? value);
        partial void OnBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.DateTime? EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private global::System.DateTime? _EndDate;
        partial void OnEndDateChanging(global::System.DateTime? value);
        partial void OnEndDateChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput")]
        public GetCommitteeDefaultsOutput StructureList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetCommitteeDefaultsOutput> StructureListReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetCommitteeDefaultsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "GetCommitteeDefaultsOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #region ConvertCurrencyAmountInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ConvertCurrencyAmountInput")]
    public partial class ConvertCurrencyAmountInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ConvertCurrencyAmountInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="amountValue">Initial value of the AmountValue property.</param>
        /// <param name="baseCurrencyCode">Initial value of the BaseCurrencyCode property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        public static ConvertCurrencyAmountInput CreateConvertCurrencyAmountInput(global::System.String internalKey, global::System.String navigationKey, global::System.Decimal amountValue, global::System.String baseCurrencyCode, global::System.String currencyCode)
        {
            ConvertCurrencyAmountInput convertCurrencyAmountInput = new ConvertCurrencyAmountInput();
            convertCurrencyAmountInput.InternalKey = internalKey;
            convertCurrencyAmountInput.NavigationKey = navigationKey;
            convertCurrencyAmountInput.AmountValue = amountValue;
            convertCurrencyAmountInput.BaseCurrencyCode = baseCurrencyCode;
            convertCurrencyAmountInput.CurrencyCode = currencyCode;
            return convertCurrencyAmountInput;
        }
        #endregion
        #region Primitive Properties that serve as Entity Keys
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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

        #endregion

    
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Decimal? AmountValue
        {
            get
            {
                return _AmountValue;
            }
            set
            {
                if (_AmountValue != value)
                {
                    OnAmountValueChanging(value);
                    ReportPropertyChanging("AmountValue");
                    _AmountValue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AmountValue");
                    OnAmountValueChanged();
                }
            }
        }
        private global::System.Decimal? _AmountValue;
        partial void OnAmountValueChanging(global::System.Decimal? value);
        partial void OnAmountValueChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String BaseCurrencyCode
        {
            get
            {
                return _BaseCurrencyCode;
            }
            set
            {
                if (_BaseCurrencyCode != value)
                {
                    OnBaseCurrencyCodeChanging(value);
                    ReportPropertyChanging("BaseCurrencyCode");
                    _BaseCurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BaseCurrencyCode");
                    OnBaseCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _BaseCurrencyCode;
        partial void OnBaseCurrencyCodeChanging(global::System.String value);
        partial void OnBaseCurrencyCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput")]
        public ConvertCurrencyAmountListInput AmountList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<ConvertCurrencyAmountListInput> AmountListReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ConvertCurrencyAmountListInput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountListInput", value);
                }
            }
        }

        #endregion

    }
    #endregion
    #region ConvertCurrencyAmountListInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ConvertCurrencyAmountListInput")]
    public partial class ConvertCurrencyAmountListInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ConvertCurrencyAmountListInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        public static ConvertCurrencyAmountListInput CreateConvertCurrencyAmountListInput(global::System.String internalKey, global::System.String navigationKey)
        {
            ConvertCurrencyAmountListInput convertCurrencyAmountListInput = new ConvertCurrencyAmountListInput();
            convertCurrencyAmountListInput.InternalKey = internalKey;
            convertCurrencyAmountListInput.NavigationKey = navigationKey;
            return convertCurrencyAmountListInput;
        }
        #endregion
        #region Primitive Properties that serve as Entity Keys
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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

        #endregion

    
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountInput")]
        [global::System.Xml.Serialization.XmlArrayAttribute("AmountList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("ConvertCurrencyAmountInput", typeof(ConvertCurrencyAmountInput))]
        public global::System.Data.Objects.DataClasses.EntityCollection<ConvertCurrencyAmountInput> AmountList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ConvertCurrencyAmountInput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountInput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ConvertCurrencyAmountInput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListInputAmountListToConvertCurrencyAmountInput", "ConvertCurrencyAmountInput", value);
                }
            }
        }

        #endregion

    }

    #endregion
    #region ConvertCurrencyAmountListOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ConvertCurrencyAmountListOutput")]
    public partial class ConvertCurrencyAmountListOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ConvertCurrencyAmountListOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ConvertCurrencyAmountListOutput CreateConvertCurrencyAmountListOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean operationResult)
        {
            ConvertCurrencyAmountListOutput convertCurrencyAmountListOutput = new ConvertCurrencyAmountListOutput();
            convertCurrencyAmountListOutput.InternalKey = internalKey;
            convertCurrencyAmountListOutput.NavigationKey = navigationKey;
            convertCurrencyAmountListOutput.operationResult = operationResult;
            return convertCurrencyAmountListOutput;
        }
        #endregion
        #region Primitive Properties that serve as Entity Keys
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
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

        #endregion

    
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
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
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Boolean? operationResult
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
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Boolean? _operationResult;
        partial void OnoperationResultChanging(global::System.Boolean? value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountOutput")]
        [global::System.Xml.Serialization.XmlArrayAttribute("AmountList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("ConvertCurrencyAmountOutput", typeof(ConvertCurrencyAmountOutput))]
        public global::System.Data.Objects.DataClasses.EntityCollection<ConvertCurrencyAmountOutput> AmountList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ConvertCurrencyAmountOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ConvertCurrencyAmountOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ConvertCurrencyAmountListOutputAmountListToConvertCurrencyAmountOutput", "ConvertCurrencyAmountOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #endregion
}

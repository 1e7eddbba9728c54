using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCacheStatusOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetCacheStatusOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCacheStatusOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RefreshNeeded">Initial value of the RefreshNeeded property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCacheStatusOutput CreateGetCacheStatusOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean RefreshNeeded, global::System.Boolean Success, global::System.String ErrorMessage, global::System.Boolean operationResult)
        {
            GetCacheStatusOutput getCacheStatusOutput = new GetCacheStatusOutput();
            getCacheStatusOutput.InternalKey = InternalKey;
            getCacheStatusOutput.NavigationKey = NavigationKey;
            getCacheStatusOutput.RefreshNeeded = RefreshNeeded;
            getCacheStatusOutput.Success = Success;
            getCacheStatusOutput.ErrorMessage = ErrorMessage;
            getCacheStatusOutput.operationResult = operationResult;
            return getCacheStatusOutput;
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RefreshNeeded
        {
            get
            {
                return _RefreshNeeded;
            }
            set
            {
                if (_RefreshNeeded != value)
                {
                    ReportPropertyChanging("RefreshNeeded");
                    _RefreshNeeded = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RefreshNeeded");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RefreshNeeded;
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
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                if (_ErrorMessage != value)
                {
                    ReportPropertyChanging("ErrorMessage");
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        private global::System.String _ErrorMessage;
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
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCommitteeDefaultsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetCommitteeDefaultsInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCommitteeDefaultsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CommitteeMasterCustomerId">Initial value of the CommitteeMasterCustomerId property.</param>
        /// <param name="CommitteeSubCustomerId">Initial value of the CommitteeSubCustomerId property.</param>
        /// <param name="MemberMasterCustomerId">Initial value of the MemberMasterCustomerId property.</param>
        /// <param name="MemberSubCustomerId">Initial value of the MemberSubCustomerId property.</param>
        public static GetCommitteeDefaultsInput CreateGetCommitteeDefaultsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CommitteeMasterCustomerId, global::System.Int32 CommitteeSubCustomerId, global::System.String MemberMasterCustomerId, global::System.Int32 MemberSubCustomerId)
        {
            GetCommitteeDefaultsInput getCommitteeDefaultsInput = new GetCommitteeDefaultsInput();
            getCommitteeDefaultsInput.InternalKey = InternalKey;
            getCommitteeDefaultsInput.NavigationKey = NavigationKey;
            getCommitteeDefaultsInput.CommitteeMasterCustomerId = CommitteeMasterCustomerId;
            getCommitteeDefaultsInput.CommitteeSubCustomerId = CommitteeSubCustomerId;
            getCommitteeDefaultsInput.MemberMasterCustomerId = MemberMasterCustomerId;
            getCommitteeDefaultsInput.MemberSubCustomerId = MemberSubCustomerId;
            return getCommitteeDefaultsInput;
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("CommitteeMasterCustomerId");
                    _CommitteeMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomerId");
                }
            }
        }
        private global::System.String _CommitteeMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> CommitteeSubCustomerId
        {
            get
            {
                return _CommitteeSubCustomerId;
            }
            set
            {
                if (_CommitteeSubCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeSubCustomerId");
                    _CommitteeSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _CommitteeSubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MemberMasterCustomerId
        {
            get
            {
                return _MemberMasterCustomerId;
            }
            set
            {
                if (_MemberMasterCustomerId != value)
                {
                    ReportPropertyChanging("MemberMasterCustomerId");
                    _MemberMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberMasterCustomerId");
                }
            }
        }
        private global::System.String _MemberMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MemberSubCustomerId
        {
            get
            {
                return _MemberSubCustomerId;
            }
            set
            {
                if (_MemberSubCustomerId != value)
                {
                    ReportPropertyChanging("MemberSubCustomerId");
                    _MemberSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MemberSubCustomerId;
        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCommitteeDefaultsOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetCommitteeDefaultsOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCommitteeDefaultsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RepresentingMasterCustomerId">Initial value of the RepresentingMasterCustomerId property.</param>
        /// <param name="RepresentingSubCustomerId">Initial value of the RepresentingSubCustomerId property.</param>
        /// <param name="RepresentsLabelName">Initial value of the RepresentsLabelName property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCommitteeDefaultsOutput CreateGetCommitteeDefaultsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String RepresentingMasterCustomerId, global::System.Int32 RepresentingSubCustomerId, global::System.String RepresentsLabelName, global::System.Boolean operationResult)
        {
            GetCommitteeDefaultsOutput getCommitteeDefaultsOutput = new GetCommitteeDefaultsOutput();
            getCommitteeDefaultsOutput.InternalKey = InternalKey;
            getCommitteeDefaultsOutput.NavigationKey = NavigationKey;
            getCommitteeDefaultsOutput.RepresentingMasterCustomerId = RepresentingMasterCustomerId;
            getCommitteeDefaultsOutput.RepresentingSubCustomerId = RepresentingSubCustomerId;
            getCommitteeDefaultsOutput.RepresentsLabelName = RepresentsLabelName;
            getCommitteeDefaultsOutput.operationResult = operationResult;
            return getCommitteeDefaultsOutput;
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RepresentingMasterCustomerId
        {
            get
            {
                return _RepresentingMasterCustomerId;
            }
            set
            {
                if (_RepresentingMasterCustomerId != value)
                {
                    ReportPropertyChanging("RepresentingMasterCustomerId");
                    _RepresentingMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentingMasterCustomerId");
                }
            }
        }
        private global::System.String _RepresentingMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RepresentingSubCustomerId
        {
            get
            {
                return _RepresentingSubCustomerId;
            }
            set
            {
                if (_RepresentingSubCustomerId != value)
                {
                    ReportPropertyChanging("RepresentingSubCustomerId");
                    _RepresentingSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RepresentingSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _RepresentingSubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RepresentsLabelName
        {
            get
            {
                return _RepresentsLabelName;
            }
            set
            {
                if (_RepresentsLabelName != value)
                {
                    ReportPropertyChanging("RepresentsLabelName");
                    _RepresentsLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentsLabelName");
                }
            }
        }
        private global::System.String _RepresentsLabelName;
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
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("StructureList")]
        [XmlArrayItem(ElementName="CommitteeStructure", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeStructure))]
        [DataMemberAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "CommitteeStructure")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeStructure> StructureList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeStructure>("Milerel.DataServices.EF.Model.Base.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "CommitteeStructure");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CommitteeStructure>("Milerel.DataServices.EF.Model.Base.DataModel.GetCommitteeDefaultsOutputStructureListToCommitteeStructure", "CommitteeStructure", value);
                }
            }
        }
        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCurrencyCodeOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetCurrencyCodeOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCurrencyCodeOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static GetCurrencyCodeOutput CreateGetCurrencyCodeOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CurrencyCode, global::System.String Description)
        {
            GetCurrencyCodeOutput getCurrencyCodeOutput = new GetCurrencyCodeOutput();
            getCurrencyCodeOutput.InternalKey = InternalKey;
            getCurrencyCodeOutput.NavigationKey = NavigationKey;
            getCurrencyCodeOutput.CurrencyCode = CurrencyCode;
            getCurrencyCodeOutput.Description = Description;
            return getCurrencyCodeOutput;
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        #endregion
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [DataMemberAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutput CurrencyCodes
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutput> CurrencyCodesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodesOutput", value);
                }
            }
        }
        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCurrencyCodesInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetCurrencyCodesInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCurrencyCodesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GetCurrencyCodesInput CreateGetCurrencyCodesInput(global::System.String InternalKey, global::System.String NavigationKey)
        {
            GetCurrencyCodesInput getCurrencyCodesInput = new GetCurrencyCodesInput();
            getCurrencyCodesInput.InternalKey = InternalKey;
            getCurrencyCodesInput.NavigationKey = NavigationKey;
            return getCurrencyCodesInput;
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCurrencyCodesOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetCurrencyCodesOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCurrencyCodesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCurrencyCodesOutput CreateGetCurrencyCodesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            GetCurrencyCodesOutput getCurrencyCodesOutput = new GetCurrencyCodesOutput();
            getCurrencyCodesOutput.InternalKey = InternalKey;
            getCurrencyCodesOutput.NavigationKey = NavigationKey;
            getCurrencyCodesOutput.operationResult = operationResult;
            return getCurrencyCodesOutput;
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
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
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodeOutput")]
        [XmlArrayItem(ElementName="GetCurrencyCodeOutput", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodeOutput))]
        [XmlArray("CurrencyCodes")]
        [SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodeOutput> CurrencyCodes
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodeOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodeOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodeOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCurrencyCodesOutputCurrencyCodesToGetCurrencyCodeOutput", "GetCurrencyCodeOutput", value);
                }
            }
        }
        #endregion

    }
    #endregion
    
    
}

using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
[assembly: EdmSchemaAttribute()]
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="State")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class State : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new State object.
        /// </summary>
        /// <param name="CountryCodeString">Initial value of CountryCodeString.</param>
        /// <param name="StateCode">Initial value of StateCode.</param>
        /// <param name="ActiveFlag">Initial value of ActiveFlag.</param>
        /// <param name="StateDescription">Initial value of StateDescription.</param>
        public static State CreateState(global::System.String CountryCodeString, global::System.String StateCode, global::System.Boolean ActiveFlag, global::System.String StateDescription)
        {
            State state = new State();
            state.CountryCodeString = CountryCodeString;
            state.StateCode = StateCode;
            state.ActiveFlag = ActiveFlag;
            state.StateDescription = StateDescription;
            return state;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCodeString
        {
            get
            {
                return _CountryCodeString;
            }
            set
            {
                if (_CountryCodeString != value)
                {
                    OnCountryCodeStringChanging(value);
                    ReportPropertyChanging("CountryCodeString");
                    _CountryCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CountryCodeString");
                    OnCountryCodeStringChanged();
                }
            }
        }
        private global::System.String _CountryCodeString;
        #region ItemInfo_CountryCodeString
        partial void OnCountryCodeStringChanging(global::System.String value);
        partial void OnCountryCodeStringChanged();

        #endregion

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StateCode
        {
            get
            {
                return _StateCode;
            }
            set
            {
                if (_StateCode != value)
                {
                    OnStateCodeChanging(value);
                    ReportPropertyChanging("StateCode");
                    _StateCode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("StateCode");
                    OnStateCodeChanged();
                }
            }
        }
        private global::System.String _StateCode;
        #region ItemInfo_StateCode
        partial void OnStateCodeChanging(global::System.String value);
        partial void OnStateCodeChanged();

        #endregion
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                if (_ActiveFlag != value)
                {
                    OnActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    OnActiveFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
        #region ItemInfo_ActiveFlag
        partial void OnActiveFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnActiveFlagChanged();

        #endregion
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StateDescription
        {
            get
            {
                return _StateDescription;
            }
            set
            {
                if (_StateDescription != value)
                {
                    OnStateDescriptionChanging(value);
                    ReportPropertyChanging("StateDescription");
                    _StateDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StateDescription");
                    OnStateDescriptionChanged();
                }
            }
        }
        private global::System.String _StateDescription;
        #region ItemInfo_StateDescription
        partial void OnStateDescriptionChanging(global::System.String value);
        partial void OnStateDescriptionChanged();
        #endregion
    }

    #endregion
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="StoredProcedureOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class StoredProcedureOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new StoredProcedureOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="Data">Initial value of Data.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static StoredProcedureOutput CreateStoredProcedureOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Data, global::System.Boolean operationResult)
        {
            StoredProcedureOutput storedProcedureOutput = new StoredProcedureOutput();
            storedProcedureOutput.InternalKey = InternalKey;
            storedProcedureOutput.NavigationKey = NavigationKey;
            storedProcedureOutput.Data = Data;
            storedProcedureOutput.operationResult = operationResult;
            return storedProcedureOutput;
        }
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
        #region ItemInfo_InternalKey
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        #endregion
    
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
        #region ItemInfo_NavigationKey
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Data
        {
            get
            {
                return _Data;
            }
            set
            {
                if (_Data != value)
                {
                    OnDataChanging(value);
                    ReportPropertyChanging("Data");
                    _Data = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Data");
                    OnDataChanged();
                }
            }
        }
        private global::System.String _Data;
        #region ItemInfo_Data
        partial void OnDataChanging(global::System.String value);
        partial void OnDataChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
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
        private Nullable<global::System.Boolean> _operationResult;
        #region ItemInfo_operationResult
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    }
    
    #endregion
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="StoredProcedureParameter")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class StoredProcedureParameter : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new StoredProcedureParameter object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="Name">Initial value of Name.</param>
        /// <param name="Value">Initial value of Value.</param>
        /// <param name="Direction">Initial value of Direction.</param>
        public static StoredProcedureParameter CreateStoredProcedureParameter(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Name, global::System.String Value, global::System.Int32 Direction)
        {
            StoredProcedureParameter storedProcedureParameter = new StoredProcedureParameter();
            storedProcedureParameter.InternalKey = InternalKey;
            storedProcedureParameter.NavigationKey = NavigationKey;
            storedProcedureParameter.Name = Name;
            storedProcedureParameter.Value = Value;
            storedProcedureParameter.Direction = Direction;
            return storedProcedureParameter;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        #region ItemInfo_InternalKey
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        #region ItemInfo_NavigationKey
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
        private global::System.String _Name;
        #region ItemInfo_Name
        partial void OnNameChanging(global::System.String value);
        partial void OnNameChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Value
        {
            get
            {
                return _Value;
            }
            set
            {
                if (_Value != value)
                {
                    OnValueChanging(value);
                    ReportPropertyChanging("Value");
                    _Value = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                    OnValueChanged();
                }
            }
        }
        private global::System.String _Value;
        #region ItemInfo_Value
        partial void OnValueChanging(global::System.String value);
        partial void OnValueChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 Direction
        {
            get
            {
                return _Direction;
            }
            set
            {
                if (_Direction != value)
                {
                    OnDirectionChanging(value);
                    ReportPropertyChanging("Direction");
                    _Direction = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Direction");
                    OnDirectionChanged();
                }
            }
        }
        private global::System.Int32 _Direction;
        #region ItemInfo_Direction
        partial void OnDirectionChanging(global::System.Int32 value);
        partial void OnDirectionChanged();
        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest")]
        public StoredProcedureRequest SPParameterList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<StoredProcedureRequest>("Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<StoredProcedureRequest>("Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [Browsable(false)]
        public EntityReference<StoredProcedureRequest> SPParameterListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<StoredProcedureRequest>("Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<StoredProcedureRequest>("Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="StoredProcedureRequest")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class StoredProcedureRequest : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new StoredProcedureRequest object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="StoredProcedureName">Initial value of StoredProcedureName.</param>
        /// <param name="IsUserDefinedFunction">Initial value of IsUserDefinedFunction.</param>
        /// <param name="IsUDFScalar">Initial value of IsUDFScalar.</param>
        public static StoredProcedureRequest CreateStoredProcedureRequest(global::System.String InternalKey, global::System.String NavigationKey, global::System.String StoredProcedureName, global::System.Boolean IsUserDefinedFunction, global::System.Boolean IsUDFScalar)
        {
            StoredProcedureRequest storedProcedureRequest = new StoredProcedureRequest();
            storedProcedureRequest.InternalKey = InternalKey;
            storedProcedureRequest.NavigationKey = NavigationKey;
            storedProcedureRequest.StoredProcedureName = StoredProcedureName;
            storedProcedureRequest.IsUserDefinedFunction = IsUserDefinedFunction;
            storedProcedureRequest.IsUDFScalar = IsUDFScalar;
            return storedProcedureRequest;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        #region ItemInfo_InternalKey
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        #region ItemInfo_NavigationKey
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StoredProcedureName
        {
            get
            {
                return _StoredProcedureName;
            }
            set
            {
                if (_StoredProcedureName != value)
                {
                    OnStoredProcedureNameChanging(value);
                    ReportPropertyChanging("StoredProcedureName");
                    _StoredProcedureName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StoredProcedureName");
                    OnStoredProcedureNameChanged();
                }
            }
        }
        private global::System.String _StoredProcedureName;
        #region ItemInfo_StoredProcedureName
        partial void OnStoredProcedureNameChanging(global::System.String value);
        partial void OnStoredProcedureNameChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean IsUserDefinedFunction
        {
            get
            {
                return _IsUserDefinedFunction;
            }
            set
            {
                if (_IsUserDefinedFunction != value)
                {
                    OnIsUserDefinedFunctionChanging(value);
                    ReportPropertyChanging("IsUserDefinedFunction");
                    _IsUserDefinedFunction = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUserDefinedFunction");
                    OnIsUserDefinedFunctionChanged();
                }
            }
        }
        private global::System.Boolean _IsUserDefinedFunction;
        #region ItemInfo_IsUserDefinedFunction
        partial void OnIsUserDefinedFunctionChanging(global::System.Boolean value);
        partial void OnIsUserDefinedFunctionChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsUDFScalar
        {
            get
            {
                return _IsUDFScalar;
            }
            set
            {
                if (_IsUDFScalar != value)
                {
                    OnIsUDFScalarChanging(value);
                    ReportPropertyChanging("IsUDFScalar");
                    _IsUDFScalar = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUDFScalar");
                    OnIsUDFScalarChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUDFScalar;
        #region ItemInfo_IsUDFScalar
        partial void OnIsUDFScalarChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsUDFScalarChanged();
        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SPParameterList")]
        [XmlArrayItem(ElementName="StoredProcedureParameter", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter))]
        [SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureParameter")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter> SPParameterList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter>("Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureParameter");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureParameter>("Milerel.DataServices.EF.Model.Base.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureParameter", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SubgroupRoster")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class SubgroupRoster : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new SubgroupRoster object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="TotalItems">Initial value of TotalItems.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static SubgroupRoster CreateSubgroupRoster(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 TotalItems, global::System.Boolean operationResult)
        {
            SubgroupRoster subgroupRoster = new SubgroupRoster();
            subgroupRoster.InternalKey = InternalKey;
            subgroupRoster.NavigationKey = NavigationKey;
            subgroupRoster.TotalItems = TotalItems;
            subgroupRoster.operationResult = operationResult;
            return subgroupRoster;
        }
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
        #region ItemInfo_InternalKey
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        #endregion
    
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
        #region ItemInfo_NavigationKey
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> TotalItems
        {
            get
            {
                return _TotalItems;
            }
            set
            {
                if (_TotalItems != value)
                {
                    OnTotalItemsChanging(value);
                    ReportPropertyChanging("TotalItems");
                    _TotalItems = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalItems");
                    OnTotalItemsChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _TotalItems;
        #region ItemInfo_TotalItems
        partial void OnTotalItemsChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnTotalItemsChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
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
        private Nullable<global::System.Boolean> _operationResult;
        #region ItemInfo_operationResult
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Items")]
        [XmlArrayItem(ElementName="SubgroupRosterItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItem))]
        [SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRosterItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItem> Items
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItem>("Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRosterItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItem>("Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRosterItem", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SubgroupRosterInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class SubgroupRosterInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new SubgroupRosterInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of SegmentOwnerMasterCustomerId.</param>
        /// <param name="SegmentOwnerSubCustomerId">Initial value of SegmentOwnerSubCustomerId.</param>
        /// <param name="FirstName">Initial value of FirstName.</param>
        /// <param name="LastName">Initial value of LastName.</param>
        /// <param name="City">Initial value of City.</param>
        /// <param name="Email">Initial value of Email.</param>
        /// <param name="StateCode">Initial value of StateCode.</param>
        /// <param name="CountryCode">Initial value of CountryCode.</param>
        /// <param name="PageNumber">Initial value of PageNumber.</param>
        /// <param name="PageSize">Initial value of PageSize.</param>
        /// <param name="Membership">Initial value of Membership.</param>
        public static SubgroupRosterInput CreateSubgroupRosterInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SegmentOwnerMasterCustomerId, global::System.Int32 SegmentOwnerSubCustomerId, global::System.String FirstName, global::System.String LastName, global::System.String City, global::System.String Email, global::System.String StateCode, global::System.String CountryCode, global::System.Int32 PageNumber, global::System.Int32 PageSize, global::System.String Membership)
        {
            SubgroupRosterInput subgroupRosterInput = new SubgroupRosterInput();
            subgroupRosterInput.InternalKey = InternalKey;
            subgroupRosterInput.NavigationKey = NavigationKey;
            subgroupRosterInput.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            subgroupRosterInput.SegmentOwnerSubCustomerId = SegmentOwnerSubCustomerId;
            subgroupRosterInput.FirstName = FirstName;
            subgroupRosterInput.LastName = LastName;
            subgroupRosterInput.City = City;
            subgroupRosterInput.Email = Email;
            subgroupRosterInput.StateCode = StateCode;
            subgroupRosterInput.CountryCode = CountryCode;
            subgroupRosterInput.PageNumber = PageNumber;
            subgroupRosterInput.PageSize = PageSize;
            subgroupRosterInput.Membership = Membership;
            return subgroupRosterInput;
        }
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
        #region ItemInfo_InternalKey
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        #region ItemInfo_NavigationKey
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentOwnerMasterCustomerId
        {
            get
            {
                return _SegmentOwnerMasterCustomerId;
            }
            set
            {
                if (_SegmentOwnerMasterCustomerId != value)
                {
                    OnSegmentOwnerMasterCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    _SegmentOwnerMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                    OnSegmentOwnerMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _SegmentOwnerMasterCustomerId;
        #region ItemInfo_SegmentOwnerMasterCustomerId
        partial void OnSegmentOwnerMasterCustomerIdChanging(global::System.String value);
        partial void OnSegmentOwnerMasterCustomerIdChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SegmentOwnerSubCustomerId
        {
            get
            {
                return _SegmentOwnerSubCustomerId;
            }
            set
            {
                if (_SegmentOwnerSubCustomerId != value)
                {
                    OnSegmentOwnerSubCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerSubCustomerId");
                    _SegmentOwnerSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SegmentOwnerSubCustomerId");
                    OnSegmentOwnerSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SegmentOwnerSubCustomerId;
        #region ItemInfo_SegmentOwnerSubCustomerId
        partial void OnSegmentOwnerSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSegmentOwnerSubCustomerIdChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        #region ItemInfo_FirstName
        partial void OnFirstNameChanging(global::System.String value);
        partial void OnFirstNameChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        #region ItemInfo_LastName
        partial void OnLastNameChanging(global::System.String value);
        partial void OnLastNameChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OnCityChanged();
                }
            }
        }
        private global::System.String _City;
        #region ItemInfo_City
        partial void OnCityChanging(global::System.String value);
        partial void OnCityChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    OnEmailChanging(value);
                    ReportPropertyChanging("Email");
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                    OnEmailChanged();
                }
            }
        }
        private global::System.String _Email;
        #region ItemInfo_Email
        partial void OnEmailChanging(global::System.String value);
        partial void OnEmailChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StateCode
        {
            get
            {
                return _StateCode;
            }
            set
            {
                if (_StateCode != value)
                {
                    OnStateCodeChanging(value);
                    ReportPropertyChanging("StateCode");
                    _StateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StateCode");
                    OnStateCodeChanged();
                }
            }
        }
        private global::System.String _StateCode;
        #region ItemInfo_StateCode
        partial void OnStateCodeChanging(global::System.String value);
        partial void OnStateCodeChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        #region ItemInfo_CountryCode
        partial void OnCountryCodeChanging(global::System.String value);
        partial void OnCountryCodeChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                if (_PageNumber != value)
                {
                    OnPageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    _PageNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnPageNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _PageNumber;
        #region ItemInfo_PageNumber
        partial void OnPageNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPageNumberChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
        #region ItemInfo_PageSize
        partial void OnPageSizeChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPageSizeChanged();
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Membership
        {
            get
            {
                return _Membership;
            }
            set
            {
                if (_Membership != value)
                {
                    OnMembershipChanging(value);
                    ReportPropertyChanging("Membership");
                    _Membership = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                    OnMembershipChanged();
                }
            }
        }
        private global::System.String _Membership;
        #region ItemInfo_Membership
        partial void OnMembershipChanging(global::System.String value);
        partial void OnMembershipChanged();
        #endregion
    }
    
    #endregion
}

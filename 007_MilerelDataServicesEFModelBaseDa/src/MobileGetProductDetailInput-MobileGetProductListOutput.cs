using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Data.Common;
using System.Data.Metadata.Edm;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetProductDetailInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetProductDetailInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetProductDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="QualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        public static MobileGetProductDetailInput CreateMobileGetProductDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructures)
        {
            MobileGetProductDetailInput mobileGetProductDetailInput = new MobileGetProductDetailInput();
            mobileGetProductDetailInput.InternalKey = InternalKey;
            mobileGetProductDetailInput.NavigationKey = NavigationKey;
            mobileGetProductDetailInput.ProductID = ProductID;
            mobileGetProductDetailInput.MasterCustomerId = MasterCustomerId;
            mobileGetProductDetailInput.SubCustomerId = SubCustomerId;
            mobileGetProductDetailInput.QualifiedRateStructures = QualifiedRateStructures;
            return mobileGetProductDetailInput;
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
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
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
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                if (_QualifiedRateStructures != value)
                {
                    OnQualifiedRateStructuresChanging(value);
                    ReportPropertyChanging("QualifiedRateStructures");
                    _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                    OnQualifiedRateStructuresChanged();
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        partial void OnQualifiedRateStructuresChanging(global::System.String value);
        partial void OnQualifiedRateStructuresChanged();

        #endregion
    
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetProductDetailOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetProductDetailOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetProductDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetProductDetailOutput CreateMobileGetProductDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 NoDataFound, global::System.Boolean operationResult)
        {
            MobileGetProductDetailOutput mobileGetProductDetailOutput = new MobileGetProductDetailOutput();
            mobileGetProductDetailOutput.InternalKey = InternalKey;
            mobileGetProductDetailOutput.NavigationKey = NavigationKey;
            mobileGetProductDetailOutput.NoDataFound = NoDataFound;
            mobileGetProductDetailOutput.operationResult = operationResult;
            return mobileGetProductDetailOutput;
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
        public Nullable<global::System.Int32> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                if (_NoDataFound != value)
                {
                    OnNoDataFoundChanging(value);
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                    OnNoDataFoundChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _NoDataFound;
        partial void OnNoDataFoundChanging(Nullable<global::System.Int32> value);
        partial void OnNoDataFoundChanged();
    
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
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
    
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="MobileProducts", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts))]
        [XmlArray("Product")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProductDetailOutputProductToMobileProducts", "MobileProducts")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts> Product
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileProducts");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileProducts", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetProductListInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetProductListInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetProductListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="IsStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="QualifiedRateStructure">Initial value of the QualifiedRateStructure property.</param>
        public static MobileGetProductListInput CreateMobileGetProductListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsMember, global::System.Boolean IsStaffMember, global::System.Int32 ItemsPerPage, global::System.String OrgID, global::System.String OrgUnitID, global::System.String ProductClassCode, global::System.Int32 StartIndex, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructure)
        {
            MobileGetProductListInput mobileGetProductListInput = new MobileGetProductListInput();
            mobileGetProductListInput.InternalKey = InternalKey;
            mobileGetProductListInput.NavigationKey = NavigationKey;
            mobileGetProductListInput.IsMember = IsMember;
            mobileGetProductListInput.IsStaffMember = IsStaffMember;
            mobileGetProductListInput.ItemsPerPage = ItemsPerPage;
            mobileGetProductListInput.OrgID = OrgID;
            mobileGetProductListInput.OrgUnitID = OrgUnitID;
            mobileGetProductListInput.ProductClassCode = ProductClassCode;
            mobileGetProductListInput.StartIndex = StartIndex;
            mobileGetProductListInput.MasterCustomerId = MasterCustomerId;
            mobileGetProductListInput.SubCustomerId = SubCustomerId;
            mobileGetProductListInput.QualifiedRateStructure = QualifiedRateStructure;
            return mobileGetProductListInput;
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
        public Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                if (_IsMember != value)
                {
                    OnIsMemberChanging(value);
                    ReportPropertyChanging("IsMember");
                    _IsMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                    OnIsMemberChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMember;
        partial void OnIsMemberChanging(Nullable<global::System.Boolean> value);
        partial void OnIsMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsStaffMember
        {
            get
            {
                return _IsStaffMember;
            }
            set
            {
                if (_IsStaffMember != value)
                {
                    OnIsStaffMemberChanging(value);
                    ReportPropertyChanging("IsStaffMember");
                    _IsStaffMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                    OnIsStaffMemberChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsStaffMember;
        partial void OnIsStaffMemberChanging(Nullable<global::System.Boolean> value);
        partial void OnIsStaffMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                if (_ItemsPerPage != value)
                {
                    OnItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    OnItemsPerPageChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
        partial void OnItemsPerPageChanging(Nullable<global::System.Int32> value);
        partial void OnItemsPerPageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                if (_OrgID != value)
                {
                    OnOrgIDChanging(value);
                    ReportPropertyChanging("OrgID");
                    _OrgID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                    OnOrgIDChanged();
                }
            }
        }
        private global::System.String _OrgID;
        partial void OnOrgIDChanging(global::System.String value);
        partial void OnOrgIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitID
        {
            get
            {
                return _OrgUnitID;
            }
            set
            {
                if (_OrgUnitID != value)
                {
                    OnOrgUnitIDChanging(value);
                    ReportPropertyChanging("OrgUnitID");
                    _OrgUnitID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                    OnOrgUnitIDChanged();
                }
            }
        }
        private global::System.String _OrgUnitID;
        partial void OnOrgUnitIDChanging(global::System.String value);
        partial void OnOrgUnitIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    OnProductClassCodeChanging(value);
                    ReportPropertyChanging("ProductClassCode");
                    _ProductClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                    OnProductClassCodeChanged();
                }
            }
        }
        private global::System.String _ProductClassCode;
        partial void OnProductClassCodeChanging(global::System.String value);
        partial void OnProductClassCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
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
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QualifiedRateStructure
        {
            get
            {
                return _QualifiedRateStructure;
            }
            set
            {
                if (_QualifiedRateStructure != value)
                {
                    OnQualifiedRateStructureChanging(value);
                    ReportPropertyChanging("QualifiedRateStructure");
                    _QualifiedRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructure");
                    OnQualifiedRateStructureChanged();
                }
            }
        }
        private global::System.String _QualifiedRateStructure;
        partial void OnQualifiedRateStructureChanging(global::System.String value);
        partial void OnQualifiedRateStructureChanged();

        #endregion
    
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetProductListOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetProductListOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetProductListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetProductListOutput CreateMobileGetProductListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 PageSize, global::System.Int32 StartIndex, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            MobileGetProductListOutput mobileGetProductListOutput = new MobileGetProductListOutput();
            mobileGetProductListOutput.InternalKey = InternalKey;
            mobileGetProductListOutput.NavigationKey = NavigationKey;
            mobileGetProductListOutput.PageSize = PageSize;
            mobileGetProductListOutput.StartIndex = StartIndex;
            mobileGetProductListOutput.TotalResults = TotalResults;
            mobileGetProductListOutput.operationResult = operationResult;
            return mobileGetProductListOutput;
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
        partial void OnPageSizeChanging(Nullable<global::System.Int32> value);
        partial void OnPageSizeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                if (_TotalResults != value)
                {
                    OnTotalResultsChanging(value);
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                    OnTotalResultsChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalResults;
        partial void OnTotalResultsChanging(Nullable<global::System.Int32> value);
        partial void OnTotalResultsChanged();
    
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
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
    
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ProductList")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProductListOutputProductListToMobileProducts", "MobileProducts")]
        [XmlArrayItem(ElementName="MobileProducts", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts))]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts> ProductList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileProducts");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProducts>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileProducts", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileProductClassList")]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [XmlArray("PrdClassList")]
        [XmlArrayItem(ElementName="MobileProductClassList", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProductClassList))]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProductClassList> PrdClassList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProductClassList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileProductClassList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProductClassList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileProductClassList", value);
                }
            }
        }

        #endregion

    }

    
    #endregion

        
}

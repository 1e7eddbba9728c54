using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetProductDetailInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetProductDetailInput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetProductDetailInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productID">Initial value of the ProductID property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="qualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        public static MobileGetProductDetailInput CreateMobileGetProductDetailInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 productID, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String qualifiedRateStructures) {
            MobileGetProductDetailInput mobileGetProductDetailInput = new MobileGetProductDetailInput();
            mobileGetProductDetailInput.InternalKey = internalKey;
            mobileGetProductDetailInput.NavigationKey = navigationKey;
            mobileGetProductDetailInput.ProductID = productID;
            mobileGetProductDetailInput.MasterCustomerId = masterCustomerId;
            mobileGetProductDetailInput.SubCustomerId = subCustomerId;
            mobileGetProductDetailInput.QualifiedRateStructures = qualifiedRateStructures;
            return mobileGetProductDetailInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> ProductID {
            get {
                return _ProductID;
            }
            set {
                if (_ProductID != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                if (_SubCustomerId != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String QualifiedRateStructures {
            get {
                return _QualifiedRateStructures;
            }
            set {
                if (_QualifiedRateStructures != value) {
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
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetProductDetailOutput")]
    public partial class MobileGetProductDetailOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetProductDetailOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="noDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetProductDetailOutput CreateMobileGetProductDetailOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 noDataFound, global::System.Boolean operationResult) {
            MobileGetProductDetailOutput mobileGetProductDetailOutput = new MobileGetProductDetailOutput();
            mobileGetProductDetailOutput.InternalKey = internalKey;
            mobileGetProductDetailOutput.NavigationKey = navigationKey;
            mobileGetProductDetailOutput.NoDataFound = noDataFound;
            mobileGetProductDetailOutput.operationResult = operationResult;
            return mobileGetProductDetailOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> NoDataFound {
            get {
                return _NoDataFound;
            }
            set {
                if (_NoDataFound != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                if (_operationResult != value) {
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
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProductDetailOutputProductToMobileProducts", "MobileProducts")]
        [SoapIgnore()]
        [XmlArray("Product"),XmlArrayItem(ElementName = "MobileProducts", Type = typeof(MobileProducts))]
        public EntityCollection<MobileProducts> Product {
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileProducts");
            }
            set {
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileProducts", value);
                }
            }
        }

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetProductListInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetProductListInput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetProductListInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="isMember">Initial value of the IsMember property.</param>
        /// <param name="isStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="itemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="orgID">Initial value of the OrgID property.</param>
        /// <param name="orgUnitID">Initial value of the OrgUnitID property.</param>
        /// <param name="productClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="startIndex">Initial value of the StartIndex property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="qualifiedRateStructure">Initial value of the QualifiedRateStructure property.</param>
        public static MobileGetProductListInput CreateMobileGetProductListInput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean isMember, global::System.Boolean isStaffMember, global::System.Int32 itemsPerPage, global::System.String orgID, global::System.String orgUnitID, global::System.String productClassCode, global::System.Int32 startIndex, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String qualifiedRateStructure) {
            MobileGetProductListInput mobileGetProductListInput = new MobileGetProductListInput();
            mobileGetProductListInput.InternalKey = internalKey;
            mobileGetProductListInput.NavigationKey = navigationKey;
            mobileGetProductListInput.IsMember = isMember;
            mobileGetProductListInput.IsStaffMember = isStaffMember;
            mobileGetProductListInput.ItemsPerPage = itemsPerPage;
            mobileGetProductListInput.OrgID = orgID;
            mobileGetProductListInput.OrgUnitID = orgUnitID;
            mobileGetProductListInput.ProductClassCode = productClassCode;
            mobileGetProductListInput.StartIndex = startIndex;
            mobileGetProductListInput.MasterCustomerId = masterCustomerId;
            mobileGetProductListInput.SubCustomerId = subCustomerId;
            mobileGetProductListInput.QualifiedRateStructure = qualifiedRateStructure;
            return mobileGetProductListInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsMember {
            get {
                return _IsMember;
            }
            set {
                if (_IsMember != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsStaffMember {
            get {
                return _IsStaffMember;
            }
            set {
                if (_IsStaffMember != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ItemsPerPage {
            get {
                return _ItemsPerPage;
            }
            set {
                if (_ItemsPerPage != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgID {
            get {
                return _OrgID;
            }
            set {
                if (_OrgID != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgUnitID {
            get {
                return _OrgUnitID;
            }
            set {
                if (_OrgUnitID != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductClassCode {
            get {
                return _ProductClassCode;
            }
            set {
                if (_ProductClassCode != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> StartIndex {
            get {
                return _StartIndex;
            }
            set {
                if (_StartIndex != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                if (_SubCustomerId != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String QualifiedRateStructure {
            get {
                return _QualifiedRateStructure;
            }
            set {
                if (_QualifiedRateStructure != value) {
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetProductListOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileGetProductListOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetProductListOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="pageSize">Initial value of the PageSize property.</param>
        /// <param name="startIndex">Initial value of the StartIndex property.</param>
        /// <param name="totalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetProductListOutput CreateMobileGetProductListOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 pageSize, global::System.Int32 startIndex, global::System.Int32 totalResults, global::System.Boolean operationResult) {
            MobileGetProductListOutput mobileGetProductListOutput = new MobileGetProductListOutput();
            mobileGetProductListOutput.InternalKey = internalKey;
            mobileGetProductListOutput.NavigationKey = navigationKey;
            mobileGetProductListOutput.PageSize = pageSize;
            mobileGetProductListOutput.StartIndex = startIndex;
            mobileGetProductListOutput.TotalResults = totalResults;
            mobileGetProductListOutput.operationResult = operationResult;
            return mobileGetProductListOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> PageSize {
            get {
                return _PageSize;
            }
            set {
                if (_PageSize != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> StartIndex {
            get {
                return _StartIndex;
            }
            set {
                if (_StartIndex != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> TotalResults {
            get {
                return _TotalResults;
            }
            set {
                if (_TotalResults != value) {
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                if (_operationResult != value) {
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
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProductListOutputProductListToMobileProducts", "MobileProducts")]
        [SoapIgnore()]
        [XmlArray("ProductList"),XmlArrayItem(ElementName = "MobileProducts", Type = typeof(MobileProducts))]
        public EntityCollection<MobileProducts> ProductList {
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileProducts");
            }
            set {
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileProducts", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileProductClassList")]
        [SoapIgnore()]
        [XmlArray("PrdClassList"),XmlArrayItem(ElementName = "MobileProductClassList", Type = typeof(MobileProductClassList))]
        public EntityCollection<MobileProductClassList> PrdClassList {
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProductClassList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileProductClassList");
            }
            set {
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProductClassList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileProductClassList", value);
                }
            }
        }

        #endregion
    
    }
}

#pragma warning restore 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductRelatedFile")]
    public class ProductRelatedFile : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new ProductRelatedFile object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FileType">Initial value of the FileType property.</param>
        /// <param name="DisplayName">Initial value of the DisplayName property.</param>
        /// <param name="FileURL">Initial value of the FileURL property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        public static ProductRelatedFile CreateProductRelatedFile(string InternalKey, string NavigationKey, string FileType, string DisplayName, string FileURL, string Description, long ProductID) {
            ProductRelatedFile productRelatedFile = new ProductRelatedFile();
            productRelatedFile.InternalKey = InternalKey;
            productRelatedFile.NavigationKey = NavigationKey;
            productRelatedFile.FileType = FileType;
            productRelatedFile.DisplayName = DisplayName;
            productRelatedFile.FileURL = FileURL;
            productRelatedFile.Description = Description;
            productRelatedFile.ProductID = ProductID;
            return productRelatedFile;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string FileType {
            get {
                return _FileType;
            }
            set {
                if (_FileType != value) {
                    ReportPropertyChanging("FileType");
                    _FileType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileType");
                }
            }
        }
        private string _FileType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string DisplayName {
            get {
                return _DisplayName;
            }
            set {
                if (_DisplayName != value) {
                    ReportPropertyChanging("DisplayName");
                    _DisplayName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayName");
                }
            }
        }
        private string _DisplayName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string FileURL {
            get {
                return _FileURL;
            }
            set {
                if (_FileURL != value) {
                    ReportPropertyChanging("FileURL");
                    _FileURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileURL");
                }
            }
        }
        private string _FileURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Description {
            get {
                return _Description;
            }
            set {
                if (_Description != value) {
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private string _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<long> ProductID {
            get {
                return _ProductID;
            }
            set {
                if (_ProductID != value) {
                    ReportPropertyChanging("ProductID");
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private global::System.Nullable<long> _ProductID;

        public ProductRelatedFile()
        {
        }


        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMeetingDetailOutput RelatedFiles {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput").Value;
            }
            set {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMeetingDetailOutput> RelatedFilesReference {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput");
            }
            set {
                if ((value != null)) {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetProductRelatedFilesOutput ProductRelatedFiles {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput").Value;
            }
            set {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetProductRelatedFilesOutput> ProductRelatedFilesReference {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput");
            }
            set {
                if ((value != null)) {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductRelatedLink")]
    public class ProductRelatedLink : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new ProductRelatedLink object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="DisplayLabel">Initial value of the DisplayLabel property.</param>
        /// <param name="URL">Initial value of the URL property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="PlacementCode">Initial value of the PlacementCode property.</param>
        /// <param name="Caption">Initial value of the Caption property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="WebEnabledFlag">Initial value of the WebEnabledFlag property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        public static ProductRelatedLink CreateProductRelatedLink(string InternalKey, string NavigationKey, long ProductID, string DisplayLabel, string URL, string Description, string PlacementCode, string Caption, string ActiveFlag, string WebEnabledFlag, int SortOrder) {
            ProductRelatedLink productRelatedLink = new ProductRelatedLink();
            productRelatedLink.InternalKey = InternalKey;
            productRelatedLink.NavigationKey = NavigationKey;
            productRelatedLink.ProductID = ProductID;
            productRelatedLink.DisplayLabel = DisplayLabel;
            productRelatedLink.URL = URL;
            productRelatedLink.Description = Description;
            productRelatedLink.PlacementCode = PlacementCode;
            productRelatedLink.Caption = Caption;
            productRelatedLink.ActiveFlag = ActiveFlag;
            productRelatedLink.WebEnabledFlag = WebEnabledFlag;
            productRelatedLink.SortOrder = SortOrder;
            return productRelatedLink;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<long> ProductID {
            get {
                return _ProductID;
            }
            set {
                if (_ProductID != value) {
                    ReportPropertyChanging("ProductID");
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private global::System.Nullable<long> _ProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string DisplayLabel {
            get {
                return _DisplayLabel;
            }
            set {
                if (_DisplayLabel != value) {
                    ReportPropertyChanging("DisplayLabel");
                    _DisplayLabel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayLabel");
                }
            }
        }
        private string _DisplayLabel;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string URL {
            get {
                return _URL;
            }
            set {
                if (_URL != value) {
                    ReportPropertyChanging("URL");
                    _URL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("URL");
                }
            }
        }
        private string _URL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Description {
            get {
                return _Description;
            }
            set {
                if (_Description != value) {
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private string _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string PlacementCode {
            get {
                return _PlacementCode;
            }
            set {
                if (_PlacementCode != value) {
                    ReportPropertyChanging("PlacementCode");
                    _PlacementCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PlacementCode");
                }
            }
        }
        private string _PlacementCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Caption {
            get {
                return _Caption;
            }
            set {
                if (_Caption != value) {
                    ReportPropertyChanging("Caption");
                    _Caption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                }
            }
        }
        private string _Caption;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ActiveFlag {
            get {
                return _ActiveFlag;
            }
            set {
                if (_ActiveFlag != value) {
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private string _ActiveFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string WebEnabledFlag {
            get {
                return _WebEnabledFlag;
            }
            set {
                if (_WebEnabledFlag != value) {
                    ReportPropertyChanging("WebEnabledFlag");
                    _WebEnabledFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebEnabledFlag");
                }
            }
        }
        private string _WebEnabledFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<int> SortOrder {
            get {
                return _SortOrder;
            }
            set {
                if (_SortOrder != value) {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
        private global::System.Nullable<int> _SortOrder;

        public ProductRelatedLink()
        {
        }

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMeetingDetailOutput RelatedLinks {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput").Value;
            }
            set {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMeetingDetailOutput> RelatedLinksReference {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput");
            }
            set {
                if ((value != null)) {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetProductRelatedLinksOutput ProductRelatedLinks {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput").Value;
            }
            set {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetProductRelatedLinksOutput> ProductRelatedLinksReference {
            get {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput");
            }
            set {
                if ((value != null)) {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput", value);
                }
            }
        }
        #endregion
    }
    #endregion
}

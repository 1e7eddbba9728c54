using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductRelatedFile")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class ProductRelatedFile : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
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
        public static ProductRelatedFile CreateProductRelatedFile(String InternalKey, String NavigationKey, String FileType, String DisplayName, String FileURL, String Description, global::System.Int64 ProductID)
        {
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

        #endregion

        #region Scalar Properties
        
        private String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
        public String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        private String _FileType;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String FileType
        {
            get
            {
                return this._FileType;
            }
            set
            {
                if (this._FileType != value)
                {
                    this.ReportPropertyChanging("FileType");
                    this._FileType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FileType");
                }
            }
        }
    
        private String _DisplayName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String DisplayName
        {
            get
            {
                return this._DisplayName;
            }
            set
            {
                if (this._DisplayName != value)
                {
                    this.ReportPropertyChanging("DisplayName");
                    this._DisplayName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DisplayName");
                }
            }
        }
    
        private String _FileURL;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String FileURL
        {
            get
            {
                return this._FileURL;
            }
            set
            {
                if (this._FileURL != value)
                {
                    this.ReportPropertyChanging("FileURL");
                    this._FileURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FileURL");
                }
            }
        }
    
        private String _Description;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String Description
        {
            get
            {
                return this._Description;
            }
            set
            {
                if (this._Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    this._Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
    
        private Nullable<global::System.Int64> _ProductID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return this._ProductID;
            }
            set
            {
                if (this._ProductID != value)
                {
                    this.ReportPropertyChanging("ProductID");
                    this._ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductID");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput")]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public GetMeetingDetailOutput RelatedFiles
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMeetingDetailOutput> RelatedFilesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "GetMeetingDetailOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput")]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public GetProductRelatedFilesOutput ProductRelatedFiles
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetProductRelatedFilesOutput> ProductRelatedFilesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetProductRelatedFilesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "GetProductRelatedFilesOutput", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductRelatedLink")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class ProductRelatedLink : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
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
        public static ProductRelatedLink CreateProductRelatedLink(String InternalKey, String NavigationKey, global::System.Int64 ProductID, String DisplayLabel, String URL, String Description, String PlacementCode, String Caption, String ActiveFlag, String WebEnabledFlag, global::System.Int32 SortOrder)
        {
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

        #endregion

        #region Scalar Properties
        
        private String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
        public String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        private Nullable<global::System.Int64> _ProductID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return this._ProductID;
            }
            set
            {
                if (this._ProductID != value)
                {
                    this.ReportPropertyChanging("ProductID");
                    this._ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductID");
                }
            }
        }
    
        private String _DisplayLabel;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String DisplayLabel
        {
            get
            {
                return this._DisplayLabel;
            }
            set
            {
                if (this._DisplayLabel != value)
                {
                    this.ReportPropertyChanging("DisplayLabel");
                    this._DisplayLabel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DisplayLabel");
                }
            }
        }
    
        private String _URL;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String URL
        {
            get
            {
                return this._URL;
            }
            set
            {
                if (this._URL != value)
                {
                    this.ReportPropertyChanging("URL");
                    this._URL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("URL");
                }
            }
        }
    
        private String _Description;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String Description
        {
            get
            {
                return this._Description;
            }
            set
            {
                if (this._Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    this._Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
    
        private String _PlacementCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String PlacementCode
        {
            get
            {
                return this._PlacementCode;
            }
            set
            {
                if (this._PlacementCode != value)
                {
                    this.ReportPropertyChanging("PlacementCode");
                    this._PlacementCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PlacementCode");
                }
            }
        }
    
        private String _Caption;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String Caption
        {
            get
            {
                return this._Caption;
            }
            set
            {
                if (this._Caption != value)
                {
                    this.ReportPropertyChanging("Caption");
                    this._Caption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Caption");
                }
            }
        }
    
        private String _ActiveFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String ActiveFlag
        {
            get
            {
                return this._ActiveFlag;
            }
            set
            {
                if (this._ActiveFlag != value)
                {
                    this.ReportPropertyChanging("ActiveFlag");
                    this._ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ActiveFlag");
                }
            }
        }
    
        private String _WebEnabledFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public String WebEnabledFlag
        {
            get
            {
                return this._WebEnabledFlag;
            }
            set
            {
                if (this._WebEnabledFlag != value)
                {
                    this.ReportPropertyChanging("WebEnabledFlag");
                    this._WebEnabledFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("WebEnabledFlag");
                }
            }
        }
    
        private Nullable<global::System.Int32> _SortOrder;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return this._SortOrder;
            }
            set
            {
                if (this._SortOrder != value)
                {
                    this.ReportPropertyChanging("SortOrder");
                    this._SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SortOrder");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput")]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public GetMeetingDetailOutput RelatedLinks
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMeetingDetailOutput> RelatedLinksReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "GetMeetingDetailOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput")]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public GetProductRelatedLinksOutput ProductRelatedLinks
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetProductRelatedLinksOutput> ProductRelatedLinksReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetProductRelatedLinksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "GetProductRelatedLinksOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardsProgramNavigationItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AwardsProgramNavigationItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardsProgramNavigationItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        /// <param name="ProgramTypeCode">Initial value of the ProgramTypeCode property.</param>
        /// <param name="ProgramCategoryCode">Initial value of the ProgramCategoryCode property.</param>
        /// <param name="ProgramCategorySubcode">Initial value of the ProgramCategorySubcode property.</param>
        /// <param name="ItemsCount">Initial value of the ItemsCount property.</param>
        /// <param name="AwardName">Initial value of the AwardName property.</param>
        public static AwardsProgramNavigationItem CreateAwardsProgramNavigationItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 AwardId, global::System.String ProgramTypeCode, global::System.String ProgramCategoryCode, global::System.String ProgramCategorySubcode, global::System.Int32 ItemsCount, global::System.String AwardName)
        {
            AwardsProgramNavigationItem awardsProgramNavigationItem = new AwardsProgramNavigationItem();
            awardsProgramNavigationItem.InternalKey = InternalKey;
            awardsProgramNavigationItem.NavigationKey = NavigationKey;
            awardsProgramNavigationItem.AwardId = AwardId;
            awardsProgramNavigationItem.ProgramTypeCode = ProgramTypeCode;
            awardsProgramNavigationItem.ProgramCategoryCode = ProgramCategoryCode;
            awardsProgramNavigationItem.ProgramCategorySubcode = ProgramCategorySubcode;
            awardsProgramNavigationItem.ItemsCount = ItemsCount;
            awardsProgramNavigationItem.AwardName = AwardName;
            return awardsProgramNavigationItem;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                if (_AwardId != value)
                {
                    OnAwardIdChanging(value);
                    ReportPropertyChanging("AwardId");
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                    OnAwardIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _AwardId;
        partial void OnAwardIdChanging(Nullable<global::System.Int64> value);
        partial void OnAwardIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProgramTypeCode
        {
            get
            {
                return _ProgramTypeCode;
            }
            set
            {
                if (_ProgramTypeCode != value)
                {
                    OnProgramTypeCodeChanging(value);
                    ReportPropertyChanging("ProgramTypeCode");
                    _ProgramTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTypeCode");
                    OnProgramTypeCodeChanged();
                }
            }
        }
        private global::System.String _ProgramTypeCode;
        partial void OnProgramTypeCodeChanging(global::System.String value);
        partial void OnProgramTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProgramCategoryCode
        {
            get
            {
                return _ProgramCategoryCode;
            }
            set
            {
                if (_ProgramCategoryCode != value)
                {
                    OnProgramCategoryCodeChanging(value);
                    ReportPropertyChanging("ProgramCategoryCode");
                    _ProgramCategoryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategoryCode");
                    OnProgramCategoryCodeChanged();
                }
            }
        }
        private global::System.String _ProgramCategoryCode;
        partial void OnProgramCategoryCodeChanging(global::System.String value);
        partial void OnProgramCategoryCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProgramCategorySubcode
        {
            get
            {
                return _ProgramCategorySubcode;
            }
            set
            {
                if (_ProgramCategorySubcode != value)
                {
                    OnProgramCategorySubcodeChanging(value);
                    ReportPropertyChanging("ProgramCategorySubcode");
                    _ProgramCategorySubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategorySubcode");
                    OnProgramCategorySubcodeChanged();
                }
            }
        }
        private global::System.String _ProgramCategorySubcode;
        partial void OnProgramCategorySubcodeChanging(global::System.String value);
        partial void OnProgramCategorySubcodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ItemsCount
        {
            get
            {
                return _ItemsCount;
            }
            set
            {
                if (_ItemsCount != value)
                {
                    OnItemsCountChanging(value);
                    ReportPropertyChanging("ItemsCount");
                    _ItemsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsCount");
                    OnItemsCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsCount;
        partial void OnItemsCountChanging(Nullable<global::System.Int32> value);
        partial void OnItemsCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AwardName
        {
            get
            {
                return _AwardName;
            }
            set
            {
                if (_AwardName != value)
                {
                    OnAwardNameChanging(value);
                    ReportPropertyChanging("AwardName");
                    _AwardName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardName");
                    OnAwardNameChanged();
                }
            }
        }
        private global::System.String _AwardName;
        partial void OnAwardNameChanging(global::System.String value);
        partial void OnAwardNameChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetAwardsProgramNavigationBarOutputNavigationItemsToAwardsProgramNavigatio" +
            "nItem", "GetAwardsProgramNavigationBarOutput")]
        public GetAwardsProgramNavigationBarOutput NavigationItems
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetAwardsProgramNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramNavigationBarOutput" +
                        "NavigationItemsToAwardsProgramNavigationItem", "GetAwardsProgramNavigationBarOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetAwardsProgramNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramNavigationBarOutput" +
                        "NavigationItemsToAwardsProgramNavigationItem", "GetAwardsProgramNavigationBarOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetAwardsProgramNavigationBarOutput> NavigationItemsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetAwardsProgramNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramNavigationBarOutput" +
                        "NavigationItemsToAwardsProgramNavigationItem", "GetAwardsProgramNavigationBarOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetAwardsProgramNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramNavigationBarOutput" +
                            "NavigationItemsToAwardsProgramNavigationItem", "GetAwardsProgramNavigationBarOutput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardsProgramRelatedFileItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AwardsProgramRelatedFileItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardsProgramRelatedFileItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FileName">Initial value of the FileName property.</param>
        /// <param name="DisplayName">Initial value of the DisplayName property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="FileType">Initial value of the FileType property.</param>
        public static AwardsProgramRelatedFileItem CreateAwardsProgramRelatedFileItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FileName, global::System.String DisplayName, global::System.Int32 SortOrder, global::System.String Description, global::System.String FileType)
        {
            AwardsProgramRelatedFileItem awardsProgramRelatedFileItem = new AwardsProgramRelatedFileItem();
            awardsProgramRelatedFileItem.InternalKey = InternalKey;
            awardsProgramRelatedFileItem.NavigationKey = NavigationKey;
            awardsProgramRelatedFileItem.FileName = FileName;
            awardsProgramRelatedFileItem.DisplayName = DisplayName;
            awardsProgramRelatedFileItem.SortOrder = SortOrder;
            awardsProgramRelatedFileItem.Description = Description;
            awardsProgramRelatedFileItem.FileType = FileType;
            return awardsProgramRelatedFileItem;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FileName
        {
            get
            {
                return _FileName;
            }
            set
            {
                if (_FileName != value)
                {
                    OnFileNameChanging(value);
                    ReportPropertyChanging("FileName");
                    _FileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileName");
                    OnFileNameChanged();
                }
            }
        }
        private global::System.String _FileName;
        partial void OnFileNameChanging(global::System.String value);
        partial void OnFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DisplayName
        {
            get
            {
                return _DisplayName;
            }
            set
            {
                if (_DisplayName != value)
                {
                    OnDisplayNameChanging(value);
                    ReportPropertyChanging("DisplayName");
                    _DisplayName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayName");
                    OnDisplayNameChanged();
                }
            }
        }
        private global::System.String _DisplayName;
        partial void OnDisplayNameChanging(global::System.String value);
        partial void OnDisplayNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SortOrder;
        partial void OnSortOrderChanging(Nullable<global::System.Int32> value);
        partial void OnSortOrderChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FileType
        {
            get
            {
                return _FileType;
            }
            set
            {
                if (_FileType != value)
                {
                    OnFileTypeChanging(value);
                    ReportPropertyChanging("FileType");
                    _FileType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileType");
                    OnFileTypeChanged();
                }
            }
        }
        private global::System.String _FileType;
        partial void OnFileTypeChanging(global::System.String value);
        partial void OnFileTypeChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for RelatedFiles in the schema.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemRelatedFilesToAwardsProgramRelatedFileItem", "AwardsProgramListingItem")]
        public AwardsProgramListingItem RelatedFiles
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedFilesTo" +
                        "AwardsProgramRelatedFileItem", "AwardsProgramListingItem").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedFilesTo" +
                        "AwardsProgramRelatedFileItem", "AwardsProgramListingItem").Value = value;
            }
        }

        /// <summary>
        /// Gets or sets a reference to the collection 
        /// of items from the AwardsProgramListingItems that this AwardsProgramRelatedFileItem is related to.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AwardsProgramListingItem> RelatedFilesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedFilesTo" +
                        "AwardsProgramRelatedFileItem", "AwardsProgramListingItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedFilesTo" +
                            "AwardsProgramRelatedFileItem", "AwardsProgramListingItem", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardsProgramRelatedLinkItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AwardsProgramRelatedLinkItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardsProgramRelatedLinkItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Url">Initial value of the Url property.</param>
        /// <param name="DisplayName">Initial value of the DisplayName property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static AwardsProgramRelatedLinkItem CreateAwardsProgramRelatedLinkItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Url, global::System.String DisplayName, global::System.Int32 SortOrder, global::System.String Description)
        {
            AwardsProgramRelatedLinkItem awardsProgramRelatedLinkItem = new AwardsProgramRelatedLinkItem();
            awardsProgramRelatedLinkItem.InternalKey = InternalKey;
            awardsProgramRelatedLinkItem.NavigationKey = NavigationKey;
            awardsProgramRelatedLinkItem.Url = Url;
            awardsProgramRelatedLinkItem.DisplayName = DisplayName;
            awardsProgramRelatedLinkItem.SortOrder = SortOrder;
            awardsProgramRelatedLinkItem.Description = Description;
            return awardsProgramRelatedLinkItem;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Url
        {
            get
            {
                return _Url;
            }
            set
            {
                if (_Url != value)
                {
                    OnUrlChanging(value);
                    ReportPropertyChanging("Url");
                    _Url = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Url");
                    OnUrlChanged();
                }
            }
        }
        private global::System.String _Url;
        partial void OnUrlChanging(global::System.String value);
        partial void OnUrlChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DisplayName
        {
            get
            {
                return _DisplayName;
            }
            set
            {
                if (_DisplayName != value)
                {
                    OnDisplayNameChanging(value);
                    ReportPropertyChanging("DisplayName");
                    _DisplayName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayName");
                    OnDisplayNameChanged();
                }
            }
        }
        private global::System.String _DisplayName;
        partial void OnDisplayNameChanging(global::System.String value);
        partial void OnDisplayNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SortOrder;
        partial void OnSortOrderChanging(Nullable<global::System.Int32> value);
        partial void OnSortOrderChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for RelatedLinks in the schema.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemRelatedLinksToAwardsProgramRelatedLinkItem", "AwardsProgramListingItem")]
        public AwardsProgramListingItem RelatedLinks
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedLinks" +
                        "ToAwardsProgramRelatedLinkItem", "AwardsProgramListingItem").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedLinks" +
                        "ToAwardsProgramRelatedLinkItem", "AwardsProgramListingItem").Value = value;
            }
        }

        /// <summary>
        /// Gets or sets a reference to the collection 
        /// of items from the AwardsProgramListingItems that this AwardsProgramRelatedLinkItem is related to.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AwardsProgramListingItem> RelatedLinksReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedLinks" +
                        "ToAwardsProgramRelatedLinkItem", "AwardsProgramListingItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemRelatedLinks" +
                            "ToAwardsProgramRelatedLinkItem", "AwardsProgramListingItem", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardsProgramSponsorItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class AwardsProgramSponsorItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardsProgramSponsorItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        public static AwardsProgramSponsorItem CreateAwardsProgramSponsorItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String LabelName)
        {
            AwardsProgramSponsorItem awardsProgramSponsorItem = new AwardsProgramSponsorItem();
            awardsProgramSponsorItem.InternalKey = InternalKey;
            awardsProgramSponsorItem.NavigationKey = NavigationKey;
            awardsProgramSponsorItem.LabelName = LabelName;
            return awardsProgramSponsorItem;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    OnLabelNameChanging(value);
                    ReportPropertyChanging("LabelName");
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                    OnLabelNameChanged();
                }
            }
        }
        private global::System.String _LabelName;
        partial void OnLabelNameChanging(global::System.String value);
        partial void OnLabelNameChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for Sponsors in the schema.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemSponsorsToAwardsProgramSponsorItem", "AwardsProgramListingItem")]
        public AwardsProgramListingItem Sponsors
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemSponso" +
                        "rsToAwardsProgramSponsorItem", "AwardsProgramListingItem").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemSponso" +
                        "rsToAwardsProgramSponsorItem", "AwardsProgramListingItem").Value = value;
            }
        }

        /// <summary>
        /// Gets or sets a reference to the collection 
        /// of items from the AwardsProgramListingItems that this AwardsProgramSponsorItem is related to.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AwardsProgramListingItem> SponsorsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemSponso" +
                        "rsToAwardsProgramSponsorItem", "AwardsProgramListingItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemSponso" +
                            "rsToAwardsProgramSponsorItem", "AwardsProgramListingItem", value);
                }
            }
        }

        #endregion
    }

    #endregion

}

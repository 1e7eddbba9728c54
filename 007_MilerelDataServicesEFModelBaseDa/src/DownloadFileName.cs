/*
 * Holds a file name and an alias as an Entity Framework entity keyed by a string InternalKey,
 * linked to one DownloadFolderInput. The static factory sends all four values through the property
 * setters. Each setter acts only when the value changes, and then wraps SetValidValue in
 * ReportPropertyChanging and ReportPropertyChanged so change tracking sees the old and new value.
 * Only the key refuses null. The navigation pair exposes the DownloadFolderInput end both as the
 * related object and as its EntityReference, using one relationship and role name.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DownloadFileName")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class DownloadFileName : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DownloadFileName object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FileName">Initial value of the FileName property.</param>
        /// <param name="FileAlias">Initial value of the FileAlias property.</param>
        public static DownloadFileName CreateDownloadFileName(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FileName, global::System.String FileAlias)
        {
            // Builds a DownloadFileName without adding it to any context; each of the four values
            // goes through its setter, so the key check and notifications apply.
            DownloadFileName downloadFileName = new DownloadFileName();
            // A null key matches the still-null field and skips the setter body. A non-null key is
            // validated by SetValidValue.
            downloadFileName.InternalKey = InternalKey;
            downloadFileName.NavigationKey = NavigationKey;
            downloadFileName.FileName = FileName;
            downloadFileName.FileAlias = FileAlias;
            return downloadFileName;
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
                // String != compares contents, so assigning the same key text again does nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException for null, so once the
                    // key is set it cannot be cleared through this setter.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Null is accepted here, as it is for FileName and FileAlias.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FileName
        {
            get
            {
                return _FileName;
            }
            set
            {
                // FileName and FileAlias are independent strings. Nothing here derives one from
                // the other or checks that either names an existing file.
                if (_FileName != value)
                {
                    ReportPropertyChanging("FileName");
                    _FileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileName");
                }
            }
        }
        private global::System.String _FileName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FileAlias
        {
            get
            {
                return _FileAlias;
            }
            set
            {
                // Only a changed alias raises the notifications.
                if (_FileAlias != value)
                {
                    ReportPropertyChanging("FileAlias");
                    // Null and empty aliases are both stored as given.
                    _FileAlias = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileAlias");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory passes on whatever the caller gives, including null.
        /// </summary>
        private global::System.String _FileAlias;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DownloadFolderInputFileNamesToDownloadFileName", "DownloadFolderInput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInput FileNames
        {
            get
            {
                // Returns the DownloadFolderInput at the other end, or null when the reference
                // holds none. The relationship name is the namespace, a dot and the name in the
                // attribute, rejoined from two literals that must match in all four accessors.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInput>("Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInputFileNam" +
                        "esToDownloadFileName", "DownloadFolderInput").Value;
            }
            // Assigning links this file name to a DownloadFolderInput; assigning null removes the
            // link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInput>("Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInputFileNam" +
                        "esToDownloadFileName", "DownloadFolderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInput> FileNamesReference
        {
            get
            {
                // Returns the EntityReference object, used to load or inspect the
                // DownloadFolderInput end.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInput>("Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInputFileNam" +
                        "esToDownloadFileName", "DownloadFolderInput");
            }
            set
            {
                // Null assignments are ignored. A non-null reference object is attached to this
                // entity through InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInput>("Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInputFileNam" +
                            "esToDownloadFileName", "DownloadFolderInput", value);
                }
            }
        }

        #endregion
    }
}

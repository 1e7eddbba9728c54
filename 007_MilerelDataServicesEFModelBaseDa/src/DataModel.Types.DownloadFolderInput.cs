/*
 * Holds the inputs for a folder download as an Entity Framework entity: a string key, an optional
 * navigation key, a resource type, a folder name, an optional compression level and a related
 * collection of DownloadFileName entities. Each scalar setter compares the new value with its
 * backing field. Only when they differ does it store the value, between ReportPropertyChanging and
 * ReportPropertyChanged, so the change tracker sees both the old and the new value. The factory
 * fills every scalar through those same setters. FileNames keeps no field of its own and is
 * fetched from the relationship manager on each access.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DownloadFolderInput")]
    [global::System.Serializable()]
    public class DownloadFolderInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DownloadFolderInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="downloadResourceType">Initial value of the DownloadResourceType property.</param>
        /// <param name="folderName">Initial value of the FolderName property.</param>
        /// <param name="compressionLevel">Initial value of the CompressionLevel property.</param>

        public static DownloadFolderInput CreateDownloadFolderInput(global::System.String internalKey, global::System.String navigationKey, global::System.String downloadResourceType, global::System.String folderName, global::System.Int32 compressionLevel)
        {
            // Properties are assigned one by one through their setters, so each one runs the same
            // SetValidValue check and change notifications as any later edit.
            DownloadFolderInput downloadFolderInput = new DownloadFolderInput();
            downloadFolderInput.InternalKey = internalKey;
            downloadFolderInput.NavigationKey = navigationKey;
            downloadFolderInput.DownloadResourceType = downloadResourceType;
            downloadFolderInput.FolderName = folderName;
            // The Int32 argument widens implicitly to the Nullable<Int32> property, so an object
            // built here always has a CompressionLevel; only a later direct assignment can make it
            // null.
            downloadFolderInput.CompressionLevel = compressionLevel;
            return downloadFolderInput;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// EntityKeyProperty=true makes this the identity EF uses to track the object, and EF
        /// rejects changes to a key property once the object is attached to a context, so set it
        /// before attaching.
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
                // String != compares contents, so assigning an equal string raises no
                // notifications. On a fresh object the field is null, so a null argument also
                // counts as equal and skips SetValidValue; a null only reaches it when replacing a
                // non-null key.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a ConstraintException, so
                    // the field keeps its previous value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged, matching IsNullable=true on the
                    // attribute.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DownloadResourceType
        {
            get
            {
                return _DownloadResourceType;
            }
            set
            {
                if (_DownloadResourceType != value)
                {
                    this.ReportPropertyChanging("DownloadResourceType");
                    _DownloadResourceType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DownloadResourceType");
                }
            }
        }
        private global::System.String _DownloadResourceType;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FolderName
        {
            get
            {
                return _FolderName;
            }
            set
            {
                if (_FolderName != value)
                {
                    this.ReportPropertyChanging("FolderName");
                    _FolderName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FolderName");
                }
            }
        }
        private global::System.String _FolderName;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> CompressionLevel
        {
            get
            {
                return _CompressionLevel;
            }
            set
            {
                // Nullable comparison: 5 against null counts as a change and fires both
                // notifications, while null against null does not, so clearing an already empty
                // level raises nothing.
                if (_CompressionLevel != value)
                {
                    this.ReportPropertyChanging("CompressionLevel");
                    // The overload for a nullable value type returns its argument as given, null
                    // included, so no range check is applied to the level.
                    _CompressionLevel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CompressionLevel");
                }
            }
        }
        private Nullable<global::System.Int32> _CompressionLevel;

        #endregion
        #region Navigation Properties
    

        /// <summary>
        /// XmlSerializer writes this collection as a FileNames element holding one DownloadFileName
        /// element per item, and SoapIgnore leaves it out of SOAP-encoded output.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArrayAttribute("FileNames")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="DownloadFileName", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFileName))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DownloadFolderInputFileNamesToDownloadFileName", "DownloadFileName")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFileName> FileNames
        {
            get
            {
                // Each get asks the relationship manager for the collection under the
                // DownloadFileName role, so the items live in EF's relationship graph rather than
                // in this object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFileName>("Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInputFileNamesToDownloadFileName", "DownloadFileName");
            }
            set
            {
                // A null assignment is ignored and the current collection stays; a non-null one
                // goes to InitializeRelatedCollection, which attaches a whole collection at once,
                // as a serializer honoring DataMember does.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DownloadFileName>("Milerel.DataServices.EF.Model.Base.DataModel.DownloadFolderInputFileNamesToDownloadFileName", "DownloadFileName", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}

/*
 * Holds the inputs of a folder download request as an Entity Framework entity: a string key, a
 * navigation key, a resource type, a folder name, an optional compression level and a collection
 * of related DownloadFileName entities. Each scalar setter works the same way. It skips the write
 * when the new value equals the stored one. Otherwise it raises the inherited changing
 * notification, stores the value once StructuralObject.SetValidValue has checked it, and raises
 * the changed notification. FileNames has no backing field; every access goes to the entity's
 * relationship manager by relationship and role name.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DownloadFolderInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class DownloadFolderInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DownloadFolderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="DownloadResourceType">Initial value of the DownloadResourceType property.</param>
        /// <param name="FolderName">Initial value of the FolderName property.</param>
        /// <param name="CompressionLevel">Initial value of the CompressionLevel property.</param>
        public static DownloadFolderInput CreateDownloadFolderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String DownloadResourceType, global::System.String FolderName, global::System.Int32 CompressionLevel)
        {
            // The factory assigns through the public setters rather than the fields, so each value
            // is checked and notified exactly as a later assignment would be; InternalKey is set
            // first, so a null key throws before any other property is touched.
            DownloadFolderInput downloadFolderInput = new DownloadFolderInput();
            downloadFolderInput.InternalKey = InternalKey;
            downloadFolderInput.NavigationKey = NavigationKey;
            downloadFolderInput.DownloadResourceType = DownloadResourceType;
            downloadFolderInput.FolderName = FolderName;
            // The int argument widens to int? here, so an object built by this factory starts with
            // a non-null CompressionLevel (passing 9 stores 9); only a later assignment of null
            // clears it.
            downloadFolderInput.CompressionLevel = CompressionLevel;
            return downloadFolderInput;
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
                // String inequality compares contents, so assigning "abc" over a stored "abc"
                // raises neither notification and stores nothing.
                if (_InternalKey != value)
                {
                    // The changing call is made while the old value is still in the field, and the
                    // changed call only after the new one is stored; the assignment must stay
                    // between the two, as in every setter of this class.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so
                    // StructuralObject.SetValidValue throws on null instead of returning it, and
                    // the field never receives a null through this setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; in this class only the InternalKey setter writes it.
        /// </summary>
        private global::System.String _InternalKey;
        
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
                    ReportPropertyChanging("NavigationKey");
                    // The true argument allows null, so NavigationKey can be cleared to null as
                    // well as changed.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("DownloadResourceType");
                    _DownloadResourceType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DownloadResourceType");
                }
            }
        }
        private global::System.String _DownloadResourceType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("FolderName");
                    _FolderName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FolderName");
                }
            }
        }
        private global::System.String _FolderName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> CompressionLevel
        {
            get
            {
                return _CompressionLevel;
            }
            set
            {
                // The != operator is lifted for int?: null against 5 counts as a change and null
                // against null does not, so moving between null and a number raises the
                // notifications once.
                if (_CompressionLevel != value)
                {
                    ReportPropertyChanging("CompressionLevel");
                    // The nullable overload takes no nullability flag, so null is accepted for
                    // CompressionLevel.
                    _CompressionLevel = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CompressionLevel");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _CompressionLevel;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [XmlArrayItemAttribute("DownloadFileName", typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.DownloadFileName))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "DownloadFolderInputFileNamesToDownloadFileName", "DownloadFileName")]
        [XmlArrayAttribute("FileNames")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.DownloadFileName> FileNames
        {
            get
            {
                // The relationship name passed here is the attribute's namespace and relationship
                // name joined by a dot, and "DownloadFileName" is the target role; both must match
                // the model for the manager to find this end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.DownloadFileName>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DownloadFolderInputFileNamesToDownloadFileName", "DownloadFileName");
            }
            set
            {
                // A null assignment is ignored rather than clearing the collection. A non-null one
                // is handed to InitializeRelatedCollection, which installs it as this end of the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.DownloadFileName>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DownloadFolderInputFileNamesToDownloadFileName", "DownloadFileName", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
    
}

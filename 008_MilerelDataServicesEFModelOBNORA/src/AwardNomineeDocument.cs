/*
 * Holds one stored document row as an Entity Framework entity: file name, upload sub-folder, URL,
 * full path and type code, plus the nomination, award, award document and nominee values it refers
 * to. The static factory creates an empty instance and assigns every value through the public
 * setters, so construction and later edits follow the same notification path. Each setter compares
 * the incoming value with its backing field and, only when they differ, wraps the write in a
 * changing report and a changed report named after the property. AwardNomineeDocumentId is the
 * only entity key; every other column is declared nullable.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Serializable makes binary serialization store the private backing fields directly, without
    /// running any setter. IsReference=true makes the data contract serializer write a shared
    /// instance once and refer back to it. The Edm attribute binds the class to the conceptual type
    /// with this name and namespace. ReportPropertyChanging and ReportPropertyChanged are not
    /// declared here, so they come from BusinessEntity or its bases.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardNomineeDocument")]
    [DataContractAttribute(IsReference=true)]
    public class AwardNomineeDocument : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardNomineeDocument object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="awardNomineeDocumentId">Initial value of the AwardNomineeDocumentId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="nominationId">Initial value of the NominationId property.</param>
        /// <param name="awardDocumentId">Initial value of the AwardDocumentId property.</param>
        /// <param name="actualFileName">Initial value of the ActualFileName property.</param>
        /// <param name="fileUploadedFromWebFlag">Initial value of the FileUploadedFromWebFlag property.</param>
        /// <param name="uploadSubFolder">Initial value of the UploadSubFolder property.</param>
        /// <param name="url">Initial value of the Url property.</param>
        /// <param name="awardId">Initial value of the AwardId property.</param>
        /// <param name="nomineeId">Initial value of the NomineeId property.</param>
        /// <param name="documentTypeCode">Initial value of the DocumentTypeCode property.</param>
        /// <param name="fullFilePath">Initial value of the FullFilePath property.</param>
        public static AwardNomineeDocument CreateAwardNomineeDocument(global::System.String entityGUID, global::System.Int64 awardNomineeDocumentId, global::System.String addedBy, global::System.String changedBy, global::System.Int64 nominationId, global::System.Int64 awardDocumentId, global::System.String actualFileName, global::System.Boolean fileUploadedFromWebFlag, global::System.String uploadSubFolder, global::System.String url, global::System.Int64 awardId, global::System.Int64 nomineeId, global::System.String documentTypeCode, global::System.String fullFilePath)
        {
            // The constructor leaves reference fields null and numeric fields zero, so a setter
            // here reports a change only when its argument differs from that default. For example,
            // awardNomineeDocumentId 0 stays silent, while an empty string for actualFileName
            // differs from null and is reported. The nullable properties are fed from non-nullable
            // parameters, so the factory cannot leave them null: nominationId 0 is stored as 0.
            // Set such a property to null after creation if the column should be empty.
            AwardNomineeDocument awardNomineeDocument = new AwardNomineeDocument();
            awardNomineeDocument.EntityGUID = entityGUID;
            awardNomineeDocument.AwardNomineeDocumentId = awardNomineeDocumentId;
            awardNomineeDocument.AddedBy = addedBy;
            awardNomineeDocument.ChangedBy = changedBy;
            awardNomineeDocument.NominationId = nominationId;
            awardNomineeDocument.AwardDocumentId = awardDocumentId;
            awardNomineeDocument.ActualFileName = actualFileName;
            awardNomineeDocument.FileUploadedFromWebFlag = fileUploadedFromWebFlag;
            awardNomineeDocument.UploadSubFolder = uploadSubFolder;
            awardNomineeDocument.Url = url;
            awardNomineeDocument.AwardId = awardId;
            awardNomineeDocument.NomineeId = nomineeId;
            awardNomineeDocument.DocumentTypeCode = documentTypeCode;
            awardNomineeDocument.FullFilePath = fullFilePath;
            return awardNomineeDocument;
        }

        #endregion
        #region Simple Properties
        
        /// <summary>
        /// Stored as a plain nullable string column and not part of the key, so two instances may
        /// carry the same value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            // Returns the backing field as stored; the getter does no conversion or lookup.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string held in a
                // different instance sends no reports and leaves the field unchanged.
                if (_EntityGUID != value)
                {
                    // The changing report comes before the write, so anything reacting to it still
                    // sees the old value in the field; moving the write above it would hide that
                    // old value.
                    ReportPropertyChanging("EntityGUID");
                    // The true argument marks the value as nullable, so SetValidValue accepts null
                    // here instead of throwing a ConstraintException.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    // Sent only after the field holds the new value, so a listener reading the
                    // property at this point gets the updated string.
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Backing field for EntityGUID; binary serialization reads and writes it directly.
        /// </summary>
        private global::System.String _EntityGUID;
        
        /// <summary>
        /// The only key column: EntityKeyProperty is true and IsNullable false, and the type is a
        /// non-nullable long whose default on a new instance is 0.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 AwardNomineeDocumentId
        {
            get
            {
                return _AwardNomineeDocumentId;
            }
            set
            {
                // Because a new instance starts at 0, assigning 0 never reports; any other value,
                // such as 42, produces one changing/changed pair.
                if (_AwardNomineeDocumentId != value)
                {
                    ReportPropertyChanging("AwardNomineeDocumentId");
                    // The value-type overload of SetValidValue returns the long unchanged; no
                    // range check is made here.
                    _AwardNomineeDocumentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNomineeDocumentId");
                }
            }
        }
        private global::System.Int64 _AwardNomineeDocumentId;
        
        /// <summary>
        /// Nothing in this class sets AddedBy automatically, so it holds only what a caller or the
        /// factory puts there.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        
        /// <summary>
        /// Like AddedBy, ChangedBy is never updated by the other setters; editing another property
        /// leaves it as it was.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        
        /// <summary>
        /// Nullable long, so the inequality is lifted: null against null counts as equal and sends
        /// no reports, while null against 0 counts as different and does.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                if (_NominationId != value)
                {
                    ReportPropertyChanging("NominationId");
                    // The nullable overload passes null through as well as any number.
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                }
            }
        }
        private Nullable<global::System.Int64> _NominationId;
        
        /// <summary>
        /// Same value type as the AwardDocumentId key of AwardProgramDocument, but nullable here,
        /// so a row may hold no value in it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> AwardDocumentId
        {
            get
            {
                return _AwardDocumentId;
            }
            set
            {
                if (_AwardDocumentId != value)
                {
                    ReportPropertyChanging("AwardDocumentId");
                    _AwardDocumentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardDocumentId");
                }
            }
        }
        private Nullable<global::System.Int64> _AwardDocumentId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ActualFileName
        {
            get
            {
                return _ActualFileName;
            }
            set
            {
                if (_ActualFileName != value)
                {
                    ReportPropertyChanging("ActualFileName");
                    _ActualFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActualFileName");
                }
            }
        }
        private global::System.String _ActualFileName;
        
        /// <summary>
        /// Three possible states, true, false or null; the factory always supplies true or false,
        /// so null appears only through a later assignment or loaded data.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> FileUploadedFromWebFlag
        {
            get
            {
                return _FileUploadedFromWebFlag;
            }
            set
            {
                if (_FileUploadedFromWebFlag != value)
                {
                    ReportPropertyChanging("FileUploadedFromWebFlag");
                    _FileUploadedFromWebFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FileUploadedFromWebFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _FileUploadedFromWebFlag;
        
        /// <summary>
        /// UploadSubFolder, Url and FullFilePath are stored independently; no setter derives one
        /// from another, so changing one leaves the others as they were.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UploadSubFolder
        {
            get
            {
                return _UploadSubFolder;
            }
            set
            {
                if (_UploadSubFolder != value)
                {
                    ReportPropertyChanging("UploadSubFolder");
                    _UploadSubFolder = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UploadSubFolder");
                }
            }
        }
        private global::System.String _UploadSubFolder;
        
        /// <summary>
        /// Stored as given; the setter does not check the text for URL syntax.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("Url");
                    _Url = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Url");
                }
            }
        }
        private global::System.String _Url;
        
        /// <summary>
        /// Nullable, unlike the AwardId parameter of the factory, which always supplies a number.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("AwardId");
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
        private Nullable<global::System.Int64> _AwardId;
        
        /// <summary>
        /// Treated the same way as AwardId: a nullable long with no lookup or validation in this
        /// class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> NomineeId
        {
            get
            {
                return _NomineeId;
            }
            set
            {
                if (_NomineeId != value)
                {
                    ReportPropertyChanging("NomineeId");
                    _NomineeId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeId");
                }
            }
        }
        private Nullable<global::System.Int64> _NomineeId;
        
        /// <summary>
        /// Any string is accepted; the class does not check the code against a list of allowed
        /// values.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DocumentTypeCode
        {
            get
            {
                return _DocumentTypeCode;
            }
            set
            {
                if (_DocumentTypeCode != value)
                {
                    ReportPropertyChanging("DocumentTypeCode");
                    _DocumentTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DocumentTypeCode");
                }
            }
        }
        private global::System.String _DocumentTypeCode;
        
        /// <summary>
        /// Not computed from UploadSubFolder or ActualFileName; callers must keep it in step
        /// themselves if they depend on that.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FullFilePath
        {
            get
            {
                return _FullFilePath;
            }
            set
            {
                if (_FullFilePath != value)
                {
                    ReportPropertyChanging("FullFilePath");
                    _FullFilePath = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FullFilePath");
                }
            }
        }
        /// <summary>
        /// Backing field for FullFilePath; it starts null on a new instance.
        /// </summary>
        private global::System.String _FullFilePath;

        #endregion

    
    }
}

/*
 * Defines the ProductECDDownloadFile entity: one downloadable-file record keyed by InternalKey. It
 * holds file identity and text, a validity window, download-limit and time-allowance values, a
 * size string and three access flags, plus an optional link to a ProductListingDetailOutput. Each
 * scalar has a private backing field and a setter that skips equal values; otherwise the setter
 * brackets the write with ReportPropertyChanging and ReportPropertyChanged, so tracking sees only
 * real changes. The parent is never stored on the object, and both navigation members go through
 * the relationship manager on every access. CreateProductECDDownloadFile fills all sixteen scalars
 * in one call, and nothing in the class checks how the values relate to one another.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using Milerel.DataServices.Common.Interfaces;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    /// <summary>
    /// IsReference=true lets the data-contract serializer emit a shared object once and refer back
    /// to it, so reaching the same file or parent twice in one graph does not duplicate it or loop.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductECDDownloadFile")]
    public class ProductECDDownloadFile : BusinessEntity
	{
        #region Factory Method
 
        /// <summary>
        /// Create a new ProductECDDownloadFile object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FileID">Initial value of the FileID property.</param>
        /// <param name="FileName">Initial value of the FileName property.</param>
        /// <param name="DocumentTitle">Initial value of the DocumentTitle property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="ValidFrom">Initial value of the ValidFrom property.</param>
        /// <param name="ValidTo">Initial value of the ValidTo property.</param>
        /// <param name="LimitedDownloads">Initial value of the LimitedDownloads property.</param>
        /// <param name="DownloadsAllowed">Initial value of the DownloadsAllowed property.</param>
        /// <param name="AllowedTimeToDownload">Initial value of the AllowedTimeToDownload property.</param>
        /// <param name="TimeToDownloadUnitCode">Initial value of the TimeToDownloadUnitCode property.</param>
        /// <param name="Size">Initial value of the Size property.</param>
        /// <param name="AccessDownloadFlag">Initial value of the AccessDownloadFlag property.</param>
        /// <param name="AccessViewFlag">Initial value of the AccessViewFlag property.</param>
        /// <param name="AllowPrintFlag">Initial value of the AllowPrintFlag property.</param>
        public static ProductECDDownloadFile CreateProductECDDownloadFile(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 FileID, global::System.String FileName, global::System.String DocumentTitle, global::System.String Description, global::System.DateTime ValidFrom, global::System.DateTime ValidTo, global::System.Boolean LimitedDownloads, global::System.Int64 DownloadsAllowed, global::System.Int32 AllowedTimeToDownload, global::System.String TimeToDownloadUnitCode, global::System.String Size, global::System.Boolean AccessDownloadFlag, global::System.Boolean AccessViewFlag, global::System.Boolean AllowPrintFlag)
        {
            // No setter reads another property, so each assignment below stands on its own. The
            // nine DateTime, Int64, Int32 and Boolean arguments widen to their nullable
            // properties, so none of those is null after this call. A null InternalKey argument
            // equals the fresh null field, so the setter skips it without the exception that a
            // later null assignment would raise.
            ProductECDDownloadFile productECDDownloadFile = new ProductECDDownloadFile();
            productECDDownloadFile.InternalKey = InternalKey;
            productECDDownloadFile.NavigationKey = NavigationKey;
            productECDDownloadFile.FileID = FileID;
            productECDDownloadFile.FileName = FileName;
            productECDDownloadFile.DocumentTitle = DocumentTitle;
            productECDDownloadFile.Description = Description;
            productECDDownloadFile.ValidFrom = ValidFrom;
            productECDDownloadFile.ValidTo = ValidTo;
            productECDDownloadFile.LimitedDownloads = LimitedDownloads;
            productECDDownloadFile.DownloadsAllowed = DownloadsAllowed;
            productECDDownloadFile.AllowedTimeToDownload = AllowedTimeToDownload;
            productECDDownloadFile.TimeToDownloadUnitCode = TimeToDownloadUnitCode;
            productECDDownloadFile.Size = Size;
            productECDDownloadFile.AccessDownloadFlag = AccessDownloadFlag;
            productECDDownloadFile.AccessViewFlag = AccessViewFlag;
            productECDDownloadFile.AllowPrintFlag = AllowPrintFlag;
            return productECDDownloadFile;
        }
 
        #endregion
 
        #region Primitive Properties
 
        /// <summary>
        /// InternalKey is the only entity-key member, and it is declared non-nullable.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set
            {
                // String != compares by value, so setting "a" over "a" raises no Changing or
                // Changed notification.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false means null is rejected with an exception. At that point
                    // ReportPropertyChanging has already run, but the field keeps its old value
                    // and ReportPropertyChanged is not raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
 
        /// <summary>
        /// Despite its name, this is not part of the entity key; it is a plain nullable string.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Int64> FileID
        {
            get { return _FileID; }
            set
            {
                // The comparison on Int64? is lifted: null to 7 and 7 to null are changes, and 7
                // to 7 and null to null are not.
                if (_FileID != value)
                {
                    ReportPropertyChanging("FileID");
                    _FileID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FileID");
                }
            }
        }
        private Nullable<global::System.Int64> _FileID;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String FileName
        {
            get { return _FileName; }
            set
            {
                // An empty string differs from null here, so going from null to "" counts as a
                // change, and SetValidValue stores the empty string as given.
                if (_FileName != value)
                {
                    ReportPropertyChanging("FileName");
                    _FileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileName");
                }
            }
        }
        private global::System.String _FileName;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String DocumentTitle
        {
            get { return _DocumentTitle; }
            set
            {
                if (_DocumentTitle != value)
                {
                    ReportPropertyChanging("DocumentTitle");
                    _DocumentTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DocumentTitle");
                }
            }
        }
        private global::System.String _DocumentTitle;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String Description
        {
            get { return _Description; }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
 
        /// <summary>
        /// DateTime equality compares ticks only, not Kind. Replacing a Local value with a Utc
        /// value of the same ticks therefore counts as no change, and the old Kind is kept.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.DateTime> ValidFrom
        {
            get { return _ValidFrom; }
            set
            {
                if (_ValidFrom != value)
                {
                    ReportPropertyChanging("ValidFrom");
                    _ValidFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ValidFrom");
                }
            }
        }
        private Nullable<global::System.DateTime> _ValidFrom;
 
        /// <summary>
        /// ValidTo is set independently of ValidFrom; this setter compares only against its own
        /// previous value.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.DateTime> ValidTo
        {
            get { return _ValidTo; }
            set
            {
                if (_ValidTo != value)
                {
                    ReportPropertyChanging("ValidTo");
                    _ValidTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ValidTo");
                }
            }
        }
        private Nullable<global::System.DateTime> _ValidTo;
 
        /// <summary>
        /// This flag and DownloadsAllowed below are separate columns, and setting one neither
        /// changes nor checks the other.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Boolean> LimitedDownloads
        {
            get { return _LimitedDownloads; }
            set
            {
                if (_LimitedDownloads != value)
                {
                    ReportPropertyChanging("LimitedDownloads");
                    _LimitedDownloads = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedDownloads");
                }
            }
        }
        private Nullable<global::System.Boolean> _LimitedDownloads;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Int64> DownloadsAllowed
        {
            // Both this getter and the factory pass the value through unchanged; no lower or upper
            // bound is applied to the count.
            get { return _DownloadsAllowed; }
            set
            {
                if (_DownloadsAllowed != value)
                {
                    ReportPropertyChanging("DownloadsAllowed");
                    _DownloadsAllowed = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DownloadsAllowed");
                }
            }
        }
        private Nullable<global::System.Int64> _DownloadsAllowed;
 
        /// <summary>
        /// Only the number is stored here. Its unit is held in the separate TimeToDownloadUnitCode
        /// string, and neither setter looks at the other.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Int32> AllowedTimeToDownload
        {
            get { return _AllowedTimeToDownload; }
            set
            {
                if (_AllowedTimeToDownload != value)
                {
                    ReportPropertyChanging("AllowedTimeToDownload");
                    _AllowedTimeToDownload = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowedTimeToDownload");
                }
            }
        }
        private Nullable<global::System.Int32> _AllowedTimeToDownload;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String TimeToDownloadUnitCode
        {
            get { return _TimeToDownloadUnitCode; }
            set
            {
                if (_TimeToDownloadUnitCode != value)
                {
                    ReportPropertyChanging("TimeToDownloadUnitCode");
                    _TimeToDownloadUnitCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeToDownloadUnitCode");
                }
            }
        }
        private global::System.String _TimeToDownloadUnitCode;
 
        /// <summary>
        /// Size is kept as text, so this class does no numeric parsing or unit conversion on it.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String Size
        {
            get { return _Size; }
            set
            {
                if (_Size != value)
                {
                    ReportPropertyChanging("Size");
                    _Size = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Size");
                }
            }
        }
        private global::System.String _Size;
 
        /// <summary>
        /// Each of the three access flags is a three-state Boolean?. The factory always sets true
        /// or false, and only a later assignment can make one null.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Boolean> AccessDownloadFlag
        {
            get { return _AccessDownloadFlag; }
            set
            {
                // With lifted bool comparison, null to false counts as a change, while false to
                // false and null to null do not.
                if (_AccessDownloadFlag != value)
                {
                    ReportPropertyChanging("AccessDownloadFlag");
                    _AccessDownloadFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessDownloadFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AccessDownloadFlag;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Boolean> AccessViewFlag
        {
            get { return _AccessViewFlag; }
            set
            {
                if (_AccessViewFlag != value)
                {
                    ReportPropertyChanging("AccessViewFlag");
                    _AccessViewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessViewFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AccessViewFlag;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Boolean> AllowPrintFlag
        {
            get { return _AllowPrintFlag; }
            set
            {
                if (_AllowPrintFlag != value)
                {
                    ReportPropertyChanging("AllowPrintFlag");
                    _AllowPrintFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPrintFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowPrintFlag;
 
        #endregion
 
        #region Navigation Properties
 
        /// <summary>
        /// XmlIgnore and SoapIgnore stop the XML and SOAP serializers from walking into the parent,
        /// while DataMember keeps it in data-contract output.
        /// </summary>
        [XmlIgnore, SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput")]
		[DataMember]
        public ProductListingDetailOutput ECDDownloadFiles
        {
            get
            {
                // Each read looks up the EntityReference by the namespace-qualified relationship
                // name and the target role, and returns its Value. That Value is null when no
                // parent is held.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput").Value;
            }
            // Assigning a parent links this file to it, and assigning null removes the existing
            // link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput").Value = value;
            }
        }
 
        /// <summary>
        /// BrowsableAttribute(false) hides the raw reference from designers. Code uses it to load
        /// or inspect the parent link directly.
        /// </summary>
        [BrowsableAttribute(false)]
		[DataMember]
        public EntityReference<ProductListingDetailOutput> ECDDownloadFilesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput");
            }
            set
            {
                // A null assignment is ignored, so it does not detach the parent; clearing has to
                // go through ECDDownloadFiles. A non-null reference is adopted by
                // InitializeRelatedReference, for example one rebuilt during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput", value);
                }
            }
        }
 
        #endregion
    }
}

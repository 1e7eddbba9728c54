/*
 * Defines an Entity Framework entity describing a downloadable file attached to a product listing:
 * its key, file identity and titles, a validity window, download limits, a time allowance with a
 * unit code, a size, and three access flags. All scalar setters follow one pattern. They compare
 * with the stored field, and only when the value differs do they report the change, store it
 * through StructuralObject.SetValidValue, and report it done. The factory fills all sixteen values
 * through those setters. One link leads to a parent ProductListingDetailOutput and is exposed both
 * as the object and as its EntityReference.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    #region ProductECDDownloadFile
    /// <summary>
    /// The model namespace and type name must match the conceptual model exactly. IsReference=true
    /// lets the parent link serialize as a reference rather than as a nested copy.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductECDDownloadFile")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductECDDownloadFile : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // The factory builds from the parameterless constructor and assigns through the
            // setters, so every argument is validated and reported. Value-typed parameters convert
            // implicitly to their nullable properties, so none of them starts null when created
            // here.
            ProductECDDownloadFile productECDDownloadFile = new ProductECDDownloadFile();
            // A null InternalKey throws ConstraintException from SetValidValue before any later
            // property is set, leaving a partly filled object that is never returned.
            productECDDownloadFile.InternalKey = InternalKey;
            productECDDownloadFile.NavigationKey = NavigationKey;
            // The non-nullable Int64 argument becomes a Nullable<long>; for example FileID 42 is
            // stored as 42, and a fresh object's null field differs, so the change is reported.
            productECDDownloadFile.FileID = FileID;
            productECDDownloadFile.FileName = FileName;
            productECDDownloadFile.DocumentTitle = DocumentTitle;
            productECDDownloadFile.Description = Description;
            // ValidFrom and ValidTo are assigned independently; this class performs no check
            // relating one date to the other.
            productECDDownloadFile.ValidFrom = ValidFrom;
            productECDDownloadFile.ValidTo = ValidTo;
            // LimitedDownloads and DownloadsAllowed are stored side by side; the code here does
            // not tie the count to the flag.
            productECDDownloadFile.LimitedDownloads = LimitedDownloads;
            productECDDownloadFile.DownloadsAllowed = DownloadsAllowed;
            // AllowedTimeToDownload is an Int32 while DownloadsAllowed is an Int64, so the factory
            // parameters must keep those widths.
            productECDDownloadFile.AllowedTimeToDownload = AllowedTimeToDownload;
            productECDDownloadFile.TimeToDownloadUnitCode = TimeToDownloadUnitCode;
            // Size is taken as text; nothing here parses it or enforces a format.
            productECDDownloadFile.Size = Size;
            productECDDownloadFile.AccessDownloadFlag = AccessDownloadFlag;
            productECDDownloadFile.AccessViewFlag = AccessViewFlag;
            // Returns the new object unattached; it is tracked only once added to a context
            // elsewhere.
            productECDDownloadFile.AllowPrintFlag = AllowPrintFlag;
            return productECDDownloadFile;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// InternalKey is the entity key and is declared non-nullable, matching the false passed to
        /// SetValidValue in its setter.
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
                // String comparison is by text, so re-assigning the same key text produces no
                // change reports.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument rejects null, and ConstraintException leaves the previous
                    // key in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    // A null NavigationKey is allowed because true is passed as the nullability
                    // flag.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> FileID
        {
            get
            {
                return _FileID;
            }
            set
            {
                // Lifted comparison on Nullable<long>: null to null is no change, null to 0 is a
                // change.
                if (_FileID != value)
                {
                    ReportPropertyChanging("FileID");
                    _FileID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FileID");
                }
            }
        }
        private Nullable<global::System.Int64> _FileID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("FileName");
                    // FileName, DocumentTitle and Description each accept null and empty text
                    // alike; SetValidValue with true only guards against null when disallowed.
                    _FileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileName");
                }
            }
        }
        private global::System.String _FileName;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DocumentTitle
        {
            get
            {
                return _DocumentTitle;
            }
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ValidFrom
        {
            get
            {
                return _ValidFrom;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Replacing 09:00 Local with
                // 09:00 Utc therefore counts as no change, and the stored value keeps its old
                // Kind.
                if (_ValidFrom != value)
                {
                    ReportPropertyChanging("ValidFrom");
                    // The nullable overload passes null through, so ValidFrom can be cleared to
                    // null.
                    _ValidFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ValidFrom");
                }
            }
        }
        private Nullable<global::System.DateTime> _ValidFrom;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ValidTo
        {
            get
            {
                return _ValidTo;
            }
            set
            {
                // Same ticks-only comparison as ValidFrom: a value with equal ticks but a
                // different Kind is not stored.
                if (_ValidTo != value)
                {
                    ReportPropertyChanging("ValidTo");
                    _ValidTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ValidTo");
                }
            }
        }
        private Nullable<global::System.DateTime> _ValidTo;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> LimitedDownloads
        {
            get
            {
                return _LimitedDownloads;
            }
            set
            {
                // LimitedDownloads holds three states. The factory always sets true or false,
                // while the constructor leaves null.
                if (_LimitedDownloads != value)
                {
                    ReportPropertyChanging("LimitedDownloads");
                    _LimitedDownloads = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedDownloads");
                }
            }
        }
        private Nullable<global::System.Boolean> _LimitedDownloads;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> DownloadsAllowed
        {
            get
            {
                return _DownloadsAllowed;
            }
            set
            {
                // Any Int64 is stored, zero and negatives included; no range check is made here.
                if (_DownloadsAllowed != value)
                {
                    ReportPropertyChanging("DownloadsAllowed");
                    _DownloadsAllowed = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DownloadsAllowed");
                }
            }
        }
        private Nullable<global::System.Int64> _DownloadsAllowed;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> AllowedTimeToDownload
        {
            get
            {
                return _AllowedTimeToDownload;
            }
            set
            {
                // Nullable<int> comparison: setting the same number again skips both reports.
                if (_AllowedTimeToDownload != value)
                {
                    ReportPropertyChanging("AllowedTimeToDownload");
                    _AllowedTimeToDownload = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowedTimeToDownload");
                }
            }
        }
        private Nullable<global::System.Int32> _AllowedTimeToDownload;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeToDownloadUnitCode
        {
            get
            {
                return _TimeToDownloadUnitCode;
            }
            set
            {
                // The unit code is free text paired with AllowedTimeToDownload; this class neither
                // validates it nor relates the two.
                if (_TimeToDownloadUnitCode != value)
                {
                    ReportPropertyChanging("TimeToDownloadUnitCode");
                    _TimeToDownloadUnitCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeToDownloadUnitCode");
                }
            }
        }
        private global::System.String _TimeToDownloadUnitCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Size
        {
            get
            {
                return _Size;
            }
            set
            {
                // Size stores whatever string is given, including null, with no numeric
                // interpretation.
                if (_Size != value)
                {
                    ReportPropertyChanging("Size");
                    _Size = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Size");
                }
            }
        }
        private global::System.String _Size;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AccessDownloadFlag
        {
            get
            {
                return _AccessDownloadFlag;
            }
            set
            {
                // Each access flag is a separate nullable Boolean, and the three are set without
                // reference to one another.
                if (_AccessDownloadFlag != value)
                {
                    ReportPropertyChanging("AccessDownloadFlag");
                    _AccessDownloadFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessDownloadFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AccessDownloadFlag;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AccessViewFlag
        {
            get
            {
                return _AccessViewFlag;
            }
            set
            {
                // Null, true and false are all distinct here, so moving from null to false is
                // reported as a change.
                if (_AccessViewFlag != value)
                {
                    ReportPropertyChanging("AccessViewFlag");
                    _AccessViewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessViewFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AccessViewFlag;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowPrintFlag
        {
            get
            {
                return _AllowPrintFlag;
            }
            set
            {
                // AllowPrintFlag follows the same compare, report, store, report order as the
                // other flags.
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
        /// The related ProductListingDetailOutput is hidden from XML and SOAP serializers but kept
        /// for DataContract serialization. The namespace and relationship name here, joined by a
        /// dot, must match the string used in the accessors.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput")]
        public ProductListingDetailOutput ECDDownloadFiles
        {
            get
            {
                // Looks up the reference by qualified relationship name and target role and
                // returns its Value, which is null when no parent is related or available.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput").Value;
            }
            // Setting the object goes through the reference's Value, so the relationship manager
            // records the link; null removes this file from its parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides the raw reference from designers. The reference object exposes
        /// members such as Load and EntityKey that the plain property does not.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> ECDDownloadFilesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput");
            }
            set
            {
                // A null assignment is ignored and the current reference stays. A non-null one is
                // attached through InitializeRelatedReference under the same relationship name.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion

    #endregion
}

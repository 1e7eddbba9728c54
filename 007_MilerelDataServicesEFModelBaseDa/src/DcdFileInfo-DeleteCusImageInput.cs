using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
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
    [EdmEntityTypeAttribute(NamespaceName=@"Milerel.DataServices.EF.Model.Base.DataModel", Name=@"DcdFileInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DcdFileInfo : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DcdFileInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        public static DcdFileInfo CreateDcdFileInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Decimal OrderLineNumber, global::System.DateTime OrderDate, global::System.String DocumentTitle, global::System.Int64 FileId, global::System.String FileName, global::System.String FileStatus, global::System.DateTime DownloadUntilDate, global::System.Int64 ProductId, global::System.Int64 NumberOfDownloadsPurchased, global::System.Int64 DownloadsCount, global::System.Boolean LimitedDownloadsFlag, global::System.Int64 DownloadsAllowed, global::System.DateTime OrderValidFrom, global::System.DateTime OrderValidTo, global::System.Boolean AccessDownloadFlag, global::System.Boolean AccessViewFlag, global::System.String ContentTypeCode, global::System.Boolean DisplayWatermarkFlag, global::System.String WatermarkText, global::System.String Description, global::System.String ContentSourceCode, global::System.Boolean DisplayCopyrightAccessFlag, global::System.String CopyrightText, global::System.Boolean AllowPrintFlag, global::System.Boolean operationResult)
        {
            DcdFileInfo dcdFileInfo = new DcdFileInfo();
            dcdFileInfo.InternalKey = InternalKey;
            dcdFileInfo.NavigationKey = NavigationKey;
            dcdFileInfo.OrderNumber = OrderNumber;
            dcdFileInfo.OrderLineNumber = OrderLineNumber;
            dcdFileInfo.OrderDate = OrderDate;
            dcdFileInfo.DocumentTitle = DocumentTitle;
            dcdFileInfo.FileId = FileId;
            dcdFileInfo.FileName = FileName;
            dcdFileInfo.FileStatus = FileStatus;
            dcdFileInfo.DownloadUntilDate = DownloadUntilDate;
            dcdFileInfo.ProductId = ProductId;
            dcdFileInfo.NumberOfDownloadsPurchased = NumberOfDownloadsPurchased;
            dcdFileInfo.DownloadsCount = DownloadsCount;
            dcdFileInfo.LimitedDownloadsFlag = LimitedDownloadsFlag;
            dcdFileInfo.DownloadsAllowed = DownloadsAllowed;
            dcdFileInfo.OrderValidFrom = OrderValidFrom;
            dcdFileInfo.OrderValidTo = OrderValidTo;
            dcdFileInfo.AccessDownloadFlag = AccessDownloadFlag;
            dcdFileInfo.AccessViewFlag = AccessViewFlag;
            dcdFileInfo.ContentTypeCode = ContentTypeCode;
            dcdFileInfo.DisplayWatermarkFlag = DisplayWatermarkFlag;
            dcdFileInfo.WatermarkText = WatermarkText;
            dcdFileInfo.Description = Description;
            dcdFileInfo.ContentSourceCode = ContentSourceCode;
            dcdFileInfo.DisplayCopyrightAccessFlag = DisplayCopyrightAccessFlag;
            dcdFileInfo.CopyrightText = CopyrightText;
            dcdFileInfo.AllowPrintFlag = AllowPrintFlag;
            dcdFileInfo.operationResult = operationResult;
            return dcdFileInfo;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Decimal OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private global::System.Decimal _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Decimal value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                if (_OrderDate != value)
                {
                    OnOrderDateChanging(value);
                    ReportPropertyChanging("OrderDate");
                    _OrderDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDate");
                    OnOrderDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderDate;
        partial void OnOrderDateChanging(Nullable<global::System.DateTime> value);
        partial void OnOrderDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnDocumentTitleChanging(value);
                    ReportPropertyChanging("DocumentTitle");
                    _DocumentTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DocumentTitle");
                    OnDocumentTitleChanged();
                }
            }
        }
        private global::System.String _DocumentTitle;
        partial void OnDocumentTitleChanging(global::System.String value);
        partial void OnDocumentTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> FileId
        {
            get
            {
                return _FileId;
            }
            set
            {
                if (_FileId != value)
                {
                    OnFileIdChanging(value);
                    ReportPropertyChanging("FileId");
                    _FileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FileId");
                    OnFileIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _FileId;
        partial void OnFileIdChanging(Nullable<global::System.Int64> value);
        partial void OnFileIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FileStatus
        {
            get
            {
                return _FileStatus;
            }
            set
            {
                if (_FileStatus != value)
                {
                    OnFileStatusChanging(value);
                    ReportPropertyChanging("FileStatus");
                    _FileStatus = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileStatus");
                    OnFileStatusChanged();
                }
            }
        }
        private global::System.String _FileStatus;
        partial void OnFileStatusChanging(global::System.String value);
        partial void OnFileStatusChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> DownloadUntilDate
        {
            get
            {
                return _DownloadUntilDate;
            }
            set
            {
                if (_DownloadUntilDate != value)
                {
                    OnDownloadUntilDateChanging(value);
                    ReportPropertyChanging("DownloadUntilDate");
                    _DownloadUntilDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DownloadUntilDate");
                    OnDownloadUntilDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _DownloadUntilDate;
        partial void OnDownloadUntilDateChanging(Nullable<global::System.DateTime> value);
        partial void OnDownloadUntilDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> NumberOfDownloadsPurchased
        {
            get
            {
                return _NumberOfDownloadsPurchased;
            }
            set
            {
                if (_NumberOfDownloadsPurchased != value)
                {
                    OnNumberOfDownloadsPurchasedChanging(value);
                    ReportPropertyChanging("NumberOfDownloadsPurchased");
                    _NumberOfDownloadsPurchased = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberOfDownloadsPurchased");
                    OnNumberOfDownloadsPurchasedChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _NumberOfDownloadsPurchased;
        partial void OnNumberOfDownloadsPurchasedChanging(Nullable<global::System.Int64> value);
        partial void OnNumberOfDownloadsPurchasedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> DownloadsCount
        {
            get
            {
                return _DownloadsCount;
            }
            set
            {
                if (_DownloadsCount != value)
                {
                    OnDownloadsCountChanging(value);
                    ReportPropertyChanging("DownloadsCount");
                    _DownloadsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DownloadsCount");
                    OnDownloadsCountChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _DownloadsCount;
        partial void OnDownloadsCountChanging(Nullable<global::System.Int64> value);
        partial void OnDownloadsCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> LimitedDownloadsFlag
        {
            get
            {
                return _LimitedDownloadsFlag;
            }
            set
            {
                if (_LimitedDownloadsFlag != value)
                {
                    OnLimitedDownloadsFlagChanging(value);
                    ReportPropertyChanging("LimitedDownloadsFlag");
                    _LimitedDownloadsFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedDownloadsFlag");
                    OnLimitedDownloadsFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _LimitedDownloadsFlag;
        partial void OnLimitedDownloadsFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnLimitedDownloadsFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_DownloadsAllowed != value)
                {
                    OnDownloadsAllowedChanging(value);
                    ReportPropertyChanging("DownloadsAllowed");
                    _DownloadsAllowed = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DownloadsAllowed");
                    OnDownloadsAllowedChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _DownloadsAllowed;
        partial void OnDownloadsAllowedChanging(Nullable<global::System.Int64> value);
        partial void OnDownloadsAllowedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderValidFrom
        {
            get
            {
                return _OrderValidFrom;
            }
            set
            {
                if (_OrderValidFrom != value)
                {
                    OnOrderValidFromChanging(value);
                    ReportPropertyChanging("OrderValidFrom");
                    _OrderValidFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderValidFrom");
                    OnOrderValidFromChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderValidFrom;
        partial void OnOrderValidFromChanging(Nullable<global::System.DateTime> value);
        partial void OnOrderValidFromChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderValidTo
        {
            get
            {
                return _OrderValidTo;
            }
            set
            {
                if (_OrderValidTo != value)
                {
                    OnOrderValidToChanging(value);
                    ReportPropertyChanging("OrderValidTo");
                    _OrderValidTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderValidTo");
                    OnOrderValidToChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderValidTo;
        partial void OnOrderValidToChanging(Nullable<global::System.DateTime> value);
        partial void OnOrderValidToChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_AccessDownloadFlag != value)
                {
                    OnAccessDownloadFlagChanging(value);
                    ReportPropertyChanging("AccessDownloadFlag");
                    _AccessDownloadFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessDownloadFlag");
                    OnAccessDownloadFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AccessDownloadFlag;
        partial void OnAccessDownloadFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAccessDownloadFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_AccessViewFlag != value)
                {
                    OnAccessViewFlagChanging(value);
                    ReportPropertyChanging("AccessViewFlag");
                    _AccessViewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessViewFlag");
                    OnAccessViewFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AccessViewFlag;
        partial void OnAccessViewFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAccessViewFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ContentTypeCode
        {
            get
            {
                return _ContentTypeCode;
            }
            set
            {
                if (_ContentTypeCode != value)
                {
                    OnContentTypeCodeChanging(value);
                    ReportPropertyChanging("ContentTypeCode");
                    _ContentTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ContentTypeCode");
                    OnContentTypeCodeChanged();
                }
            }
        }
        private global::System.String _ContentTypeCode;
        partial void OnContentTypeCodeChanging(global::System.String value);
        partial void OnContentTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayWatermarkFlag
        {
            get
            {
                return _DisplayWatermarkFlag;
            }
            set
            {
                if (_DisplayWatermarkFlag != value)
                {
                    OnDisplayWatermarkFlagChanging(value);
                    ReportPropertyChanging("DisplayWatermarkFlag");
                    _DisplayWatermarkFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayWatermarkFlag");
                    OnDisplayWatermarkFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayWatermarkFlag;
        partial void OnDisplayWatermarkFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayWatermarkFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WatermarkText
        {
            get
            {
                return _WatermarkText;
            }
            set
            {
                if (_WatermarkText != value)
                {
                    OnWatermarkTextChanging(value);
                    ReportPropertyChanging("WatermarkText");
                    _WatermarkText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WatermarkText");
                    OnWatermarkTextChanged();
                }
            }
        }
        private global::System.String _WatermarkText;
        partial void OnWatermarkTextChanging(global::System.String value);
        partial void OnWatermarkTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ContentSourceCode
        {
            get
            {
                return _ContentSourceCode;
            }
            set
            {
                if (_ContentSourceCode != value)
                {
                    OnContentSourceCodeChanging(value);
                    ReportPropertyChanging("ContentSourceCode");
                    _ContentSourceCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ContentSourceCode");
                    OnContentSourceCodeChanged();
                }
            }
        }
        private global::System.String _ContentSourceCode;
        partial void OnContentSourceCodeChanging(global::System.String value);
        partial void OnContentSourceCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayCopyrightAccessFlag
        {
            get
            {
                return _DisplayCopyrightAccessFlag;
            }
            set
            {
                if (_DisplayCopyrightAccessFlag != value)
                {
                    OnDisplayCopyrightAccessFlagChanging(value);
                    ReportPropertyChanging("DisplayCopyrightAccessFlag");
                    _DisplayCopyrightAccessFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayCopyrightAccessFlag");
                    OnDisplayCopyrightAccessFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayCopyrightAccessFlag;
        partial void OnDisplayCopyrightAccessFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayCopyrightAccessFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CopyrightText
        {
            get
            {
                return _CopyrightText;
            }
            set
            {
                if (_CopyrightText != value)
                {
                    OnCopyrightTextChanging(value);
                    ReportPropertyChanging("CopyrightText");
                    _CopyrightText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CopyrightText");
                    OnCopyrightTextChanged();
                }
            }
        }
        private global::System.String _CopyrightText;
        partial void OnCopyrightTextChanging(global::System.String value);
        partial void OnCopyrightTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_AllowPrintFlag != value)
                {
                    OnAllowPrintFlagChanging(value);
                    ReportPropertyChanging("AllowPrintFlag");
                    _AllowPrintFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPrintFlag");
                    OnAllowPrintFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowPrintFlag;
        partial void OnAllowPrintFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowPrintFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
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
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput")]
        public GetDcdFileInfoListOutput FileInfos
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetDcdFileInfoListOutput> FileInfosReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput", value);
                }
            }
        }

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName=@"Milerel.DataServices.EF.Model.Base.DataModel", Name=@"DeleteCusImageInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DeleteCusImageInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DeleteCusImageInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static DeleteCusImageInput CreateDeleteCusImageInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String AddedOrModifiedBy)
        {
            DeleteCusImageInput deleteCusImageInput = new DeleteCusImageInput();
            deleteCusImageInput.InternalKey = InternalKey;
            deleteCusImageInput.NavigationKey = NavigationKey;
            deleteCusImageInput.MasterCustomerId = MasterCustomerId;
            deleteCusImageInput.SubCustomerId = SubCustomerId;
            deleteCusImageInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return deleteCusImageInput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion


    }

    #endregion

    
}

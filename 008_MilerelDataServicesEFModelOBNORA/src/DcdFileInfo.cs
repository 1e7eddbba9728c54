/*
 * Holds one record of 28 scalar values, keyed by the string InternalKey, plus one link to a
 * GetDcdFileInfoListOutput entity. CreateDcdFileInfo fills every scalar through its public setter,
 * so building an object follows the same path as editing one later. Each setter compares the
 * incoming value with its backing field and acts only on a real change. It then runs a partial
 * Changing hook, calls ReportPropertyChanging, stores the value through
 * StructuralObject.SetValidValue, calls ReportPropertyChanged and runs a partial Changed hook. The
 * two navigation members read and write the link through the relationship manager, using one fixed
 * relationship name and role name.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
 
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DcdFileInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DcdFileInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DcdFileInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="OrderDate">Initial value of the OrderDate property.</param>
        /// <param name="DocumentTitle">Initial value of the DocumentTitle property.</param>
        /// <param name="FileId">Initial value of the FileId property.</param>
        /// <param name="FileName">Initial value of the FileName property.</param>
        /// <param name="FileStatus">Initial value of the FileStatus property.</param>
        /// <param name="DownloadUntilDate">Initial value of the DownloadUntilDate property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="NumberOfDownloadsPurchased">Initial value of the NumberOfDownloadsPurchased property.</param>
        /// <param name="DownloadsCount">Initial value of the DownloadsCount property.</param>
        /// <param name="LimitedDownloadsFlag">Initial value of the LimitedDownloadsFlag property.</param>
        /// <param name="DownloadsAllowed">Initial value of the DownloadsAllowed property.</param>
        /// <param name="OrderValidFrom">Initial value of the OrderValidFrom property.</param>
        /// <param name="OrderValidTo">Initial value of the OrderValidTo property.</param>
        /// <param name="AccessDownloadFlag">Initial value of the AccessDownloadFlag property.</param>
        /// <param name="AccessViewFlag">Initial value of the AccessViewFlag property.</param>
        /// <param name="ContentTypeCode">Initial value of the ContentTypeCode property.</param>
        /// <param name="DisplayWatermarkFlag">Initial value of the DisplayWatermarkFlag property.</param>
        /// <param name="WatermarkText">Initial value of the WatermarkText property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="ContentSourceCode">Initial value of the ContentSourceCode property.</param>
        /// <param name="DisplayCopyrightAccessFlag">Initial value of the DisplayCopyrightAccessFlag property.</param>
        /// <param name="CopyrightText">Initial value of the CopyrightText property.</param>
        /// <param name="AllowPrintFlag">Initial value of the AllowPrintFlag property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static DcdFileInfo CreateDcdFileInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Decimal OrderLineNumber, global::System.DateTime OrderDate, global::System.String DocumentTitle, global::System.Int64 FileId, global::System.String FileName, global::System.String FileStatus, global::System.DateTime DownloadUntilDate, global::System.Int64 ProductId, global::System.Int64 NumberOfDownloadsPurchased, global::System.Int64 DownloadsCount, global::System.Boolean LimitedDownloadsFlag, global::System.Int64 DownloadsAllowed, global::System.DateTime OrderValidFrom, global::System.DateTime OrderValidTo, global::System.Boolean AccessDownloadFlag, global::System.Boolean AccessViewFlag, global::System.String ContentTypeCode, global::System.Boolean DisplayWatermarkFlag, global::System.String WatermarkText, global::System.String Description, global::System.String ContentSourceCode, global::System.Boolean DisplayCopyrightAccessFlag, global::System.String CopyrightText, global::System.Boolean AllowPrintFlag, global::System.Boolean operationResult)
        {
            // The object is filled through the setters, not the backing fields, so each assignment
            // below runs the setter's comparison first. Every string field starts null, so passing
            // null for any string argument, InternalKey included, equals the current field. That
            // setter then returns without hooks, reports or SetValidValue, and the property stays
            // null with no exception.
            DcdFileInfo dcdFileInfo = new DcdFileInfo();
            dcdFileInfo.InternalKey = InternalKey;
            dcdFileInfo.NavigationKey = NavigationKey;
            dcdFileInfo.OrderNumber = OrderNumber;
            // OrderLineNumber is the only non-nullable value type in this entity, and its field
            // starts at 0. Passing 0m here therefore matches the default, and the setter does
            // nothing. Any other amount fires the full notification sequence.
            dcdFileInfo.OrderLineNumber = OrderLineNumber;
            // From here on, every DateTime, Int64 or Boolean argument is a plain value assigned to
            // a Nullable property, and the implicit conversion wraps it. For example, an OrderDate
            // passed in ends with OrderDate.HasValue true. An object made by this factory never
            // starts with those properties null, and each such assignment counts as a change from
            // the initial null.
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
            // operationResult is set last, like any other scalar. Nothing in the factory reads one
            // value to derive another, so the order of these assignments changes only the order in
            // which notifications are raised.
            dcdFileInfo.operationResult = operationResult;
            return dcdFileInfo;
        }
        #endregion
            #region Primitive Properties
        
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the entity key in the model. Its setter is the
        /// only one in this class that passes false to SetValidValue, so assigning null over a
        /// non-null key throws. Null over null never reaches that check, because the comparison
        /// skips it first.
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
                // String != compares contents, not references. Assigning an equal string built
                // elsewhere raises no events and keeps the existing instance in the field.
                if (_InternalKey != value)
                {
                    // The hook receives the incoming value while _InternalKey still holds the old
                    // one, so a hook body can compare the two. If it throws, the change is
                    // abandoned before any report is sent or the field is touched.
                    OnInternalKeyChanging(value);
                    // ReportPropertyChanging must run before the field is overwritten, so change
                    // tracking sees the value about to be replaced. ReportPropertyChanged, after
                    // the store, then reports the completed change. Swapping either call with the
                    // assignment would report around the wrong value.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the new value is stored and reported, so a
                    // hook body reading InternalKey here sees the new key.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field that the getter returns directly; code that writes it instead of the
        /// property bypasses the hooks, the reports and the null check.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// A partial void method with no body is dropped together with its calls, arguments
        /// included. These hooks cost nothing until a body is given.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// NavigationKey is optional in both the attribute and the setter, which passes true to
        /// SetValidValue. Null can therefore replace any stored string, firing every notification,
        /// while null over null is skipped.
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
        /// The attribute marks OrderNumber as not nullable, yet the setter passes true to
        /// SetValidValue. The setter itself therefore stores null when given one after a non-null
        /// value.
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
        /// A non-nullable decimal whose != test compares numerically. 1.0m and 1.00m count as
        /// equal, so assigning 1.00m after 1.0m is skipped and the field keeps the scale of the
        /// earlier value.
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
                    // The decimal overload of SetValidValue takes no nullability flag, because a
                    // decimal can never be null.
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
        /// Nullable DateTime compared with lifted !=: two nulls are equal, and null against any
        /// date is a change. Clearing a stored date to null therefore fires both hooks and both
        /// reports.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                // DateTime equality looks only at ticks. A new value with the same ticks but a
                // different DateTimeKind is treated as unchanged and is not stored.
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
        private global::System.Nullable<global::System.DateTime> _OrderDate;
        partial void OnOrderDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnOrderDateChanged();
    
        /// <summary>
        /// DocumentTitle is optional and accepts null. Comparison is ordinal and case-sensitive, so
        /// a change of letter case alone counts as a change and is reported.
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
        /// Nullable Int64. After CreateDcdFileInfo, FileId always holds a number, but a later null
        /// assignment passes the != test and is accepted by the Nullable overload of SetValidValue.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> FileId
        {
            get
            {
                return _FileId;
            }
            set
            {
                // Starting from a null _FileId, assigning null is skipped, assigning 5 fires both
                // hooks and both reports, and assigning 5 again is skipped.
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
        private global::System.Nullable<global::System.Int64> _FileId;
        partial void OnFileIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnFileIdChanged();
    
        /// <summary>
        /// FileName takes any string or null, with no format or length check in this setter.
        /// Validation of names, if any, lies outside this property.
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
        /// FileStatus is stored as free text. The setter compares only for change and does not
        /// restrict which strings may appear.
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
        /// DownloadUntilDate is stored independently of the order dates; this entity compares it
        /// with no other date.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> DownloadUntilDate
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
        private global::System.Nullable<global::System.DateTime> _DownloadUntilDate;
        partial void OnDownloadUntilDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnDownloadUntilDateChanged();
    
        /// <summary>
        /// Nullable Int64 with no range check, so zero or negative identifiers are stored exactly
        /// as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductId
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
        private global::System.Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// Stored on its own, with no comparison to DownloadsCount or DownloadsAllowed in this
        /// class. A count above the purchased number is accepted without complaint.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> NumberOfDownloadsPurchased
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
        private global::System.Nullable<global::System.Int64> _NumberOfDownloadsPurchased;
        partial void OnNumberOfDownloadsPurchasedChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnNumberOfDownloadsPurchasedChanged();
    
        /// <summary>
        /// DownloadsCount is a plain settable value; the entity never increments it itself. Callers
        /// must assign the new total, and assigning the same total again is skipped.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> DownloadsCount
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
        private global::System.Nullable<global::System.Int64> _DownloadsCount;
        partial void OnDownloadsCountChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnDownloadsCountChanged();
    
        /// <summary>
        /// Nullable Boolean gives three states. Null, false and true are all distinct to the !=
        /// test, so moving from false to null fires the notifications.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> LimitedDownloadsFlag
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
        private global::System.Nullable<global::System.Boolean> _LimitedDownloadsFlag;
        partial void OnLimitedDownloadsFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnLimitedDownloadsFlagChanged();
    
        /// <summary>
        /// The setter enforces no link between DownloadsAllowed and LimitedDownloadsFlag. Either
        /// can be set while the other is null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> DownloadsAllowed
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
        private global::System.Nullable<global::System.Int64> _DownloadsAllowed;
        partial void OnDownloadsAllowedChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnDownloadsAllowedChanged();
    
        /// <summary>
        /// OrderValidFrom and OrderValidTo are stored independently. A From value later than the To
        /// value is accepted as given, because no ordering is checked here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OrderValidFrom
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
        private global::System.Nullable<global::System.DateTime> _OrderValidFrom;
        partial void OnOrderValidFromChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnOrderValidFromChanged();
    
        /// <summary>
        /// Nullable DateTime with the same tick-only comparison as the other dates. Setting an
        /// identical instant in a different Kind is skipped.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OrderValidTo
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
        private global::System.Nullable<global::System.DateTime> _OrderValidTo;
        partial void OnOrderValidToChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnOrderValidToChanged();
    
        /// <summary>
        /// One of several independent nullable flags. A null here is distinct from false, so code
        /// reading it must decide how to treat the null state.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AccessDownloadFlag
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
        private global::System.Nullable<global::System.Boolean> _AccessDownloadFlag;
        partial void OnAccessDownloadFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAccessDownloadFlagChanged();
    
        /// <summary>
        /// AccessViewFlag is stored separately from AccessDownloadFlag, and any combination of the
        /// two, including both null, is allowed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AccessViewFlag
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
        private global::System.Nullable<global::System.Boolean> _AccessViewFlag;
        partial void OnAccessViewFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAccessViewFlagChanged();
    
        /// <summary>
        /// ContentTypeCode and ContentSourceCode are unvalidated strings. The setter accepts any
        /// code text, or null.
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
        /// The flag and WatermarkText are stored independently. Text may be present while this flag
        /// is false or null, and the reverse.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayWatermarkFlag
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
        private global::System.Nullable<global::System.Boolean> _DisplayWatermarkFlag;
        partial void OnDisplayWatermarkFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayWatermarkFlagChanged();
    
        /// <summary>
        /// Optional string set through SetValidValue with true. Null over a stored text fires the
        /// notifications and clears it.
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
        /// Description follows the same optional-string rules as the other text fields: change-only
        /// notification and null permitted.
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
        /// Optional code string. As with every setter here, the Changing hook sees the new value
        /// before anything else happens.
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayCopyrightAccessFlag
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
        private global::System.Nullable<global::System.Boolean> _DisplayCopyrightAccessFlag;
        partial void OnDisplayCopyrightAccessFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayCopyrightAccessFlagChanged();
    
        /// <summary>
        /// Optional string; an unchanged value raises nothing, and any other value, null included,
        /// is stored and reported.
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
        /// AllowPrintFlag accepts null, false or true, each counted as distinct, so every
        /// transition between them is reported.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowPrintFlag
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
        private global::System.Nullable<global::System.Boolean> _AllowPrintFlag;
        partial void OnAllowPrintFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowPrintFlagChanged();
    
        /// <summary>
        /// operationResult is lower-case like no other member. The string passed to
        /// ReportPropertyChanging and ReportPropertyChanged matches it exactly, and must stay in
        /// step with the property name, case included, because change reporting identifies the
        /// property by that string.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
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
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// XmlIgnore and SoapIgnore keep FileInfos out of XML and SOAP serialization, while
        /// DataMember keeps it in data-contract serialization. With IsReference=true on the class,
        /// that serializer writes a shared or cyclic object once and refers to it afterwards.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutput FileInfos
        {
            get
            {
                // The EntityReference is looked up on every call, by relationship name and role
                // name. Its Value is null when no related GetDcdFileInfoListOutput is present.
                // These strings are repeated in all three accessors and must match each other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput").Value;
            }
            // Assigning through Value changes which GetDcdFileInfoListOutput this entity is linked
            // to. Assigning null removes the link, not the related object.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides this member from designer property grids. It exposes the same
        /// EntityReference that FileInfos reads, so reference members such as Load or IsLoaded are
        /// reached through it.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutput> FileInfosReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput");
            }
            set
            {
                // A null assignment is ignored, so this setter cannot clear the reference. A
                // non-null reference is attached under the same relationship and role names, so
                // one set by the data-contract serializer through DataMember ends up wired to this
                // entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "GetDcdFileInfoListOutput", value);
                }
            }
        }

        #endregion

    }
}

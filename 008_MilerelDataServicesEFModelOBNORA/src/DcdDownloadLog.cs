#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DcdDownloadLog")]
    [global::System.Serializable()]
    public partial class DcdDownloadLog : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DcdDownloadLog object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="SendLogId">Initial value of the SendLogId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="BytesSent">Initial value of the BytesSent property.</param>
        /// <param name="DocumentTitle">Initial value of the DocumentTitle property.</param>
        /// <param name="FileId">Initial value of the FileId property.</param>
        /// <param name="FileSize">Initial value of the FileSize property.</param>
        /// <param name="FileToSend">Initial value of the FileToSend property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="RemoteIp">Initial value of the RemoteIp property.</param>
        /// <param name="StatusDate">Initial value of the StatusDate property.</param>
        /// <param name="StatusString">Initial value of the StatusString property.</param>
        /// <param name="StartTime">Initial value of the StartTime property.</param>
        /// <param name="EndTime">Initial value of the EndTime property.</param>
        public static DcdDownloadLog CreateDcdDownloadLog(string EntityGUID, decimal SendLogId, string AddedBy, string ChangedBy, decimal BytesSent, string DocumentTitle, decimal FileId, decimal FileSize, string FileToSend, string MasterCustomerId, int SubCustomerId, string OrderNumber, int OrderLineNumber, long ProductId, string RemoteIp, global::System.DateTime StatusDate, string StatusString, global::System.DateTime StartTime, global::System.DateTime EndTime)
        {
            // The object is built with the parameterless constructor and then filled through the
            // public setters, so each assignment runs the same hooks and change reports as a later
            // assignment would. Because the fields start at their defaults, a parameter equal to
            // the default does not pass the setter's inequality check. For example, SendLogId = 0
            // or AddedBy = null leaves that field as it is and raises no notification.
            DcdDownloadLog dcdDownloadLog = new DcdDownloadLog();
            dcdDownloadLog.EntityGUID = EntityGUID;
            // SendLogId is the entity key, so callers are expected to pass a value that identifies
            // this row.
            dcdDownloadLog.SendLogId = SendLogId;
            dcdDownloadLog.AddedBy = AddedBy;
            dcdDownloadLog.ChangedBy = ChangedBy;
            // The non-nullable decimal converts implicitly to decimal?, so every instance from
            // this factory has a non-null BytesSent; to store null, set the property afterwards.
            dcdDownloadLog.BytesSent = BytesSent;
            dcdDownloadLog.DocumentTitle = DocumentTitle;
            // FileId and FileSize follow the same rule: the factory always stores a number, even
            // 0, never null.
            dcdDownloadLog.FileId = FileId;
            dcdDownloadLog.FileSize = FileSize;
            dcdDownloadLog.FileToSend = FileToSend;
            dcdDownloadLog.MasterCustomerId = MasterCustomerId;
            // int becomes int? here, so SubCustomerId, and OrderLineNumber below, can only be null
            // if reassigned after creation.
            dcdDownloadLog.SubCustomerId = SubCustomerId;
            dcdDownloadLog.OrderNumber = OrderNumber;
            dcdDownloadLog.OrderLineNumber = OrderLineNumber;
            // long converts to long?; passing 0 stores 0, which differs from the null default and
            // therefore raises a change report.
            dcdDownloadLog.ProductId = ProductId;
            dcdDownloadLog.RemoteIp = RemoteIp;
            // StatusDate, StartTime and EndTime are taken as plain DateTime values, so even
            // DateTime.MinValue is stored as a non-null value.
            dcdDownloadLog.StatusDate = StatusDate;
            dcdDownloadLog.StatusString = StatusString;
            dcdDownloadLog.StartTime = StartTime;
            dcdDownloadLog.EndTime = EndTime;
            // The new entity is returned without being attached to or added to any object context.
            return dcdDownloadLog;
        }

        #endregion

        #region Primitive Properties

        #region EntityGUID
     
        /// <summary>
        /// Marks EntityGUID as a nullable, non-key scalar of the entity type. DataMember includes
        /// it in data contract serialization.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String != compares values ordinally. Assigning an equal string held in a
                // different instance does nothing, while a change only in letter case counts as a
                // change.
                if (_EntityGUID != value)
                {
                    // The Changing hook receives the proposed value while the field still holds
                    // the old one, so an implementation can compare the two.
                    OnEntityGUIDChanging(value);
                    // The Changing report must come before the field write and the Changed report
                    // after it; change tracking relies on this order to see the old value first
                    // and the new value second.
                    ReportPropertyChanging("EntityGUID");
                    // The second argument, true, allows null. With false, SetValidValue would
                    // reject a null string with an exception.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Writing this field directly bypasses the setter, so neither the hooks nor the change
        /// reports run and the change is not reported.
        /// </summary>
        private string _EntityGUID;
        /// <summary>
        /// Partial hook declarations. If no other part of this partial class implements them,
        /// calling them has no effect.
        /// </summary>
        partial void OnEntityGUIDChanging(string value);
        partial void OnEntityGUIDChanged();

        #endregion

        #region SendLogId
    
        /// <summary>
        /// The only key property and the only one declared IsNullable=false; its decimal type
        /// already rules out null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public decimal SendLogId
        {
            get
            {
                return _SendLogId;
            }
            set
            {
                // Decimal equality is numeric, so assigning 1.00m when 1.0m is stored counts as no
                // change and keeps the stored scale.
                if (_SendLogId != value)
                {
                    OnSendLogIdChanging(value);
                    ReportPropertyChanging("SendLogId");
                    // This SetValidValue overload has no nullability flag because a decimal cannot
                    // be null.
                    _SendLogId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SendLogId");
                    OnSendLogIdChanged();
                }
            }
        }
        /// <summary>
        /// Stays 0 until a value is assigned, which is also what the factory's comparison starts
        /// from.
        /// </summary>
        private decimal _SendLogId;
        partial void OnSendLogIdChanging(decimal value);
        partial void OnSendLogIdChanged();

        #endregion

        #region AddedBy
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // AddedBy follows the string pattern: an ordinal comparison, then a
                // nullable-allowed store.
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private string _AddedBy;
        partial void OnAddedByChanging(string value);
        partial void OnAddedByChanged();

        #endregion

        #region ChangedBy
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                // ChangedBy is set independently of AddedBy; no code in this class sets one from
                // the other.
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private string _ChangedBy;
        partial void OnChangedByChanging(string value);
        partial void OnChangedByChanged();

        #endregion

        #region BytesSent
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<decimal> BytesSent
        {
            get
            {
                return _BytesSent;
            }
            set
            {
                // Lifted != on decimal?: null against null is equal and skips the update, while
                // null against 0 differs, so moving from null to 0 raises both reports.
                if (_BytesSent != value)
                {
                    OnBytesSentChanging(value);
                    ReportPropertyChanging("BytesSent");
                    // Passes the nullable value through unchanged, including null.
                    _BytesSent = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BytesSent");
                    OnBytesSentChanged();
                }
            }
        }
        private Nullable<decimal> _BytesSent;
        partial void OnBytesSentChanging(Nullable<decimal> value);
        partial void OnBytesSentChanged();

        #endregion

        #region DocumentTitle
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string DocumentTitle
        {
            get
            {
                return _DocumentTitle;
            }
            set
            {
                // DocumentTitle accepts null and strings of any length; no length or content check
                // happens in this setter.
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
        private string _DocumentTitle;
        partial void OnDocumentTitleChanging(string value);
        partial void OnDocumentTitleChanged();

        #endregion

        #region FileId
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<decimal> FileId
        {
            get
            {
                return _FileId;
            }
            set
            {
                // FileId is nullable here even though the factory always supplies a number.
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
        private Nullable<decimal> _FileId;
        partial void OnFileIdChanging(Nullable<decimal> value);
        partial void OnFileIdChanged();

        #endregion

        #region FileSize
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<decimal> FileSize
        {
            get
            {
                return _FileSize;
            }
            set
            {
                if (_FileSize != value)
                {
                    OnFileSizeChanging(value);
                    ReportPropertyChanging("FileSize");
                    // FileSize uses the same nullable-decimal comparison as BytesSent; setting
                    // 2048 when 2048 is stored does nothing.
                    _FileSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FileSize");
                    OnFileSizeChanged();
                }
            }
        }
        private Nullable<decimal> _FileSize;
        partial void OnFileSizeChanging(Nullable<decimal> value);
        partial void OnFileSizeChanged();

        #endregion

        #region FileToSend
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string FileToSend
        {
            get
            {
                return _FileToSend;
            }
            set
            {
                if (_FileToSend != value)
                {
                    OnFileToSendChanging(value);
                    ReportPropertyChanging("FileToSend");
                    // The true flag lets FileToSend be cleared to null.
                    _FileToSend = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FileToSend");
                    OnFileToSendChanged();
                }
            }
        }
        private string _FileToSend;
        partial void OnFileToSendChanging(string value);
        partial void OnFileToSendChanged();

        #endregion

        #region MasterCustomerId
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // MasterCustomerId is a string, compared ordinally like the other string
                // properties.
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
        private string _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();

        #endregion

        #region SubCustomerId
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<int> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on int?: going from 5 to null counts as a change; going from
                // null to null does not.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // Passes the int? value through, with null kept as null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<int> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<int> value);
        partial void OnSubCustomerIdChanged();

        #endregion

        #region OrderNumber
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string OrderNumber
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
                    // OrderNumber is stored as a string, so values like "007" and "7" are
                    // different values here.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private string _OrderNumber;
        partial void OnOrderNumberChanging(string value);
        partial void OnOrderNumberChanged();

        #endregion

        #region OrderLineNumber
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<int> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // OrderLineNumber uses the same int? pattern as SubCustomerId.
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
        private Nullable<int> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<int> value);
        partial void OnOrderLineNumberChanged();

        #endregion

        #region ProductId
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<long> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted comparison on long?; for example, 42 against 42 skips the hooks and
                // reports.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The long? value passes through unchanged.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<long> _ProductId;
        partial void OnProductIdChanging(Nullable<long> value);
        partial void OnProductIdChanged();

        #endregion

        #region RemoteIp
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string RemoteIp
        {
            get
            {
                return _RemoteIp;
            }
            set
            {
                // RemoteIp is stored as given; no address format is checked in this setter.
                if (_RemoteIp != value)
                {
                    OnRemoteIpChanging(value);
                    ReportPropertyChanging("RemoteIp");
                    _RemoteIp = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RemoteIp");
                    OnRemoteIpChanged();
                }
            }
        }
        private string _RemoteIp;
        partial void OnRemoteIpChanging(string value);
        partial void OnRemoteIpChanged();

        #endregion

        #region StatusDate
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> StatusDate
        {
            get
            {
                return _StatusDate;
            }
            set
            {
                // DateTime? equality compares ticks only and ignores DateTimeKind. A value with
                // the same ticks but a different Kind is treated as unchanged and is not stored.
                if (_StatusDate != value)
                {
                    OnStatusDateChanging(value);
                    ReportPropertyChanging("StatusDate");
                    // Passes the nullable DateTime through, so the stored Kind is whatever the
                    // caller supplied.
                    _StatusDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StatusDate");
                    OnStatusDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _StatusDate;
        partial void OnStatusDateChanging(Nullable<global::System.DateTime> value);
        partial void OnStatusDateChanged();

        #endregion

        #region StatusString
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string StatusString
        {
            get
            {
                return _StatusString;
            }
            set
            {
                // StatusString is independent of StatusDate; setting one never updates the other.
                if (_StatusString != value)
                {
                    OnStatusStringChanging(value);
                    ReportPropertyChanging("StatusString");
                    _StatusString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StatusString");
                    OnStatusStringChanged();
                }
            }
        }
        private string _StatusString;
        partial void OnStatusStringChanging(string value);
        partial void OnStatusStringChanged();

        #endregion

        #region StartTime
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartTime
        {
            get
            {
                return _StartTime;
            }
            set
            {
                // Same tick-based comparison as StatusDate, so a StartTime that differs only in
                // Kind is not stored.
                if (_StartTime != value)
                {
                    OnStartTimeChanging(value);
                    ReportPropertyChanging("StartTime");
                    _StartTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartTime");
                    OnStartTimeChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _StartTime;
        partial void OnStartTimeChanging(Nullable<global::System.DateTime> value);
        partial void OnStartTimeChanged();

        #endregion

        #region EndTime
     
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndTime
        {
            get
            {
                return _EndTime;
            }
            set
            {
                // EndTime is set separately from StartTime; no code in this class compares the two
                // values.
                if (_EndTime != value)
                {
                    OnEndTimeChanging(value);
                    ReportPropertyChanging("EndTime");
                    _EndTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndTime");
                    OnEndTimeChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned through the setter or the factory.
        /// </summary>
        private Nullable<global::System.DateTime> _EndTime;
        partial void OnEndTimeChanging(Nullable<global::System.DateTime> value);
        partial void OnEndTimeChanged();

        #endregion
    
        #endregion

    }

    #endregion

    
}

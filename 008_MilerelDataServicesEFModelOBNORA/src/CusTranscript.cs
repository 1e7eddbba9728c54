/*
 * Represents one transcript row as an Entity Framework entity. A static factory builds a filled
 * instance, and each scalar property keeps its value in a private field behind a setter that runs
 * the same sequence. If the new value equals the stored one, the setter returns at once. Otherwise
 * it calls the partial Changing hook, reports the change as starting, stores the value through
 * StructuralObject.SetValidValue, reports it finished, and calls the partial Changed hook. The
 * long TranscriptCustomerTranscriptId is the entity key and the only property mapped as
 * non-nullable; every other property accepts null.
 */
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts	

    /// <summary>
    /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.CusTranscript in the schema.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusTranscript")]
    public partial class CusTranscript : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Creates an instance and fills all 25 scalar properties in one call. Each assignment goes
        /// through the public setter, so the hooks and change reports run wherever the argument
        /// differs from the field default. An argument equal to that default, such as null for a
        /// string or 0 for the key, stops at the setter guard. The int, decimal and DateTime
        /// parameters convert implicitly to the Nullable property types. This path therefore never
        /// leaves SubCustomerId, CECredits or the four dates null; for example, CECredits = 1.5m is
        /// stored as a decimal? holding 1.5.
        /// </summary>
        public static CusTranscript CreateCusTranscript(string EntityGUID, long TranscriptCustomerTranscriptId, string AddedBy, string ChangedBy, string MasterCustomerId, int SubCustomerId, string ProgramTitle, string ProgramID, string CourseCode, string CourseTypeCode, string ExamCode, string ExamFormId, string CECreditTypeCode, decimal CECredits, string GradeCode, string Comments, string AdHocActivityDescription, string ActivityTypeCode, global::System.DateTime CECreditDate, global::System.DateTime CertificateDate, string CertificationCode, string ContentTypeCode, global::System.DateTime EndDate, global::System.DateTime StartDate, string SponsorName)
        {
            // The parameterless constructor leaves every field at its default, and the new object
            // belongs to no context until a caller adds it.
            CusTranscript cusTranscript = new CusTranscript();
            cusTranscript.EntityGUID = EntityGUID;
            cusTranscript.TranscriptCustomerTranscriptId = TranscriptCustomerTranscriptId;
            cusTranscript.AddedBy = AddedBy;
            cusTranscript.ChangedBy = ChangedBy;
            cusTranscript.MasterCustomerId = MasterCustomerId;
            cusTranscript.SubCustomerId = SubCustomerId;
            cusTranscript.ProgramTitle = ProgramTitle;
            cusTranscript.ProgramID = ProgramID;
            cusTranscript.CourseCode = CourseCode;
            cusTranscript.CourseTypeCode = CourseTypeCode;
            cusTranscript.ExamCode = ExamCode;
            cusTranscript.ExamFormId = ExamFormId;
            cusTranscript.CECreditTypeCode = CECreditTypeCode;
            cusTranscript.CECredits = CECredits;
            cusTranscript.GradeCode = GradeCode;
            cusTranscript.Comments = Comments;
            cusTranscript.AdHocActivityDescription = AdHocActivityDescription;
            cusTranscript.ActivityTypeCode = ActivityTypeCode;
            cusTranscript.CECreditDate = CECreditDate;
            cusTranscript.CertificateDate = CertificateDate;
            cusTranscript.CertificationCode = CertificationCode;
            cusTranscript.ContentTypeCode = ContentTypeCode;
            cusTranscript.EndDate = EndDate;
            cusTranscript.StartDate = StartDate;
            cusTranscript.SponsorName = SponsorName;
            return cusTranscript;
        }
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for EntityGUID in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String != compares by value, not by reference, so assigning an equal string, or
                // null over null, leaves the field alone and raises no hooks or notifications.
                // Example: with _EntityGUID holding "a1", assigning "a1" again returns here, while
                // "A1" goes on, because the comparison is case-sensitive.
                if (_EntityGUID != value)
                {
                    // Runs before anything is reported or stored, so an implementation sees the
                    // old field value next to the incoming one and can throw to stop the
                    // assignment. If the partial method has no implementation, the call does
                    // nothing.
                    OnEntityGUIDChanging(value);
                    // Has to come before the field write so the change tracker can capture the
                    // original value. The string must match the property name exactly, because
                    // tracking resolves the member by it.
                    ReportPropertyChanging("EntityGUID");
                    // Passing true marks the string as nullable, so SetValidValue accepts null and
                    // returns the value as given instead of throwing.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    // Fires only after the field holds the new value, which is when a tracked
                    // entity can record this property as modified.
                    ReportPropertyChanged("EntityGUID");
                    // Comes last, after both notifications, so an implementation reacts to the
                    // committed value.
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing store read by the getter. Writing it directly skips the hooks and change
        /// reports, so a tracked entity would not notice the change.
        /// </summary>
        private string _EntityGUID;
        /// <summary>
        /// Both hooks return void, so an implementation can only observe the change or throw; it
        /// cannot substitute a different value.
        /// </summary>
        partial void OnEntityGUIDChanging(string value);
        partial void OnEntityGUIDChanged();
    
        /// <summary>
        /// There are no comments for TranscriptCustomerTranscriptId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public long TranscriptCustomerTranscriptId
        {
            get
            {
                return _TranscriptCustomerTranscriptId;
            }
            set
            {
                // Plain long comparison: assigning the current number, including 0 on a new
                // instance, returns early without any notification.
                if (_TranscriptCustomerTranscriptId != value)
                {
                    OnTranscriptCustomerTranscriptIdChanging(value);
                    // Because this is the key property, EF rejects the change at this report for
                    // an entity tracked as unchanged or modified, and the Changing hook has
                    // already run by then. The key should therefore be set before the entity is
                    // attached.
                    ReportPropertyChanging("TranscriptCustomerTranscriptId");
                    // The one-argument overload for value types returns the value unchanged; a
                    // long cannot be null, so there is nothing to check.
                    _TranscriptCustomerTranscriptId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TranscriptCustomerTranscriptId");
                    OnTranscriptCustomerTranscriptIdChanged();
                }
            }
        }
        /// <summary>
        /// Starts at 0 on a new instance, and the setter guard treats 0 as already assigned.
        /// </summary>
        private long _TranscriptCustomerTranscriptId;
        /// <summary>
        /// The hook takes long rather than long?, matching the non-nullable key.
        /// </summary>
        partial void OnTranscriptCustomerTranscriptIdChanging(long value);
        partial void OnTranscriptCustomerTranscriptIdChanged();
    
        /// <summary>
        /// There are no comments for AddedBy in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Same value guard as EntityGUID: writing an identical user name again raises no
                // notifications, so repeated writes do not mark the entity modified.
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
    
        /// <summary>
        /// There are no comments for ChangedBy in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Null is accepted, so clearing this value reports a change like any other
                    // assignment.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private string _ChangedBy;
        partial void OnChangedByChanging(string value);
        partial void OnChangedByChanged();
    
        /// <summary>
        /// There are no comments for MasterCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // The comparison is ordinal and case-sensitive, so values that differ only in
                // letter case or trailing spaces count as changes.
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
    
        /// <summary>
        /// There are no comments for SubCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<int> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on int?: null against null counts as equal and returns early.
                // Null against 0 counts as unequal, so assigning 0 to a fresh instance does report
                // a change.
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
        /// <summary>
        /// Starts null on a new instance, whereas the factory's int parameter always supplies a
        /// number.
        /// </summary>
        private Nullable<int> _SubCustomerId;
        /// <summary>
        /// The hook parameter is int?, so an implementation must handle null.
        /// </summary>
        partial void OnSubCustomerIdChanging(Nullable<int> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for ProgramTitle in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ProgramTitle
        {
            get
            {
                return _ProgramTitle;
            }
            set
            {
                if (_ProgramTitle != value)
                {
                    OnProgramTitleChanging(value);
                    ReportPropertyChanging("ProgramTitle");
                    // Strings carry no length or content check at this point; SetValidValue with
                    // true only governs null.
                    _ProgramTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTitle");
                    OnProgramTitleChanged();
                }
            }
        }
        private string _ProgramTitle;
        partial void OnProgramTitleChanging(string value);
        partial void OnProgramTitleChanged();
    
        /// <summary>
        /// There are no comments for ProgramID in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ProgramID
        {
            get
            {
                return _ProgramID;
            }
            set
            {
                if (_ProgramID != value)
                {
                    OnProgramIDChanging(value);
                    ReportPropertyChanging("ProgramID");
                    // Stored as whatever string is given; no link to any program record is checked
                    // or resolved here.
                    _ProgramID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramID");
                    OnProgramIDChanged();
                }
            }
        }
        private string _ProgramID;
        partial void OnProgramIDChanging(string value);
        partial void OnProgramIDChanged();
    
        /// <summary>
        /// There are no comments for CourseCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CourseCode
        {
            get
            {
                return _CourseCode;
            }
            set
            {
                if (_CourseCode != value)
                {
                    OnCourseCodeChanging(value);
                    ReportPropertyChanging("CourseCode");
                    _CourseCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseCode");
                    // The Changed hook fires once for each effective change and never for a
                    // repeated assignment of the same code.
                    OnCourseCodeChanged();
                }
            }
        }
        private string _CourseCode;
        partial void OnCourseCodeChanging(string value);
        partial void OnCourseCodeChanged();
    
        /// <summary>
        /// There are no comments for CourseTypeCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CourseTypeCode
        {
            get
            {
                return _CourseTypeCode;
            }
            set
            {
                if (_CourseTypeCode != value)
                {
                    OnCourseTypeCodeChanging(value);
                    ReportPropertyChanging("CourseTypeCode");
                    // CourseTypeCode is stored independently of CourseCode; nothing here keeps the
                    // two consistent.
                    _CourseTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseTypeCode");
                    OnCourseTypeCodeChanged();
                }
            }
        }
        private string _CourseTypeCode;
        partial void OnCourseTypeCodeChanging(string value);
        partial void OnCourseTypeCodeChanged();
    
        /// <summary>
        /// There are no comments for ExamCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ExamCode
        {
            get
            {
                return _ExamCode;
            }
            set
            {
                if (_ExamCode != value)
                {
                    OnExamCodeChanging(value);
                    ReportPropertyChanging("ExamCode");
                    // Like every string property here, it is mapped nullable, which matches the
                    // true passed to SetValidValue.
                    _ExamCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExamCode");
                    OnExamCodeChanged();
                }
            }
        }
        private string _ExamCode;
        partial void OnExamCodeChanging(string value);
        partial void OnExamCodeChanged();
    
        /// <summary>
        /// There are no comments for ExamFormId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ExamFormId
        {
            get
            {
                return _ExamFormId;
            }
            set
            {
                if (_ExamFormId != value)
                {
                    OnExamFormIdChanging(value);
                    ReportPropertyChanging("ExamFormId");
                    // ExamFormId is independent of ExamCode; changing one neither clears nor
                    // updates the other.
                    _ExamFormId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExamFormId");
                    OnExamFormIdChanged();
                }
            }
        }
        private string _ExamFormId;
        partial void OnExamFormIdChanging(string value);
        partial void OnExamFormIdChanged();
    
        /// <summary>
        /// There are no comments for CECreditTypeCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CECreditTypeCode
        {
            get
            {
                return _CECreditTypeCode;
            }
            set
            {
                if (_CECreditTypeCode != value)
                {
                    OnCECreditTypeCodeChanging(value);
                    ReportPropertyChanging("CECreditTypeCode");
                    // Notifications are per property, so this setter reports only CECreditTypeCode
                    // even though CECredits is related by name.
                    _CECreditTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CECreditTypeCode");
                    OnCECreditTypeCodeChanged();
                }
            }
        }
        private string _CECreditTypeCode;
        partial void OnCECreditTypeCodeChanging(string value);
        partial void OnCECreditTypeCodeChanged();
    
        /// <summary>
        /// There are no comments for CECredits in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<decimal> CECredits
        {
            get
            {
                return _CECredits;
            }
            set
            {
                // Decimal equality is numeric and ignores scale, so with 1.5m stored, assigning
                // 1.50m returns here and the stored scale stays that of 1.5m.
                if (_CECredits != value)
                {
                    OnCECreditsChanging(value);
                    ReportPropertyChanging("CECredits");
                    // The value-type overload passes null and any decimal through unchanged, so
                    // zero and negative amounts are stored as given.
                    _CECredits = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CECredits");
                    OnCECreditsChanged();
                }
            }
        }
        private Nullable<decimal> _CECredits;
        /// <summary>
        /// The hook receives decimal?, so null must be handled by an implementation.
        /// </summary>
        partial void OnCECreditsChanging(Nullable<decimal> value);
        partial void OnCECreditsChanged();
    
        /// <summary>
        /// There are no comments for GradeCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string GradeCode
        {
            get
            {
                return _GradeCode;
            }
            set
            {
                if (_GradeCode != value)
                {
                    OnGradeCodeChanging(value);
                    ReportPropertyChanging("GradeCode");
                    // Assigning the same grade string again produces no hook calls, which keeps a
                    // re-save of unchanged input from marking the entity modified.
                    _GradeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GradeCode");
                    OnGradeCodeChanged();
                }
            }
        }
        private string _GradeCode;
        partial void OnGradeCodeChanging(string value);
        partial void OnGradeCodeChanged();
    
        /// <summary>
        /// There are no comments for Comments in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    OnCommentsChanging(value);
                    ReportPropertyChanging("Comments");
                    // Any string, including null, is stored without size checks at this layer.
                    _Comments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                    OnCommentsChanged();
                }
            }
        }
        private string _Comments;
        partial void OnCommentsChanging(string value);
        partial void OnCommentsChanged();
    
        /// <summary>
        /// There are no comments for AdHocActivityDescription in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string AdHocActivityDescription
        {
            get
            {
                return _AdHocActivityDescription;
            }
            set
            {
                if (_AdHocActivityDescription != value)
                {
                    OnAdHocActivityDescriptionChanging(value);
                    ReportPropertyChanging("AdHocActivityDescription");
                    // Free text stored as given; comparison is still ordinal, so a whitespace-only
                    // difference counts as a change.
                    _AdHocActivityDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AdHocActivityDescription");
                    OnAdHocActivityDescriptionChanged();
                }
            }
        }
        private string _AdHocActivityDescription;
        partial void OnAdHocActivityDescriptionChanging(string value);
        partial void OnAdHocActivityDescriptionChanged();
    
        /// <summary>
        /// There are no comments for ActivityTypeCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ActivityTypeCode
        {
            get
            {
                return _ActivityTypeCode;
            }
            set
            {
                if (_ActivityTypeCode != value)
                {
                    OnActivityTypeCodeChanging(value);
                    ReportPropertyChanging("ActivityTypeCode");
                    // ActivityTypeCode is not validated against any list here; any string or null
                    // is accepted.
                    _ActivityTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityTypeCode");
                    OnActivityTypeCodeChanged();
                }
            }
        }
        private string _ActivityTypeCode;
        partial void OnActivityTypeCodeChanging(string value);
        partial void OnActivityTypeCodeChanged();
    
        /// <summary>
        /// There are no comments for CECreditDate in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> CECreditDate
        {
            get
            {
                return _CECreditDate;
            }
            set
            {
                // DateTime equality compares ticks only. A value whose only difference from the
                // stored one is Kind (local versus UTC at the same tick count) is treated as
                // unchanged, and the new Kind is not stored.
                if (_CECreditDate != value)
                {
                    OnCECreditDateChanging(value);
                    ReportPropertyChanging("CECreditDate");
                    // The value-type overload stores null or any DateTime unchanged, with no range
                    // check.
                    _CECreditDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CECreditDate");
                    OnCECreditDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CECreditDate;
        partial void OnCECreditDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCECreditDateChanged();
    
        /// <summary>
        /// There are no comments for CertificateDate in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> CertificateDate
        {
            get
            {
                return _CertificateDate;
            }
            set
            {
                // Under the lifted comparison, replacing null with a date, or a date with null,
                // always counts as a change.
                if (_CertificateDate != value)
                {
                    OnCertificateDateChanging(value);
                    ReportPropertyChanging("CertificateDate");
                    _CertificateDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificateDate");
                    OnCertificateDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CertificateDate;
        partial void OnCertificateDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCertificateDateChanged();
    
        /// <summary>
        /// There are no comments for CertificationCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CertificationCode
        {
            get
            {
                return _CertificationCode;
            }
            set
            {
                if (_CertificationCode != value)
                {
                    OnCertificationCodeChanging(value);
                    ReportPropertyChanging("CertificationCode");
                    // Nullable string, stored without checking it against CertificateDate or any
                    // other field.
                    _CertificationCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationCode");
                    OnCertificationCodeChanged();
                }
            }
        }
        private string _CertificationCode;
        partial void OnCertificationCodeChanging(string value);
        partial void OnCertificationCodeChanged();
    
        /// <summary>
        /// There are no comments for ContentTypeCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ContentTypeCode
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
                    // Same guard-then-notify order as the other string properties; an equal code
                    // writes nothing.
                    _ContentTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ContentTypeCode");
                    OnContentTypeCodeChanged();
                }
            }
        }
        private string _ContentTypeCode;
        partial void OnContentTypeCodeChanging(string value);
        partial void OnContentTypeCodeChanged();
    
        /// <summary>
        /// There are no comments for EndDate in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Each date is set independently; this setter enforces no ordering between
                // StartDate and EndDate.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
    
        /// <summary>
        /// There are no comments for StartDate in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                if (_StartDate != value)
                {
                    OnStartDateChanging(value);
                    ReportPropertyChanging("StartDate");
                    // As with EndDate, the value is stored as given and can be any DateTime or
                    // null.
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                    OnStartDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
        partial void OnStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnStartDateChanged();
    
        /// <summary>
        /// There are no comments for SponsorName in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string SponsorName
        {
            get
            {
                return _SponsorName;
            }
            set
            {
                if (_SponsorName != value)
                {
                    OnSponsorNameChanging(value);
                    ReportPropertyChanging("SponsorName");
                    // This is the last scalar property. Its value is stored through the nullable
                    // string overload, so null is allowed.
                    _SponsorName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorName");
                    OnSponsorNameChanged();
                }
            }
        }
        private string _SponsorName;
        partial void OnSponsorNameChanging(string value);
        partial void OnSponsorNameChanged();

        #endregion

    
    }
    
    #endregion

    
}

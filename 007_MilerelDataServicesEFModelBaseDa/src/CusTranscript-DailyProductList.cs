/*
 * Defines two Entity Framework entities from the System.Data.Objects API: a transcript record and
 * a daily product row. Each is built by a static factory that assigns every scalar property
 * through its public setter. Each setter does nothing when the new value equals the stored one.
 * Otherwise it reports the change as pending, passes the value through
 * StructuralObject.SetValidValue, writes the backing field and reports the change as done, which
 * feeds the inherited change tracking. The product row also reaches two parent entities through
 * relationship-manager lookups, keyed by relationship and role names that must match its
 * navigation attributes.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// Transcript entity whose single key is TranscriptCustomerTranscriptId. IsReference=true makes
    /// the data-contract serializer keep object identity, so a graph that reaches the same entity
    /// twice serializes it once instead of duplicating it. Serializable also allows binary
    /// serialization.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusTranscript")]
    public class CusTranscript : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusTranscript object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="TranscriptCustomerTranscriptId">Initial value of the TranscriptCustomerTranscriptId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="ProgramTitle">Initial value of the ProgramTitle property.</param>
        /// <param name="ProgramID">Initial value of the ProgramID property.</param>
        /// <param name="CourseCode">Initial value of the CourseCode property.</param>
        /// <param name="CourseTypeCode">Initial value of the CourseTypeCode property.</param>
        /// <param name="ExamCode">Initial value of the ExamCode property.</param>
        /// <param name="ExamFormId">Initial value of the ExamFormId property.</param>
        /// <param name="CECreditTypeCode">Initial value of the CECreditTypeCode property.</param>
        /// <param name="CECredits">Initial value of the CECredits property.</param>
        /// <param name="GradeCode">Initial value of the GradeCode property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="AdHocActivityDescription">Initial value of the AdHocActivityDescription property.</param>
        /// <param name="ActivityTypeCode">Initial value of the ActivityTypeCode property.</param>
        /// <param name="CECreditDate">Initial value of the CECreditDate property.</param>
        /// <param name="CertificateDate">Initial value of the CertificateDate property.</param>
        /// <param name="CertificationCode">Initial value of the CertificationCode property.</param>
        /// <param name="ContentTypeCode">Initial value of the ContentTypeCode property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="SponsorName">Initial value of the SponsorName property.</param>
        public static CusTranscript CreateCusTranscript(global::System.String EntityGUID, global::System.Int64 TranscriptCustomerTranscriptId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String ProgramTitle, global::System.String ProgramID, global::System.String CourseCode, global::System.String CourseTypeCode, global::System.String ExamCode, global::System.String ExamFormId, global::System.String CECreditTypeCode, global::System.Decimal CECredits, global::System.String GradeCode, global::System.String Comments, global::System.String AdHocActivityDescription, global::System.String ActivityTypeCode, global::System.DateTime CECreditDate, global::System.DateTime CertificateDate, global::System.String CertificationCode, global::System.String ContentTypeCode, global::System.DateTime EndDate, global::System.DateTime StartDate, global::System.String SponsorName)
        {
            // Builds a detached instance by running each value through its property setter rather
            // than writing backing fields. The factory therefore gets the same equality skip,
            // validation and change notifications as later edits. The returned object belongs to
            // no context until the caller attaches or adds it.
            CusTranscript cusTranscript = new CusTranscript();
            // A null EntityGUID on a fresh object matches the null backing field, so the setter's
            // comparison is false and nothing is reported or validated.
            cusTranscript.EntityGUID = EntityGUID;
            // The key field starts at 0, so passing 0 here is skipped by the setter's equality
            // check and leaves the key at its default without any notification.
            cusTranscript.TranscriptCustomerTranscriptId = TranscriptCustomerTranscriptId;
            cusTranscript.AddedBy = AddedBy;
            cusTranscript.ChangedBy = ChangedBy;
            cusTranscript.MasterCustomerId = MasterCustomerId;
            // The Int32 parameter converts implicitly to Nullable<int>, so this factory cannot
            // produce a null SubCustomerId. A caller who needs null must assign the property after
            // creation.
            cusTranscript.SubCustomerId = SubCustomerId;
            cusTranscript.ProgramTitle = ProgramTitle;
            cusTranscript.ProgramID = ProgramID;
            cusTranscript.CourseCode = CourseCode;
            cusTranscript.CourseTypeCode = CourseTypeCode;
            cusTranscript.ExamCode = ExamCode;
            cusTranscript.ExamFormId = ExamFormId;
            cusTranscript.CECreditTypeCode = CECreditTypeCode;
            // A value such as 2.5m arrives as a plain decimal and is stored as a Nullable<decimal>
            // with HasValue true. As with the other value-type parameters, null is only reachable
            // by setting the property afterwards.
            cusTranscript.CECredits = CECredits;
            cusTranscript.GradeCode = GradeCode;
            cusTranscript.Comments = Comments;
            cusTranscript.AdHocActivityDescription = AdHocActivityDescription;
            cusTranscript.ActivityTypeCode = ActivityTypeCode;
            // An unset DateTime argument is stored as DateTime.MinValue with HasValue true, not as
            // null, because the parameter type cannot carry null.
            cusTranscript.CECreditDate = CECreditDate;
            cusTranscript.CertificateDate = CertificateDate;
            cusTranscript.CertificationCode = CertificationCode;
            cusTranscript.ContentTypeCode = ContentTypeCode;
            cusTranscript.EndDate = EndDate;
            cusTranscript.StartDate = StartDate;
            cusTranscript.SponsorName = SponsorName;
            // No check links StartDate to EndDate or the certificate dates. Any pair of dates,
            // including an end before a start, is returned as given.
            return cusTranscript;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// IsNullable=true on this attribute matches the true passed to SetValidValue below. The
        /// EDM metadata and the setter's runtime check must agree on whether null is allowed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EntityGUID
        {
            get
            {
                // Returns the backing field directly, without lazy loading or conversion.
                return _EntityGUID;
            }
            set
            {
                // String inequality compares text, not references. Assigning "A" when "A" is
                // already stored, even as a different string instance, reports nothing.
                if (_EntityGUID != value)
                {
                    // Must come before the field is written: the change tracker reads the
                    // still-unchanged property at this point to record the original value for a
                    // tracked entity.
                    ReportPropertyChanging("EntityGUID");
                    // The second argument true lets null through. The helper returns the value
                    // that is stored.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    // Completes the notification pair opened above. The tracker expects Changed
                    // only after a matching Changing for the same property name, so the two calls
                    // must stay in this order around the write.
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Starts as null, so the first non-null assignment is the first one that raises
        /// notifications.
        /// </summary>
        private global::System.String _EntityGUID;
    
        /// <summary>
        /// Sole entity key of this type, and not nullable. Set it before the object is attached.
        /// Once the entity is tracked, the change tracker refuses changes to a key property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.Int64 TranscriptCustomerTranscriptId
        {
            get
            {
                return _TranscriptCustomerTranscriptId;
            }
            set
            {
                // Plain long comparison. Since the field starts at 0, setting 0 on a new object is
                // a no-op.
                if (_TranscriptCustomerTranscriptId != value)
                {
                    ReportPropertyChanging("TranscriptCustomerTranscriptId");
                    // The Int64 overload takes no nullability flag because a long cannot be null.
                    _TranscriptCustomerTranscriptId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TranscriptCustomerTranscriptId");
                }
            }
        }
        /// <summary>
        /// Backing store for the key. Its default of 0 is a real value and does not mean "not set".
        /// </summary>
        private global::System.Int64 _TranscriptCustomerTranscriptId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Like AddedBy, this audit-style field is only stored here. Nothing in this class fills it
        /// in on change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Stored as an opaque string; this class does not relate it to SubCustomerId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// Nullable in both the model and the CLR type, unlike the factory parameter that feeds it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on Nullable<int>: null against null counts as equal and is
                // skipped, while null against 5, or 5 against null, is a change and is reported.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // This overload passes the nullable value through. Null is accepted here
                    // because the property type allows it.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Default is null, meaning no sub-customer has been set.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProgramTitle
        {
            get
            {
                return _ProgramTitle;
            }
            set
            {
                if (_ProgramTitle != value)
                {
                    ReportPropertyChanging("ProgramTitle");
                    _ProgramTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTitle");
                }
            }
        }
        private global::System.String _ProgramTitle;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProgramID
        {
            get
            {
                return _ProgramID;
            }
            set
            {
                if (_ProgramID != value)
                {
                    ReportPropertyChanging("ProgramID");
                    _ProgramID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramID");
                }
            }
        }
        private global::System.String _ProgramID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CourseCode
        {
            get
            {
                return _CourseCode;
            }
            set
            {
                if (_CourseCode != value)
                {
                    ReportPropertyChanging("CourseCode");
                    _CourseCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseCode");
                }
            }
        }
        private global::System.String _CourseCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CourseTypeCode
        {
            get
            {
                return _CourseTypeCode;
            }
            set
            {
                if (_CourseTypeCode != value)
                {
                    ReportPropertyChanging("CourseTypeCode");
                    _CourseTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseTypeCode");
                }
            }
        }
        private global::System.String _CourseTypeCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ExamCode
        {
            get
            {
                return _ExamCode;
            }
            set
            {
                if (_ExamCode != value)
                {
                    ReportPropertyChanging("ExamCode");
                    _ExamCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExamCode");
                }
            }
        }
        private global::System.String _ExamCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ExamFormId
        {
            get
            {
                return _ExamFormId;
            }
            set
            {
                if (_ExamFormId != value)
                {
                    ReportPropertyChanging("ExamFormId");
                    _ExamFormId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExamFormId");
                }
            }
        }
        private global::System.String _ExamFormId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CECreditTypeCode
        {
            get
            {
                return _CECreditTypeCode;
            }
            set
            {
                if (_CECreditTypeCode != value)
                {
                    ReportPropertyChanging("CECreditTypeCode");
                    _CECreditTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CECreditTypeCode");
                }
            }
        }
        private global::System.String _CECreditTypeCode;
    
        /// <summary>
        /// Nullable decimal. Unlike the other numeric fields here it can carry fractional credits.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> CECredits
        {
            get
            {
                return _CECredits;
            }
            set
            {
                // Decimal equality ignores scale. Replacing 1.0m with 1.00m compares equal, so no
                // change is reported and the stored scale stays 1.0m.
                if (_CECredits != value)
                {
                    ReportPropertyChanging("CECredits");
                    // Null passes through unchanged. A non-null decimal is stored as given, with
                    // no rounding applied in this class.
                    _CECredits = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CECredits");
                }
            }
        }
        private Nullable<global::System.Decimal> _CECredits;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String GradeCode
        {
            get
            {
                return _GradeCode;
            }
            set
            {
                if (_GradeCode != value)
                {
                    ReportPropertyChanging("GradeCode");
                    _GradeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GradeCode");
                }
            }
        }
        private global::System.String _GradeCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    ReportPropertyChanging("Comments");
                    _Comments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }
        private global::System.String _Comments;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AdHocActivityDescription
        {
            get
            {
                return _AdHocActivityDescription;
            }
            set
            {
                if (_AdHocActivityDescription != value)
                {
                    ReportPropertyChanging("AdHocActivityDescription");
                    _AdHocActivityDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AdHocActivityDescription");
                }
            }
        }
        private global::System.String _AdHocActivityDescription;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ActivityTypeCode
        {
            get
            {
                return _ActivityTypeCode;
            }
            set
            {
                if (_ActivityTypeCode != value)
                {
                    ReportPropertyChanging("ActivityTypeCode");
                    _ActivityTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityTypeCode");
                }
            }
        }
        private global::System.String _ActivityTypeCode;
    
        /// <summary>
        /// Nullable DateTime with no time-zone handling in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> CECreditDate
        {
            get
            {
                return _CECreditDate;
            }
            set
            {
                // DateTime comparison uses ticks only and ignores Kind. A value that differs from
                // the stored one only in Kind, for example Utc versus Local at the same ticks, is
                // treated as unchanged and not written.
                if (_CECreditDate != value)
                {
                    ReportPropertyChanging("CECreditDate");
                    _CECreditDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CECreditDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CECreditDate;
    
        /// <summary>
        /// Same comparison rules as CECreditDate. No ordering against the other dates is enforced.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> CertificateDate
        {
            get
            {
                return _CertificateDate;
            }
            set
            {
                if (_CertificateDate != value)
                {
                    ReportPropertyChanging("CertificateDate");
                    _CertificateDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificateDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CertificateDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CertificationCode
        {
            get
            {
                return _CertificationCode;
            }
            set
            {
                if (_CertificationCode != value)
                {
                    ReportPropertyChanging("CertificationCode");
                    _CertificationCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationCode");
                }
            }
        }
        private global::System.String _CertificationCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    ReportPropertyChanging("ContentTypeCode");
                    _ContentTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ContentTypeCode");
                }
            }
        }
        private global::System.String _ContentTypeCode;
    
        /// <summary>
        /// EndDate is independent of StartDate in this class, and either may be null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // The same lifted comparison applies: clearing a null StartDate to null reports
                // nothing.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
    
        /// <summary>
        /// Last scalar property. It follows the same nullable-string pattern as the others.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SponsorName
        {
            get
            {
                return _SponsorName;
            }
            set
            {
                if (_SponsorName != value)
                {
                    ReportPropertyChanging("SponsorName");
                    _SponsorName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorName");
                }
            }
        }
        private global::System.String _SponsorName;

        #endregion

    }
    
    /// <summary>
    /// Daily product row keyed by the string InternalKey. Besides its scalars it has two references
    /// to parent entities, one per relationship, each exposed both as the related object and as its
    /// EntityReference.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DailyProductList")]
    public class DailyProductList : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DailyProductList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="YourPriceRateStructure">Initial value of the YourPriceRateStructure property.</param>
        /// <param name="YourPriceRateCode">Initial value of the YourPriceRateCode property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="RepeatedEventId">Initial value of the RepeatedEventId property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        public static DailyProductList CreateDailyProductList(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String ProductName, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode, global::System.Decimal YourPrice, global::System.String RepeatedEventId, global::System.String CurrencyCode, global::System.DateTime StartDate, global::System.DateTime EndDate)
        {
            // Assigns all eleven scalars through their setters. Like the transcript factory, it
            // leaves both navigation references unset and attaches the object to no context.
            DailyProductList dailyProductList = new DailyProductList();
            // A null key here does not throw: the new object's key field is already null, so the
            // setter's equality check skips SetValidValue. The rejection of null only fires when a
            // non-null key is replaced by null.
            dailyProductList.InternalKey = InternalKey;
            dailyProductList.NavigationKey = NavigationKey;
            // The long argument becomes a non-null Nullable<long>, so ProductId cannot be created
            // as null through this factory.
            dailyProductList.ProductId = ProductId;
            dailyProductList.ProductName = ProductName;
            dailyProductList.YourPriceRateStructure = YourPriceRateStructure;
            dailyProductList.YourPriceRateCode = YourPriceRateCode;
            // A price such as 49.95m is stored as given. No link to CurrencyCode or the rate
            // fields is checked here.
            dailyProductList.YourPrice = YourPrice;
            dailyProductList.RepeatedEventId = RepeatedEventId;
            dailyProductList.CurrencyCode = CurrencyCode;
            dailyProductList.StartDate = StartDate;
            dailyProductList.EndDate = EndDate;
            // StartDate and EndDate are stored without comparing them to each other.
            return dailyProductList;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// String key marked non-nullable. The setter enforces this by passing false to
        /// SetValidValue. Treat it as fixed once the entity is attached, since key properties of
        /// tracked entities cannot be changed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Example: replacing "K1" with "K2" reports a change and stores "K2". Replacing
                // "K1" with null reaches SetValidValue with false, which throws a
                // ConstraintException before the field is written, leaving "K1" in place.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // false forbids null. Because the field is written only after this call
                    // returns, a rejected null leaves the old key stored, though Changing has
                    // already been reported.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Starts null even though the model forbids null, so a new instance is not valid for
        /// saving until a key is assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Nullable and not a key, so rows without a product id are allowed by the model.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted long comparison: null to 0 is a change, while 0 to 0 and null to null are
                // not.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }
        private global::System.String _ProductName;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                if (_YourPriceRateStructure != value)
                {
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String YourPriceRateCode
        {
            get
            {
                return _YourPriceRateCode;
            }
            set
            {
                if (_YourPriceRateCode != value)
                {
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }
        private global::System.String _YourPriceRateCode;
    
        /// <summary>
        /// Nullable decimal price. Same scale-insensitive equality as the transcript credits: 10.0m
        /// to 10.00m is not reported.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RepeatedEventId
        {
            get
            {
                return _RepeatedEventId;
            }
            set
            {
                if (_RepeatedEventId != value)
                {
                    ReportPropertyChanging("RepeatedEventId");
                    _RepeatedEventId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepeatedEventId");
                }
            }
        }
        private global::System.String _RepeatedEventId;
    
        /// <summary>
        /// Free-form string. This class does not validate it as a currency code.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // Lifted comparison on Nullable<DateTime>, ignoring Kind as with the transcript
                // dates.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList")]
        [SoapIgnoreAttribute()]
        public GroupPurchaseCustomerProductList DailyMeetingSubProductList
        {
            // Returns the related parent, or null when no related entity is set, found through the
            // relationship manager by relationship and role name.
            get
            {
                // The relationship name is the namespace-qualified form of the one in the
                // attribute above, and the role is the target end. Both strings must match the
                // model exactly, or the lookup fails at runtime.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList").Value;
            }
            // Assigning Value sets or replaces the single related parent through the
            // EntityReference, so the relationship manager keeps both ends of the association in
            // step.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<GroupPurchaseCustomerProductList> DailyMeetingSubProductListReference
        {
            // Exposes the raw EntityReference so callers can work with the reference object itself
            // rather than only its Value. Browsable(false) keeps it out of designer property
            // grids.
            get
            {
                // Same relationship and role strings as the DailyMeetingSubProductList property,
                // so both properties read one shared reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList");
            }
            // This setter exists so that serializers, which assign members of the data contract,
            // can hand back a deserialized reference.
            set
            {
                // A null reference is ignored, leaving whatever reference the relationship manager
                // already holds. A non-null one is handed to InitializeRelatedReference to become
                // this entity's reference for the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GroupPurchaseCustomerProductList>("Milerel.DataServices.EF.Model.Base.DataModel.GroupPurchaseCustomerProductListDailyMeetingSubProductListToDailyProductList", "GroupPurchaseCustomerProductList", value);
                }
            }
        }
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput")]
        [SoapIgnoreAttribute()]
        public MtgRegCustomerProductListOutput DailyProducts
        {
            // Second, separate parent link. It uses its own relationship, so it is independent of
            // DailyMeetingSubProductList, and a row can have one, both or neither.
            get
            {
                // Resolved by a different relationship and role name from the first navigation
                // property. Renaming the relationship in the model requires updating these strings
                // and the attribute together.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput").Value;
            }
            // Replaces the related parent through this relationship's EntityReference. Assigning
            // null clears the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<MtgRegCustomerProductListOutput> DailyProductsReference
        {
            // XmlIgnore and SoapIgnore keep the entity-valued DailyProducts out of XML and SOAP
            // serialization. Both it and this reference are data-contract members.
            get
            {
                // Returns the same EntityReference instance that DailyProducts reads and writes
                // through.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput");
            }
            // Used when the data contract is deserialized, to restore the reference object for
            // this relationship.
            set
            {
                // As with the first reference setter, null is skipped, so a null
                // DailyProductsReference in incoming data does not remove an existing reference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "MtgRegCustomerProductListOutput", value);
                }
            }
        }
        #endregion
    }
}

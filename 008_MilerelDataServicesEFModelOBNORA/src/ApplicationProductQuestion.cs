/*
 * Defines an Entity Framework entity that holds one question tied to a product: flags, code
 * strings, dates, a sort position, audit fields and a concurrency string. Instances are built
 * either by the static factory or by setting properties one at a time. The factory creates an
 * empty object and passes every argument through the public setters, so it follows the same path
 * as any later edit. Each setter compares the incoming value with its backing field and acts only
 * when they differ. It then runs a partial Changing hook, reports the change before and after
 * writing the field, and finally runs a partial Changed hook.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationProductQuestion")]
    public partial class ApplicationProductQuestion: global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        ///<param name="ApplicationProductQuestionId">No Metadata Documentation available.</param>
        ///<param name="ActiveFlag">No Metadata Documentation available.</param>
        ///<param name="AddedBy">No Metadata Documentation available.</param>
        ///<param name="AddedOn">No Metadata Documentation available.</param>
        ///<param name="AllowMultipleAnswersFlag">No Metadata Documentation available.</param>
        ///<param name="AnswerRequiredFlag">No Metadata Documentation available.</param>
        ///<param name="AnswerTypeCodeString">No Metadata Documentation available.</param>
        ///<param name="AnswerValidationCodeString">No Metadata Documentation available.</param>
        ///<param name="ApplicationQuestionId">No Metadata Documentation available.</param>
        ///<param name="ChangedBy">No Metadata Documentation available.</param>
        ///<param name="ChangedOn">No Metadata Documentation available.</param>
        ///<param name="ConcurrencyId">No Metadata Documentation available.</param>
        ///<param name="DefaultAnswerSubcodeString">No Metadata Documentation available.</param>
        ///<param name="EndDate">No Metadata Documentation available.</param>
        ///<param name="ProductId">No Metadata Documentation available.</param>
        ///<param name="QuestionCategoryCodeString">No Metadata Documentation available.</param>
        ///<param name="QuestionText">No Metadata Documentation available.</param>
        ///<param name="SortOrder">No Metadata Documentation available.</param>
        ///<param name="StartDate">No Metadata Documentation available.</param>
        ///<param name="SubsystemString">No Metadata Documentation available.</param>
        ///<param name="PresentationCodeString">No Metadata Documentation available.</param>
        ///<param name="RateStructure">No Metadata Documentation available.</param>
        public static ApplicationProductQuestion CreateApplicationProductQuestion(global::System.Int64 ApplicationProductQuestionId, global::System.Boolean ActiveFlag, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.Boolean AllowMultipleAnswersFlag, global::System.Boolean AnswerRequiredFlag, global::System.String AnswerTypeCodeString, global::System.String AnswerValidationCodeString, global::System.Int64 ApplicationQuestionId, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.String ConcurrencyId, global::System.String DefaultAnswerSubcodeString, global::System.DateTime EndDate, global::System.Int64 ProductId, global::System.String QuestionCategoryCodeString, global::System.String QuestionText, global::System.Int64 SortOrder, global::System.DateTime StartDate, global::System.String SubsystemString, global::System.String PresentationCodeString, global::System.String RateStructure)
        {
            // Starts from a new instance whose backing fields hold their defaults: 0 for the key
            // and null for every nullable and string field. Each assignment below goes through a
            // setter that skips equal values, so these defaults decide which lines fire hooks and
            // change reports.
            ApplicationProductQuestion applicationProductQuestion = new ApplicationProductQuestion();
            // If the caller passes 0, it equals the default, so the setter body is skipped and
            // nothing is reported. Any other key, for example 42, runs the full hook and report
            // sequence.
            applicationProductQuestion.ApplicationProductQuestionId = ApplicationProductQuestionId;
            // The parameter is a plain Boolean that widens to Boolean?, so an instance built here
            // never has a null flag. Passing false still counts as a change, because null compared
            // with false is unequal.
            applicationProductQuestion.ActiveFlag = ActiveFlag;
            // No string argument is checked. A null string equals the null default, so the
            // assignment does nothing, while any other text, including an empty string, is stored
            // and reported.
            applicationProductQuestion.AddedBy = AddedBy;
            // DateTime widens to DateTime?, so AddedOn always gets a concrete value here. The
            // factory takes the time exactly as given and stamps nothing of its own.
            applicationProductQuestion.AddedOn = AddedOn;
            applicationProductQuestion.AllowMultipleAnswersFlag = AllowMultipleAnswersFlag;
            applicationProductQuestion.AnswerRequiredFlag = AnswerRequiredFlag;
            applicationProductQuestion.AnswerTypeCodeString = AnswerTypeCodeString;
            applicationProductQuestion.AnswerValidationCodeString = AnswerValidationCodeString;
            // ApplicationQuestionId and ProductId are stored as raw numbers, and nothing here
            // loads or checks a related row. Passing 0 stores a non-null 0, because the nullable
            // default is null and null differs from 0.
            applicationProductQuestion.ApplicationQuestionId = ApplicationQuestionId;
            applicationProductQuestion.ChangedBy = ChangedBy;
            applicationProductQuestion.ChangedOn = ChangedOn;
            // The concurrency string is only copied in; this method creates no token, so the
            // caller decides its starting value.
            applicationProductQuestion.ConcurrencyId = ConcurrencyId;
            applicationProductQuestion.DefaultAnswerSubcodeString = DefaultAnswerSubcodeString;
            // EndDate here and StartDate below are stored as given, and this method does not
            // compare them with each other.
            applicationProductQuestion.EndDate = EndDate;
            applicationProductQuestion.ProductId = ProductId;
            applicationProductQuestion.QuestionCategoryCodeString = QuestionCategoryCodeString;
            applicationProductQuestion.QuestionText = QuestionText;
            // Any Int64 is accepted for SortOrder, including negatives and duplicates of other
            // questions' values.
            applicationProductQuestion.SortOrder = SortOrder;
            applicationProductQuestion.StartDate = StartDate;
            applicationProductQuestion.SubsystemString = SubsystemString;
            applicationProductQuestion.PresentationCodeString = PresentationCodeString;
            applicationProductQuestion.RateStructure = RateStructure;
            // The instance is attached to no context here; the caller decides whether and where to
            // add it.
            return applicationProductQuestion;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ApplicationProductQuestionId
        {
            // Returns the backing field directly. The getter has no hooks or reports, so reading a
            // property never raises a change notification.
            get
            {
                return _ApplicationProductQuestionId;
            }
            set
            {
                // Assigning the key it already holds does nothing: no hooks and no reports run.
                if (_ApplicationProductQuestionId != value)
                {
                    // The Changing hook receives the incoming value while the field still holds
                    // the old one. An implementation in another part of this partial class can
                    // compare the two, and if it throws, none of the following lines run and the
                    // field keeps its old value.
                    OnApplicationProductQuestionIdChanging(value);
                    // The property name is passed as a string literal. Renaming the property
                    // without updating this text and the matching ReportPropertyChanged call
                    // leaves both reports naming a property that no longer exists.
                    ReportPropertyChanging("ApplicationProductQuestionId");
                    // For a non-nullable Int64, SetValidValue returns the value unchanged, so the
                    // field ends up holding exactly what was assigned.
                    _ApplicationProductQuestionId = StructuralObject.SetValidValue(value);
                    // This is reported only after the field is written, so anything reacting to it
                    // reads the new key.
                    ReportPropertyChanged("ApplicationProductQuestionId");
                    // The Changed hook runs last, after both reports, so its implementation sees
                    // the fully updated object.
                    OnApplicationProductQuestionIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it starts at 0. It is the only key field in the type,
        /// since every other property is marked EntityKeyProperty=false.
        /// </summary>
        private global::System.Int64 _ApplicationProductQuestionId;
        /// <summary>
        /// Declared here without a body. If no other part of the class implements it, the language
        /// removes the call together with its argument, leaving only the compare and the reports in
        /// the setter.
        /// </summary>
        partial void OnApplicationProductQuestionIdChanging(global::System.Int64 value);
        partial void OnApplicationProductQuestionIdChanged();

    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // This is a lifted comparison on Boolean?. Null against false or true is unequal,
                // so the first assignment of either value always fires, while null against null is
                // equal and is skipped.
                if (_ActiveFlag != value)
                {
                    OnActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    // The nullable overload of SetValidValue accepts null, which matches
                    // IsNullable=true on the attribute, so the flag can be cleared back to null.
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    OnActiveFlagChanged();
                }
            }
        }
        /// <summary>
        /// Null means the flag was never given a value. The factory never leaves it null, but a
        /// bare new instance or a later assignment can.
        /// </summary>
        private global::System.Boolean? _ActiveFlag;
        partial void OnActiveFlagChanging(global::System.Boolean? value);
        partial void OnActiveFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // String != compares content, not references, so assigning an equal string built
                // elsewhere is treated as no change.
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // The true argument tells SetValidValue the string may be null; with false, a
                    // null would be rejected with an exception. Keep this argument in line with
                    // IsNullable=true on the attribute above.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // DateTime equality looks only at ticks. A value with the same ticks but a
                // different Kind, such as Utc instead of Local, counts as equal and is not stored.
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    // No time zone conversion happens; the value is stored exactly as given.
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        private global::System.DateTime? _AddedOn;
        partial void OnAddedOnChanging(global::System.DateTime? value);
        partial void OnAddedOnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AllowMultipleAnswersFlag
        {
            get
            {
                return _AllowMultipleAnswersFlag;
            }
            set
            {
                // Switching from true to false counts as a change and runs both hooks and both
                // reports, the same as switching from null.
                if (_AllowMultipleAnswersFlag != value)
                {
                    OnAllowMultipleAnswersFlagChanging(value);
                    ReportPropertyChanging("AllowMultipleAnswersFlag");
                    _AllowMultipleAnswersFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowMultipleAnswersFlag");
                    OnAllowMultipleAnswersFlagChanged();
                }
            }
        }
        /// <summary>
        /// Null is distinct from false here. Code reading this flag has to decide what a question
        /// whose flag was never set means.
        /// </summary>
        private global::System.Boolean? _AllowMultipleAnswersFlag;
        partial void OnAllowMultipleAnswersFlagChanging(global::System.Boolean? value);
        partial void OnAllowMultipleAnswersFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? AnswerRequiredFlag
        {
            get
            {
                // Because the value is nullable, a test like == true treats null the same as
                // false, while reading .Value throws when the field is null.
                return _AnswerRequiredFlag;
            }
            set
            {
                // Clearing the flag from true or false back to null is unequal, so it is reported
                // like any other change.
                if (_AnswerRequiredFlag != value)
                {
                    OnAnswerRequiredFlagChanging(value);
                    ReportPropertyChanging("AnswerRequiredFlag");
                    _AnswerRequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerRequiredFlag");
                    OnAnswerRequiredFlagChanged();
                }
            }
        }
        private global::System.Boolean? _AnswerRequiredFlag;
        partial void OnAnswerRequiredFlagChanging(global::System.Boolean? value);
        partial void OnAnswerRequiredFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnswerTypeCodeString
        {
            get
            {
                return _AnswerTypeCodeString;
            }
            set
            {
                // Code strings are compared as free text; the setter does no lookup against a list
                // of allowed codes.
                if (_AnswerTypeCodeString != value)
                {
                    OnAnswerTypeCodeStringChanging(value);
                    ReportPropertyChanging("AnswerTypeCodeString");
                    // A null code passes because of the true argument, so a question can exist
                    // with no answer type recorded.
                    _AnswerTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerTypeCodeString");
                    OnAnswerTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _AnswerTypeCodeString;
        partial void OnAnswerTypeCodeStringChanging(global::System.String value);
        partial void OnAnswerTypeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnswerValidationCodeString
        {
            get
            {
                return _AnswerValidationCodeString;
            }
            set
            {
                // String comparison is ordinal and case-sensitive, so changing only the letter
                // case of a code counts as a change and is reported.
                if (_AnswerValidationCodeString != value)
                {
                    OnAnswerValidationCodeStringChanging(value);
                    ReportPropertyChanging("AnswerValidationCodeString");
                    _AnswerValidationCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerValidationCodeString");
                    OnAnswerValidationCodeStringChanged();
                }
            }
        }
        private global::System.String _AnswerValidationCodeString;
        partial void OnAnswerValidationCodeStringChanging(global::System.String value);
        partial void OnAnswerValidationCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? ApplicationQuestionId
        {
            get
            {
                return _ApplicationQuestionId;
            }
            set
            {
                // For Int64?, 0 and null differ, so moving from null to 0 is reported as a change.
                if (_ApplicationQuestionId != value)
                {
                    OnApplicationQuestionIdChanging(value);
                    ReportPropertyChanging("ApplicationQuestionId");
                    // Only the number is stored; this type has no navigation property to a
                    // question entity, so the related row must be fetched separately.
                    _ApplicationQuestionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationQuestionId");
                    OnApplicationQuestionIdChanged();
                }
            }
        }
        private global::System.Int64? _ApplicationQuestionId;
        partial void OnApplicationQuestionIdChanging(global::System.Int64? value);
        partial void OnApplicationQuestionIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Assigning the same user text again is skipped, so an edit by the same user
                // produces no report on this property.
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Setting this does not touch ChangedOn. The two audit fields stay in step
                    // only if callers set both.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    // Like AddedOn, this is never filled in automatically; it holds whatever the
                    // last caller assigned.
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private global::System.DateTime? _ChangedOn;
        partial void OnChangedOnChanging(global::System.DateTime? value);
        partial void OnChangedOnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // The token changes only when given a different string. Re-assigning the value
                // already held leaves both the field and the tracking reports untouched.
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    // Stored as a nullable string with no format check, and nothing in this type
                    // creates or refreshes the token.
                    _ConcurrencyId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private global::System.String _ConcurrencyId;
        partial void OnConcurrencyIdChanging(global::System.String value);
        partial void OnConcurrencyIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DefaultAnswerSubcodeString
        {
            get
            {
                return _DefaultAnswerSubcodeString;
            }
            set
            {
                if (_DefaultAnswerSubcodeString != value)
                {
                    OnDefaultAnswerSubcodeStringChanging(value);
                    ReportPropertyChanging("DefaultAnswerSubcodeString");
                    // Nothing here links this value to AnswerTypeCodeString or checks it against
                    // that code; any text or null is accepted.
                    _DefaultAnswerSubcodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultAnswerSubcodeString");
                    OnDefaultAnswerSubcodeStringChanged();
                }
            }
        }
        private global::System.String _DefaultAnswerSubcodeString;
        partial void OnDefaultAnswerSubcodeStringChanging(global::System.String value);
        partial void OnDefaultAnswerSubcodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Going from a date to null is unequal and therefore reported, so an end date can
                // be removed through this setter.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    // The end date is stored without comparing it to StartDate, so any ordering
                    // between the two has to be enforced by callers.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private global::System.DateTime? _EndDate;
        partial void OnEndDateChanging(global::System.DateTime? value);
        partial void OnEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // A product id changes only when the new number differs. Moving between null and a
                // concrete id, in either direction, counts as a change.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // Only the number is stored; this type has no link to a product entity.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Int64? _ProductId;
        partial void OnProductIdChanging(global::System.Int64? value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QuestionCategoryCodeString
        {
            get
            {
                return _QuestionCategoryCodeString;
            }
            set
            {
                // Category code changes follow the same ordinal, case-sensitive string comparison
                // as the other code strings.
                if (_QuestionCategoryCodeString != value)
                {
                    OnQuestionCategoryCodeStringChanging(value);
                    ReportPropertyChanging("QuestionCategoryCodeString");
                    _QuestionCategoryCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionCategoryCodeString");
                    OnQuestionCategoryCodeStringChanged();
                }
            }
        }
        private global::System.String _QuestionCategoryCodeString;
        partial void OnQuestionCategoryCodeStringChanging(global::System.String value);
        partial void OnQuestionCategoryCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QuestionText
        {
            get
            {
                return _QuestionText;
            }
            set
            {
                if (_QuestionText != value)
                {
                    OnQuestionTextChanging(value);
                    ReportPropertyChanging("QuestionText");
                    // SetValidValue here checks only for null, and the true argument allows null,
                    // so text of any length is accepted in this setter.
                    _QuestionText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionText");
                    OnQuestionTextChanged();
                }
            }
        }
        private global::System.String _QuestionText;
        partial void OnQuestionTextChanging(global::System.String value);
        partial void OnQuestionTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // Changing one question's position does not touch any other question. Callers that
                // reorder a list must set each value themselves.
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    // A null sort position is allowed, so code that orders questions by this value
                    // has to place nulls somewhere itself.
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        private global::System.Int64? _SortOrder;
        partial void OnSortOrderChanging(global::System.Int64? value);
        partial void OnSortOrderChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // As with the other dates, a value differing only in Kind is treated as unchanged
                // and is not stored.
                if (_StartDate != value)
                {
                    OnStartDateChanging(value);
                    ReportPropertyChanging("StartDate");
                    // The start date is stored as given, with no check against EndDate or against
                    // the current time.
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                    OnStartDateChanged();
                }
            }
        }
        private global::System.DateTime? _StartDate;
        partial void OnStartDateChanging(global::System.DateTime? value);
        partial void OnStartDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubsystemString
        {
            get
            {
                return _SubsystemString;
            }
            set
            {
                // Setting the same subsystem text again is skipped without running hooks or
                // reports.
                if (_SubsystemString != value)
                {
                    OnSubsystemStringChanging(value);
                    ReportPropertyChanging("SubsystemString");
                    // Any text or null is accepted; the setter holds no list of known subsystem
                    // values.
                    _SubsystemString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubsystemString");
                    OnSubsystemStringChanged();
                }
            }
        }
        private global::System.String _SubsystemString;
        partial void OnSubsystemStringChanging(global::System.String value);
        partial void OnSubsystemStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PresentationCodeString
        {
            get
            {
                return _PresentationCodeString;
            }
            set
            {
                // The presentation code follows the same skip-if-equal rule, so only a different
                // string, or a move between null and text, is reported.
                if (_PresentationCodeString != value)
                {
                    OnPresentationCodeStringChanging(value);
                    ReportPropertyChanging("PresentationCodeString");
                    // No lookup of the presentation code happens here; the string is kept exactly
                    // as given.
                    _PresentationCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PresentationCodeString");
                    OnPresentationCodeStringChanged();
                }
            }
        }
        private global::System.String _PresentationCodeString;
        partial void OnPresentationCodeStringChanging(global::System.String value);
        partial void OnPresentationCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // Assigning rate text equal by content to the current value produces no hooks and
                // no reports.
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    // Stored as a plain nullable string. Any structure inside the text is not
                    // parsed or checked in this type.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the last scalar property. Like every field here, it changes only
        /// through its setter, which keeps the Changing and Changed hooks and the reports in step
        /// with the stored value.
        /// </summary>
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();

        #endregion
    }

    #endregion

}

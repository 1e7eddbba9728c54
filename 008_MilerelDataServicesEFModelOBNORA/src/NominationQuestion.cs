/*
 * Represents one nomination question as an Entity Framework entity whose columns each sit in a
 * private field behind a mapped scalar property. Every setter compares the incoming value with the
 * field. Only when they differ does it raise a changing report, store the value through
 * StructuralObject.SetValidValue and raise a changed report, so each real edit is bracketed by the
 * two notifications and repeating a value produces none. The static factory creates an empty
 * instance and fills it through those same setters, so construction goes through the same checks
 * and reports as later edits.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// Ties the class to the NominationQuestion type in the model namespace. IsReference=true makes
    /// the data contract serializer write an instance once and refer back to it wherever the same
    /// object appears again. The Serializable attribute opens the type to binary serialization as
    /// well.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="NominationQuestion")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class NominationQuestion : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Backing fields, touched only by the matching properties. On a new instance the strings
        /// and nullable values start as null and the key starts at 0, which decides whether the
        /// factory's first assignments count as changes.
        /// </summary>
        private long _AwardQuestionId;
        private Nullable<long> _AwardId;
        private string _QuestionCategoryCode;
        private string _OrganizationId;
        private string _OrganizationUnitId;
        private string _AnswerType;
        private Nullable<bool> _ResponseRequiredFlag;
        private Nullable<long> _SortOrder;
        private string _QuestionText;
        private string _AvailableOptionsCode;
        private Nullable<bool> _AllowComments;
        private Nullable<bool> _AllowMultipleAnswersFlag;
        private Nullable<int> _MaxCharactersCount;
        private string _DefaultAnswerSubcode;

        /// <summary>
        /// Builds a question from all fourteen column values in one call. The award, flag, order
        /// and count parameters are non-nullable, so an instance made here never holds null in
        /// those properties; null only appears on an instance made with new or when a caller clears
        /// the property later. Because each value goes through its setter, values equal to the
        /// field defaults are skipped: AwardQuestionId 0 and a null QuestionText raise no report,
        /// while AwardId 7 differs from null and is stored and reported.
        /// </summary>
        public static NominationQuestion CreateNominationQuestion(long AwardQuestionId,
                                                                  long AwardId,
                                                                  string QuestionCategoryCode,
                                                                  string OrganizationId,
                                                                  string OrganizationUnitId,
                                                                  string AnswerType,
                                                                  bool ResponseRequiredFlag,
                                                                  long SortOrder,
                                                                  string QuestionText,
                                                                  string AvailableOptionsCode,
                                                                  bool AllowComments,
                                                                  bool AllowMultipleAnswersFlag,
                                                                  int MaxCharactersCount,
                                                                  string DefaultAnswerSubcode)
        {
            NominationQuestion nominationQuestion = new NominationQuestion();
            nominationQuestion.AwardQuestionId = AwardQuestionId;
            // The long argument converts implicitly to Nullable<long>, so passing 12 stores 12
            // with HasValue true rather than leaving the property null.
            nominationQuestion.AwardId = AwardId;
            nominationQuestion.QuestionCategoryCode = QuestionCategoryCode;
            nominationQuestion.OrganizationId = OrganizationId;
            nominationQuestion.OrganizationUnitId = OrganizationUnitId;
            nominationQuestion.AnswerType = AnswerType;
            nominationQuestion.ResponseRequiredFlag = ResponseRequiredFlag;
            nominationQuestion.SortOrder = SortOrder;
            nominationQuestion.QuestionText = QuestionText;
            nominationQuestion.AvailableOptionsCode = AvailableOptionsCode;
            nominationQuestion.AllowComments = AllowComments;
            nominationQuestion.AllowMultipleAnswersFlag = AllowMultipleAnswersFlag;
            nominationQuestion.MaxCharactersCount = MaxCharactersCount;
            nominationQuestion.DefaultAnswerSubcode = DefaultAnswerSubcode;
            return nominationQuestion;
        }
        /// <summary>
        /// Entity key of the question. It is a plain long, so it cannot be null; a new instance
        /// holds 0 until the factory or a caller assigns a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public long AwardQuestionId
        {
            get
            {
                return this._AwardQuestionId;
            }
            set
            {
                // Comparing first makes a repeat assignment a no-op: with the field at 5, setting
                // 5 again raises neither notification and leaves the field untouched.
                if ((this._AwardQuestionId != value))
                {
                    this.ReportPropertyChanging("AwardQuestionId");
                    // The changing report goes out while the old value is still in the field, and
                    // the changed report only after the new value is stored; swapping these steps
                    // would hand listeners the wrong value.
                    this._AwardQuestionId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AwardQuestionId");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> AwardId
        {
            get
            {
                return this._AwardId;
            }
            set
            {
                // The comparison is lifted over Nullable<long>: null against null counts as equal
                // and skips the write, while null against 3 counts as different, so clearing a set
                // AwardId is stored and reported like any other edit.
                if ((this._AwardId != value))
                {
                    this.ReportPropertyChanging("AwardId");
                    this._AwardId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AwardId");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string QuestionCategoryCode
        {
            get
            {
                return this._QuestionCategoryCode;
            }
            set
            {
                // String inequality compares characters, not references, so assigning a different
                // string object with the same contents changes nothing and reports nothing.
                if ((this._QuestionCategoryCode != value))
                {
                    this.ReportPropertyChanging("QuestionCategoryCode");
                    // Passing true lets SetValidValue accept null, matching IsNullable=true on the
                    // attribute, so callers may clear this code as well as change it.
                    this._QuestionCategoryCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("QuestionCategoryCode");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationId
        {
            get
            {
                return this._OrganizationId;
            }
            set
            {
                if ((this._OrganizationId != value))
                {
                    this.ReportPropertyChanging("OrganizationId");
                    this._OrganizationId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationUnitId
        {
            get
            {
                return this._OrganizationUnitId;
            }
            set
            {
                if ((this._OrganizationUnitId != value))
                {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    this._OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AnswerType
        {
            get
            {
                return this._AnswerType;
            }
            set
            {
                if ((this._AnswerType != value))
                {
                    this.ReportPropertyChanging("AnswerType");
                    this._AnswerType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AnswerType");
                }
            }
        }
        /// <summary>
        /// Holds three states: true, false, or null on an instance made without the factory or
        /// cleared later; the factory always writes true or false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> ResponseRequiredFlag
        {
            get
            {
                return this._ResponseRequiredFlag;
            }
            set
            {
                // For Nullable<bool>, false and null are distinct, so moving from null to false is
                // a real change and is reported.
                if ((this._ResponseRequiredFlag != value))
                {
                    this.ReportPropertyChanging("ResponseRequiredFlag");
                    this._ResponseRequiredFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ResponseRequiredFlag");
                }
            }
        }
        /// <summary>
        /// The order is stored as given with no range or uniqueness check here, so negative values
        /// or two questions sharing one position are accepted by this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> SortOrder
        {
            get
            {
                return this._SortOrder;
            }
            set
            {
                if ((this._SortOrder != value))
                {
                    this.ReportPropertyChanging("SortOrder");
                    this._SortOrder = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SortOrder");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string QuestionText
        {
            get
            {
                return this._QuestionText;
            }
            set
            {
                if ((this._QuestionText != value))
                {
                    this.ReportPropertyChanging("QuestionText");
                    this._QuestionText = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("QuestionText");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AvailableOptionsCode
        {
            get
            {
                return this._AvailableOptionsCode;
            }
            set
            {
                if ((this._AvailableOptionsCode != value))
                {
                    this.ReportPropertyChanging("AvailableOptionsCode");
                    this._AvailableOptionsCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AvailableOptionsCode");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> AllowComments
        {
            get
            {
                return this._AllowComments;
            }
            set
            {
                if ((this._AllowComments != value))
                {
                    this.ReportPropertyChanging("AllowComments");
                    this._AllowComments = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowComments");
                }
            }
        }
        /// <summary>
        /// The flag is only stored. Nothing in this class reads it, so whether several answers are
        /// allowed is up to the code that consumes the entity.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> AllowMultipleAnswersFlag
        {
            get
            {
                return this._AllowMultipleAnswersFlag;
            }
            set
            {
                if ((this._AllowMultipleAnswersFlag != value))
                {
                    this.ReportPropertyChanging("AllowMultipleAnswersFlag");
                    this._AllowMultipleAnswersFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowMultipleAnswersFlag");
                }
            }
        }
        /// <summary>
        /// Unlike the long-valued columns, this one is Nullable&lt;int&gt;, filled from the
        /// factory's int argument. The value is kept exactly as passed, so 0 or a negative count is
        /// not rejected here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> MaxCharactersCount
        {
            get
            {
                return this._MaxCharactersCount;
            }
            set
            {
                if ((this._MaxCharactersCount != value))
                {
                    this.ReportPropertyChanging("MaxCharactersCount");
                    this._MaxCharactersCount = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MaxCharactersCount");
                }
            }
        }
        /// <summary>
        /// Last column the factory assigns. Like the other string columns, it is stored through
        /// SetValidValue with null allowed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string DefaultAnswerSubcode
        {
            get
            {
                return this._DefaultAnswerSubcode;
            }
            set
            {
                if ((this._DefaultAnswerSubcode != value))
                {
                    this.ReportPropertyChanging("DefaultAnswerSubcode");
                    this._DefaultAnswerSubcode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DefaultAnswerSubcode");
                }
            }
        }
    }
}

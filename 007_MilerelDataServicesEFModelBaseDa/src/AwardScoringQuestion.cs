/*
 * Defines an Entity Framework entity for an award scoring question: one static factory and
 * fourteen mapped scalar properties. The factory builds an empty instance and sends every argument
 * through the public setters, so construction takes the same change-notification path as any later
 * edit. Each setter first compares the new value with its backing field. It then calls
 * ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, and calls
 * ReportPropertyChanged, so the change tracking inherited through BusinessEntity sees the old
 * value before it is replaced. Only AwardProgramAwardScoringQuestionId is marked as the entity key
 * and as non-nullable; every other property is nullable in both its CLR type and its mapping
 * attribute.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// IsReference=true makes the data contract serializer write each instance once and refer back
    /// to it afterwards, so shared references keep their identity through a round trip;
    /// EdmEntityTypeAttribute binds the class to the model entity of the same name.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardScoringQuestion")]
    public class AwardScoringQuestion : BusinessEntity
    {
        /// <summary>
        /// The Boolean, Int32 and Int64 arguments are non-nullable, but most target properties are
        /// nullable, so the implicit conversion always yields a value; for example SortOrder 5
        /// becomes a Nullable&lt;Int32&gt; holding 5. String arguments go to setters that accept
        /// null, so null is allowed for Description and every code. Because each assignment goes
        /// through a setter, only a key of 0 or a null string matches the fresh instance's default,
        /// and those assignments raise no change events.
        /// </summary>
        public static AwardScoringQuestion CreateAwardScoringQuestion(global::System.Int64 AwardProgramAwardScoringQuestionId, global::System.Boolean AllowComments, global::System.Boolean AllowMultipleResponses, global::System.Boolean AnswerRequired, global::System.String AnswerTypeCode, global::System.String AnswerValidationCode, global::System.Int64 AwardId, global::System.Int64 ReviewProcessId, global::System.String DefaultAnswerSubcode, global::System.String Description, global::System.Int32 MaxCharacterCount, global::System.String QuestionTypeCode, global::System.String ReviewStageCode, global::System.Int32 SortOrder)
        {
            // Every field starts at its default: 0 for the key and null for all the nullable and
            // string fields.
            AwardScoringQuestion awardScoringQuestion = new AwardScoringQuestion();
            awardScoringQuestion.AwardProgramAwardScoringQuestionId = AwardProgramAwardScoringQuestionId;
            awardScoringQuestion.AllowComments = AllowComments;
            awardScoringQuestion.AllowMultipleResponses = AllowMultipleResponses;
            awardScoringQuestion.AnswerRequired = AnswerRequired;
            awardScoringQuestion.AnswerTypeCode = AnswerTypeCode;
            awardScoringQuestion.AnswerValidationCode = AnswerValidationCode;
            awardScoringQuestion.AwardId = AwardId;
            awardScoringQuestion.ReviewProcessId = ReviewProcessId;
            awardScoringQuestion.DefaultAnswerSubcode = DefaultAnswerSubcode;
            awardScoringQuestion.Description = Description;
            awardScoringQuestion.MaxCharacterCount = MaxCharacterCount;
            awardScoringQuestion.QuestionTypeCode = QuestionTypeCode;
            awardScoringQuestion.ReviewStageCode = ReviewStageCode;
            awardScoringQuestion.SortOrder = SortOrder;
            return awardScoringQuestion;
        }
        /// <summary>
        /// Backing field for the entity key. It is a plain Int64, so unlike every other field here
        /// it cannot hold null.
        /// </summary>
        private Int64 _AwardProgramAwardScoringQuestionId;
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public Int64 AwardProgramAwardScoringQuestionId
        {
            get
            {
                return _AwardProgramAwardScoringQuestionId;
            }
            set
            {
                // Skipping equal values means writing the same key again raises no events and
                // records no change.
                if (_AwardProgramAwardScoringQuestionId != value)
                {
                    // This must run before the field is overwritten, because that is the point
                    // where the tracker can capture the original value; moving it after the
                    // assignment would expose the new value as the old one.
                    ReportPropertyChanging("AwardProgramAwardScoringQuestionId");
                    // The value-type overload of SetValidValue performs no check and returns its
                    // argument.
                    _AwardProgramAwardScoringQuestionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardProgramAwardScoringQuestionId");
                }
            }
        }
        /// <summary>
        /// Nullable in both the mapping and the CLR type. The factory always supplies a Boolean, so
        /// this is null only when a caller assigns null later.
        /// </summary>
        private Nullable<Boolean> _AllowComments;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Boolean> AllowComments
        {
            get
            {
                return _AllowComments;
            }
            set
            {
                // The lifted != treats null as a value of its own: null to true counts as a
                // change, while null to null does not and fires nothing.
                if (_AllowComments != value)
                {
                    ReportPropertyChanging("AllowComments");
                    _AllowComments = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowComments");
                }
            }
        }
        private Nullable<Boolean> _AllowMultipleResponses;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Boolean> AllowMultipleResponses
        {
            get
            {
                return _AllowMultipleResponses;
            }
            set
            {
                if (_AllowMultipleResponses != value)
                {
                    ReportPropertyChanging("AllowMultipleResponses");
                    _AllowMultipleResponses = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowMultipleResponses");
                }
            }
        }
        private Nullable<Boolean> _AnswerRequired;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Boolean> AnswerRequired
        {
            get
            {
                return _AnswerRequired;
            }
            set
            {
                if (_AnswerRequired != value)
                {
                    ReportPropertyChanging("AnswerRequired");
                    _AnswerRequired = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerRequired");
                }
            }
        }
        private String _AnswerTypeCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String AnswerTypeCode
        {
            get
            {
                return _AnswerTypeCode;
            }
            set
            {
                if (_AnswerTypeCode != value)
                {
                    ReportPropertyChanging("AnswerTypeCode");
                    // The second argument true lets SetValidValue accept null; with false, a null
                    // would throw ConstraintException instead of being stored.
                    _AnswerTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerTypeCode");
                }
            }
        }
        private String _AnswerValidationCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String AnswerValidationCode
        {
            get
            {
                return _AnswerValidationCode;
            }
            set
            {
                if (_AnswerValidationCode != value)
                {
                    ReportPropertyChanging("AnswerValidationCode");
                    _AnswerValidationCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerValidationCode");
                }
            }
        }
        private Nullable<Int64> _AwardId;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                // Plain nullable scalar with no navigation property in this class, so setting it
                // changes only this column value and touches no related object.
                if (_AwardId != value)
                {
                    ReportPropertyChanging("AwardId");
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
        private Nullable<Int64> _ReviewProcessId;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Int64> ReviewProcessId
        {
            get
            {
                return _ReviewProcessId;
            }
            set
            {
                if (_ReviewProcessId != value)
                {
                    ReportPropertyChanging("ReviewProcessId");
                    _ReviewProcessId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewProcessId");
                }
            }
        }
        private String _DefaultAnswerSubcode;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String DefaultAnswerSubcode
        {
            get
            {
                return _DefaultAnswerSubcode;
            }
            set
            {
                if (_DefaultAnswerSubcode != value)
                {
                    ReportPropertyChanging("DefaultAnswerSubcode");
                    _DefaultAnswerSubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultAnswerSubcode");
                }
            }
        }
        private String _Description;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String Description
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
        /// <summary>
        /// No range check applies: SetValidValue accepts any Int32, so zero or negative counts are
        /// stored as given.
        /// </summary>
        private Nullable<Int32> _MaxCharacterCount;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Int32> MaxCharacterCount
        {
            get
            {
                return _MaxCharacterCount;
            }
            set
            {
                if (_MaxCharacterCount != value)
                {
                    ReportPropertyChanging("MaxCharacterCount");
                    _MaxCharacterCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxCharacterCount");
                }
            }
        }
        private String _QuestionTypeCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String QuestionTypeCode
        {
            get
            {
                return _QuestionTypeCode;
            }
            set
            {
                if (_QuestionTypeCode != value)
                {
                    ReportPropertyChanging("QuestionTypeCode");
                    _QuestionTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionTypeCode");
                }
            }
        }
        private String _ReviewStageCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String ReviewStageCode
        {
            get
            {
                return _ReviewStageCode;
            }
            set
            {
                if (_ReviewStageCode != value)
                {
                    ReportPropertyChanging("ReviewStageCode");
                    _ReviewStageCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStageCode");
                }
            }
        }
        private Nullable<Int32> _SortOrder;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // Example: field null, value 3, so the change is reported and 3 is stored; writing
                // 3 again compares equal and does nothing.
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
    }
}

using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardScoringAnswer")]
    public partial class AwardScoringAnswer : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new AwardScoringAnswer object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="awardReviewerScoringId">Initial value of the AwardReviewerScoringId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="awardId">Initial value of the AwardId property.</param>
        /// <param name="nomineeId">Initial value of the NomineeId property.</param>
        /// <param name="nomineeReviewerId">Initial value of the NomineeReviewerId property.</param>
        /// <param name="questionId">Initial value of the QuestionId property.</param>
        /// <param name="awardReviewerId">Initial value of the AwardReviewerId property.</param>
        /// <param name="reviewStageCode">Initial value of the ReviewStageCode property.</param>
        /// <param name="answerDate">Initial value of the AnswerDate property.</param>
        /// <param name="answerSubcode">Initial value of the AnswerSubcode property.</param>
        /// <param name="answerText">Initial value of the AnswerText property.</param>
        /// <param name="answerComments">Initial value of the AnswerComments property.</param>
        public static AwardScoringAnswer CreateAwardScoringAnswer(global::System.String entityGUID, global::System.Int64 awardReviewerScoringId, global::System.String addedBy, global::System.String changedBy, global::System.Int64 awardId, global::System.Int64 nomineeId, global::System.Int64 nomineeReviewerId, global::System.Int64 questionId, global::System.Int64 awardReviewerId, global::System.String reviewStageCode, global::System.DateTime answerDate, global::System.String answerSubcode, global::System.String answerText, global::System.String answerComments)
        {
            AwardScoringAnswer awardScoringAnswer = new AwardScoringAnswer();
            awardScoringAnswer.EntityGUID = entityGUID;
            awardScoringAnswer.AwardReviewerScoringId = awardReviewerScoringId;
            awardScoringAnswer.AddedBy = addedBy;
            awardScoringAnswer.ChangedBy = changedBy;
            awardScoringAnswer.AwardId = awardId;
            awardScoringAnswer.NomineeId = nomineeId;
            awardScoringAnswer.NomineeReviewerId = nomineeReviewerId;
            awardScoringAnswer.QuestionId = questionId;
            awardScoringAnswer.AwardReviewerId = awardReviewerId;
            awardScoringAnswer.ReviewStageCode = reviewStageCode;
            awardScoringAnswer.AnswerDate = answerDate;
            awardScoringAnswer.AnswerSubcode = answerSubcode;
            awardScoringAnswer.AnswerText = answerText;
            awardScoringAnswer.AnswerComments = answerComments;
            return awardScoringAnswer;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                if (_EntityGUID != value)
                {
                    OnEntityGUIDChanging(value);
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 AwardReviewerScoringId
        {
            get
            {
                return _AwardReviewerScoringId;
            }
            set
            {
                if (_AwardReviewerScoringId != value)
                {
                    OnAwardReviewerScoringIdChanging(value);
                    ReportPropertyChanging("AwardReviewerScoringId");
                    _AwardReviewerScoringId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardReviewerScoringId");
                    OnAwardReviewerScoringIdChanged();
                }
            }
        }
        private global::System.Int64 _AwardReviewerScoringId;
        partial void OnAwardReviewerScoringIdChanging(global::System.Int64 value);
        partial void OnAwardReviewerScoringIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                if (_AwardId != value)
                {
                    OnAwardIdChanging(value);
                    ReportPropertyChanging("AwardId");
                    _AwardId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                    OnAwardIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _AwardId;
        partial void OnAwardIdChanging(Nullable<global::System.Int64> value);
        partial void OnAwardIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> NomineeId
        {
            get
            {
                return _NomineeId;
            }
            set
            {
                if (_NomineeId != value)
                {
                    OnNomineeIdChanging(value);
                    ReportPropertyChanging("NomineeId");
                    _NomineeId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeId");
                    OnNomineeIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _NomineeId;
        partial void OnNomineeIdChanging(Nullable<global::System.Int64> value);
        partial void OnNomineeIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> NomineeReviewerId
        {
            get
            {
                return _NomineeReviewerId;
            }
            set
            {
                if (_NomineeReviewerId != value)
                {
                    OnNomineeReviewerIdChanging(value);
                    ReportPropertyChanging("NomineeReviewerId");
                    _NomineeReviewerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeReviewerId");
                    OnNomineeReviewerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _NomineeReviewerId;
        partial void OnNomineeReviewerIdChanging(Nullable<global::System.Int64> value);
        partial void OnNomineeReviewerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> QuestionId
        {
            get
            {
                return _QuestionId;
            }
            set
            {
                if (_QuestionId != value)
                {
                    OnQuestionIdChanging(value);
                    ReportPropertyChanging("QuestionId");
                    _QuestionId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuestionId");
                    OnQuestionIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _QuestionId;
        partial void OnQuestionIdChanging(Nullable<global::System.Int64> value);
        partial void OnQuestionIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> AwardReviewerId
        {
            get
            {
                return _AwardReviewerId;
            }
            set
            {
                if (_AwardReviewerId != value)
                {
                    OnAwardReviewerIdChanging(value);
                    ReportPropertyChanging("AwardReviewerId");
                    _AwardReviewerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardReviewerId");
                    OnAwardReviewerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _AwardReviewerId;
        partial void OnAwardReviewerIdChanging(Nullable<global::System.Int64> value);
        partial void OnAwardReviewerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ReviewStageCode
        {
            get
            {
                return _ReviewStageCode;
            }
            set
            {
                if (_ReviewStageCode != value)
                {
                    OnReviewStageCodeChanging(value);
                    ReportPropertyChanging("ReviewStageCode");
                    _ReviewStageCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStageCode");
                    OnReviewStageCodeChanged();
                }
            }
        }
        private global::System.String _ReviewStageCode;
        partial void OnReviewStageCodeChanging(global::System.String value);
        partial void OnReviewStageCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> AnswerDate
        {
            get
            {
                return _AnswerDate;
            }
            set
            {
                if (_AnswerDate != value)
                {
                    OnAnswerDateChanging(value);
                    ReportPropertyChanging("AnswerDate");
                    _AnswerDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerDate");
                    OnAnswerDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AnswerDate;
        partial void OnAnswerDateChanging(Nullable<global::System.DateTime> value);
        partial void OnAnswerDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AnswerSubcode
        {
            get
            {
                return _AnswerSubcode;
            }
            set
            {
                if (_AnswerSubcode != value)
                {
                    OnAnswerSubcodeChanging(value);
                    ReportPropertyChanging("AnswerSubcode");
                    _AnswerSubcode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerSubcode");
                    OnAnswerSubcodeChanged();
                }
            }
        }
        private global::System.String _AnswerSubcode;
        partial void OnAnswerSubcodeChanging(global::System.String value);
        partial void OnAnswerSubcodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AnswerText
        {
            get
            {
                return _AnswerText;
            }
            set
            {
                if (_AnswerText != value)
                {
                    OnAnswerTextChanging(value);
                    ReportPropertyChanging("AnswerText");
                    _AnswerText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerText");
                    OnAnswerTextChanged();
                }
            }
        }
        private global::System.String _AnswerText;
        partial void OnAnswerTextChanging(global::System.String value);
        partial void OnAnswerTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AnswerComments
        {
            get
            {
                return _AnswerComments;
            }
            set
            {
                if (_AnswerComments != value)
                {
                    OnAnswerCommentsChanging(value);
                    ReportPropertyChanging("AnswerComments");
                    _AnswerComments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerComments");
                    OnAnswerCommentsChanged();
                }
            }
        }
        private global::System.String _AnswerComments;
        partial void OnAnswerCommentsChanging(global::System.String value);
        partial void OnAnswerCommentsChanged();

        #endregion

    }

    #endregion

}

/*
 * Defines an Entity Framework entity type with fourteen change-tracked scalar properties that are
 * serialized as a data contract, and AwardProgramAwardScoringQuestionId is its only entity key.
 * CreateAwardScoringQuestion builds an instance by assigning each property through its public
 * setter, so construction runs the same path as later edits. Each setter follows one fixed
 * sequence: compare with the backing field, call the partial Changing hook, call
 * ReportPropertyChanging, store through StructuralObject.SetValidValue, call
 * ReportPropertyChanged, then call the partial Changed hook. Only the key is declared
 * non-nullable, and the other thirteen accept null. Even so, the factory's parameter types let
 * callers pass null only for the string properties.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardScoringQuestion")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class AwardScoringQuestion : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Methods
        
        /// <summary>
        /// Create a new AwardScoringQuestion object.
        /// </summary>
        /// <param name="AwardProgramAwardScoringQuestionId">Initial value of the AwardProgramAwardScoringQuestionId property.</param>
        /// <param name="AllowComments">Initial value of the AllowComments property.</param>
        /// <param name="AllowMultipleResponses">Initial value of the AllowMultipleResponses property.</param>
        /// <param name="AnswerRequired">Initial value of the AnswerRequired property.</param>
        /// <param name="AnswerTypeCode">Initial value of the AnswerTypeCode property.</param>
        /// <param name="AnswerValidationCode">Initial value of the AnswerValidationCode property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        /// <param name="ReviewProcessId">Initial value of the ReviewProcessId property.</param>
        /// <param name="DefaultAnswerSubcode">Initial value of the DefaultAnswerSubcode property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="MaxCharacterCount">Initial value of the MaxCharacterCount property.</param>
        /// <param name="QuestionTypeCode">Initial value of the QuestionTypeCode property.</param>
        /// <param name="ReviewStageCode">Initial value of the ReviewStageCode property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        public static AwardScoringQuestion CreateAwardScoringQuestion(global::System.Int64 AwardProgramAwardScoringQuestionId, global::System.Boolean AllowComments, global::System.Boolean AllowMultipleResponses, global::System.Boolean AnswerRequired, global::System.String AnswerTypeCode, global::System.String AnswerValidationCode, global::System.Int64 AwardId, global::System.Int64 ReviewProcessId, global::System.String DefaultAnswerSubcode, global::System.String Description, global::System.Int32 MaxCharacterCount, global::System.String QuestionTypeCode, global::System.String ReviewStageCode, global::System.Int32 SortOrder)
        {
            // The parameterless constructor leaves each backing field at its default before the
            // assignments below run: 0 for the key, and null for the nullable and string fields.
            AwardScoringQuestion awardScoringQuestion = new AwardScoringQuestion();
            // Passing 0 leaves the key untouched, because the setter's guard sees 0 equal to 0 and
            // raises no notifications. Any other value, for example 42, goes through the full
            // setter sequence.
            awardScoringQuestion.AwardProgramAwardScoringQuestionId = AwardProgramAwardScoringQuestionId;
            // The Boolean argument converts implicitly to Nullable<Boolean>. An instance made here
            // therefore holds true or false for this flag and the next two, never null. Null can
            // only be set later through the property.
            awardScoringQuestion.AllowComments = AllowComments;
            awardScoringQuestion.AllowMultipleResponses = AllowMultipleResponses;
            awardScoringQuestion.AnswerRequired = AnswerRequired;
            // String arguments may be null. Since the field already starts null, a null argument
            // matches the guard and the setter does nothing at all.
            awardScoringQuestion.AnswerTypeCode = AnswerTypeCode;
            awardScoringQuestion.AnswerValidationCode = AnswerValidationCode;
            // The Int64 and Int32 arguments for AwardId, ReviewProcessId, MaxCharacterCount and
            // SortOrder also convert to their nullable property types. As a result, the factory
            // cannot leave any of these four null.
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
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 AwardProgramAwardScoringQuestionId
        {
            get
            {
                return _AwardProgramAwardScoringQuestionId;
            }
            set
            {
                // The setter skips everything when the new value equals the stored one.
                // Reassigning 42 over 42 raises neither the partial hooks nor the change-tracking
                // reports.
                if (_AwardProgramAwardScoringQuestionId != value)
                {
                    // This is a partial method hook. If no other part of the partial class
                    // implements it, the call and the evaluation of its argument are removed. If
                    // it is implemented, it sees the new value while the field still holds the old
                    // one.
                    OnAwardProgramAwardScoringQuestionIdChanging(value);
                    // This call must come before the field write, since ReportPropertyChanging
                    // announces the member before it changes. The string passed must be this
                    // property's exact name.
                    ReportPropertyChanging("AwardProgramAwardScoringQuestionId");
                    // For a non-nullable Int64, SetValidValue returns its argument unchanged, so
                    // this line simply stores the value.
                    _AwardProgramAwardScoringQuestionId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    // The change is reported only after the store, so anything reading the
                    // property in response sees the new value.
                    ReportPropertyChanged("AwardProgramAwardScoringQuestionId");
                    // This hook runs last, after the change report, so an implementation reads the
                    // updated value through the property.
                    OnAwardProgramAwardScoringQuestionIdChanged();
                }
            }
        }
        /// <summary>
        /// This is the backing field for the entity key. It holds 0 until a different value is
        /// assigned.
        /// </summary>
        private global::System.Int64 _AwardProgramAwardScoringQuestionId;
        partial void OnAwardProgramAwardScoringQuestionIdChanging(global::System.Int64 value);
        partial void OnAwardProgramAwardScoringQuestionIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowComments
        {
            get
            {
                return _AllowComments;
            }
            set
            {
                // This is a lifted comparison on Nullable<Boolean>. Null against null counts as
                // equal and skips the update. Null against false, or true against false, counts as
                // different and runs the full sequence.
                if (_AllowComments != value)
                {
                    OnAllowCommentsChanging(value);
                    ReportPropertyChanging("AllowComments");
                    // SetValidValue on a nullable value type passes the value through, including
                    // null, so null is stored as it is.
                    _AllowComments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowComments");
                    OnAllowCommentsChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AllowComments;
        partial void OnAllowCommentsChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowCommentsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowMultipleResponses
        {
            get
            {
                return _AllowMultipleResponses;
            }
            set
            {
                // The guard is the same as for AllowComments: assigning null over an unset flag
                // changes nothing and reports nothing.
                if (_AllowMultipleResponses != value)
                {
                    OnAllowMultipleResponsesChanging(value);
                    ReportPropertyChanging("AllowMultipleResponses");
                    _AllowMultipleResponses = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowMultipleResponses");
                    OnAllowMultipleResponsesChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AllowMultipleResponses;
        partial void OnAllowMultipleResponsesChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowMultipleResponsesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AnswerRequired
        {
            get
            {
                return _AnswerRequired;
            }
            set
            {
                if (_AnswerRequired != value)
                {
                    OnAnswerRequiredChanging(value);
                    ReportPropertyChanging("AnswerRequired");
                    // A third state, null, can be stored alongside true and false. The factory
                    // never produces it, but the setter accepts it.
                    _AnswerRequired = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnswerRequired");
                    OnAnswerRequiredChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AnswerRequired;
        partial void OnAnswerRequiredChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAnswerRequiredChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AnswerTypeCode
        {
            get
            {
                return _AnswerTypeCode;
            }
            set
            {
                // String inequality compares contents, not references. An equal string built
                // elsewhere raises no notifications, while null and the empty string count as
                // different.
                if (_AnswerTypeCode != value)
                {
                    OnAnswerTypeCodeChanging(value);
                    ReportPropertyChanging("AnswerTypeCode");
                    // The true argument marks the column nullable, so SetValidValue accepts null
                    // here instead of throwing a ConstraintException.
                    _AnswerTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerTypeCode");
                    OnAnswerTypeCodeChanged();
                }
            }
        }
        /// <summary>
        /// The field starts null, and the factory replaces it only when given a non-null string.
        /// </summary>
        private global::System.String _AnswerTypeCode;
        partial void OnAnswerTypeCodeChanging(global::System.String value);
        partial void OnAnswerTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AnswerValidationCode
        {
            get
            {
                return _AnswerValidationCode;
            }
            set
            {
                if (_AnswerValidationCode != value)
                {
                    OnAnswerValidationCodeChanging(value);
                    ReportPropertyChanging("AnswerValidationCode");
                    // This is the same nullable string store as AnswerTypeCode. No length or
                    // format check is made at this point.
                    _AnswerValidationCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnswerValidationCode");
                    OnAnswerValidationCodeChanged();
                }
            }
        }
        private global::System.String _AnswerValidationCode;
        partial void OnAnswerValidationCodeChanging(global::System.String value);
        partial void OnAnswerValidationCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                // This is a Nullable<Int64> comparison, so 0 over null counts as a change. The
                // factory therefore raises notifications for this property even when it is passed
                // 0.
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
        /// <summary>
        /// The field stays null until a value is assigned. After that, only this setter can return
        /// it to null.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _AwardId;
        partial void OnAwardIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnAwardIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ReviewProcessId
        {
            get
            {
                return _ReviewProcessId;
            }
            set
            {
                if (_ReviewProcessId != value)
                {
                    OnReviewProcessIdChanging(value);
                    ReportPropertyChanging("ReviewProcessId");
                    // Null is stored as it is, because the column's attribute declares
                    // IsNullable=true, unlike the key's.
                    _ReviewProcessId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewProcessId");
                    OnReviewProcessIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ReviewProcessId;
        partial void OnReviewProcessIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnReviewProcessIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DefaultAnswerSubcode
        {
            get
            {
                return _DefaultAnswerSubcode;
            }
            set
            {
                if (_DefaultAnswerSubcode != value)
                {
                    OnDefaultAnswerSubcodeChanging(value);
                    ReportPropertyChanging("DefaultAnswerSubcode");
                    // Null is accepted here, as with the other string columns, because the second
                    // argument is true.
                    _DefaultAnswerSubcode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultAnswerSubcode");
                    OnDefaultAnswerSubcodeChanged();
                }
            }
        }
        private global::System.String _DefaultAnswerSubcode;
        partial void OnDefaultAnswerSubcodeChanging(global::System.String value);
        partial void OnDefaultAnswerSubcodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MaxCharacterCount
        {
            get
            {
                return _MaxCharacterCount;
            }
            set
            {
                // The guard compares with lifted Nullable<Int32> equality, the same way as the
                // other nullable numbers.
                if (_MaxCharacterCount != value)
                {
                    OnMaxCharacterCountChanging(value);
                    ReportPropertyChanging("MaxCharacterCount");
                    // The value is stored as given, and zero or negative numbers pass without a
                    // range check.
                    _MaxCharacterCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxCharacterCount");
                    OnMaxCharacterCountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MaxCharacterCount;
        partial void OnMaxCharacterCountChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnMaxCharacterCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String QuestionTypeCode
        {
            get
            {
                return _QuestionTypeCode;
            }
            set
            {
                if (_QuestionTypeCode != value)
                {
                    OnQuestionTypeCodeChanging(value);
                    ReportPropertyChanging("QuestionTypeCode");
                    _QuestionTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionTypeCode");
                    OnQuestionTypeCodeChanged();
                }
            }
        }
        private global::System.String _QuestionTypeCode;
        partial void OnQuestionTypeCodeChanging(global::System.String value);
        partial void OnQuestionTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // The comparison is the same lifted one: 5 over 5 is skipped, while 5 over null
                // runs the hooks and the change reports.
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        /// <summary>
        /// This field can hold null, even though the factory always assigns it a number.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SortOrder;
        partial void OnSortOrderChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSortOrderChanged();

        #endregion

    }

    #endregion

    
}

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="NominationAnswer")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class NominationAnswer : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new NominationAnswer object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="AwardNomineeResponseId">Initial value of the AwardNomineeResponseId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="NominationQuestionId">Initial value of the NominationQuestionId property.</param>
        /// <param name="NominationId">Initial value of the NominationId property.</param>
        /// <param name="ResponseText">Initial value of the ResponseText property.</param>
        /// <param name="ResponseDate">Initial value of the ResponseDate property.</param>
        /// <param name="ResponseSubcode">Initial value of the ResponseSubcode property.</param>
        /// <param name="ResponseComment">Initial value of the ResponseComment property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        public static NominationAnswer CreateNominationAnswer(global::System.String EntityGUID, global::System.Int64 AwardNomineeResponseId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Int64 NominationQuestionId, global::System.Int64 NominationId, global::System.String ResponseText, global::System.DateTime ResponseDate, global::System.String ResponseSubcode, global::System.String ResponseComment, global::System.Int64 AwardId)
        {
            NominationAnswer nominationAnswer = new NominationAnswer();
            nominationAnswer.EntityGUID = EntityGUID;
            nominationAnswer.AwardNomineeResponseId = AwardNomineeResponseId;
            nominationAnswer.AddedBy = AddedBy;
            nominationAnswer.ChangedBy = ChangedBy;
            nominationAnswer.OrganizationId = OrganizationId;
            nominationAnswer.OrganizationUnitId = OrganizationUnitId;
            nominationAnswer.NominationQuestionId = NominationQuestionId;
            nominationAnswer.NominationId = NominationId;
            nominationAnswer.ResponseText = ResponseText;
            nominationAnswer.ResponseDate = ResponseDate;
            nominationAnswer.ResponseSubcode = ResponseSubcode;
            nominationAnswer.ResponseComment = ResponseComment;
            nominationAnswer.AwardId = AwardId;
            return nominationAnswer;
        }
        #endregion
        #region Simple Properties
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
        public global::System.Int64 AwardNomineeResponseId
        {
            get
            {
                return _AwardNomineeResponseId;
            }
            set
            {
                if (_AwardNomineeResponseId != value)
                {
                    OnAwardNomineeResponseIdChanging(value);
                    ReportPropertyChanging("AwardNomineeResponseId");
                    _AwardNomineeResponseId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNomineeResponseId");
                    OnAwardNomineeResponseIdChanged();
                }
            }
        }
        private global::System.Int64 _AwardNomineeResponseId;
        partial void OnAwardNomineeResponseIdChanging(global::System.Int64 value);
        partial void OnAwardNomineeResponseIdChanged();
    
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
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> NominationQuestionId
        {
            get
            {
                return _NominationQuestionId;
            }
            set
            {
                if (_NominationQuestionId != value)
                {
                    OnNominationQuestionIdChanging(value);
                    ReportPropertyChanging("NominationQuestionId");
                    _NominationQuestionId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationQuestionId");
                    OnNominationQuestionIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _NominationQuestionId;
        partial void OnNominationQuestionIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnNominationQuestionIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                if (_NominationId != value)
                {
                    OnNominationIdChanging(value);
                    ReportPropertyChanging("NominationId");
                    _NominationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                    OnNominationIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _NominationId;
        partial void OnNominationIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnNominationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResponseText
        {
            get
            {
                return _ResponseText;
            }
            set
            {
                if (_ResponseText != value)
                {
                    OnResponseTextChanging(value);
                    ReportPropertyChanging("ResponseText");
                    _ResponseText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResponseText");
                    OnResponseTextChanged();
                }
            }
        }
        private global::System.String _ResponseText;
        partial void OnResponseTextChanging(global::System.String value);
        partial void OnResponseTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ResponseDate
        {
            get
            {
                return _ResponseDate;
            }
            set
            {
                if (_ResponseDate != value)
                {
                    OnResponseDateChanging(value);
                    ReportPropertyChanging("ResponseDate");
                    _ResponseDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResponseDate");
                    OnResponseDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ResponseDate;
        partial void OnResponseDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnResponseDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResponseSubcode
        {
            get
            {
                return _ResponseSubcode;
            }
            set
            {
                if (_ResponseSubcode != value)
                {
                    OnResponseSubcodeChanging(value);
                    ReportPropertyChanging("ResponseSubcode");
                    _ResponseSubcode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResponseSubcode");
                    OnResponseSubcodeChanged();
                }
            }
        }
        private global::System.String _ResponseSubcode;
        partial void OnResponseSubcodeChanging(global::System.String value);
        partial void OnResponseSubcodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResponseComment
        {
            get
            {
                return _ResponseComment;
            }
            set
            {
                if (_ResponseComment != value)
                {
                    OnResponseCommentChanging(value);
                    ReportPropertyChanging("ResponseComment");
                    _ResponseComment = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResponseComment");
                    OnResponseCommentChanged();
                }
            }
        }
        private global::System.String _ResponseComment;
        partial void OnResponseCommentChanging(global::System.String value);
        partial void OnResponseCommentChanged();
    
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
        private global::System.Nullable<global::System.Int64> _AwardId;
        partial void OnAwardIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnAwardIdChanged();

        #endregion
    }

    #endregion

}

using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardReviewView")]
    public partial class AwardReviewView : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new AwardReviewView object.
        /// </summary>
        /// <param name="nomineeReviewerId">Initial value of the NomineeReviewerId property.</param>
        /// <param name="awardId">Initial value of the AwardId property.</param>
        /// <param name="awardName">Initial value of the AwardName property.</param>
        /// <param name="awardReviewerInstructions">Initial value of the AwardReviewerInstructions property.</param>
        /// <param name="awardUsePointOfContact">Initial value of the AwardUsePointOfContact property.</param>
        /// <param name="nomineeId">Initial value of the NomineeId property.</param>
        /// <param name="nomineeLabelName">Initial value of the NomineeLabelName property.</param>
        /// <param name="nomineeMasterCustomerId">Initial value of the NomineeMasterCustomerId property.</param>
        /// <param name="nomineeSubCustomerId">Initial value of the NomineeSubCustomerId property.</param>
        /// <param name="reviewDueDate">Initial value of the ReviewDueDate property.</param>
        /// <param name="reviewProcessId">Initial value of the ReviewProcessId property.</param>
        /// <param name="reviewStageCode">Initial value of the ReviewStageCode property.</param>
        /// <param name="reviewStatusCode">Initial value of the ReviewStatusCode property.</param>
        /// <param name="reviewerMasterCustomerId">Initial value of the ReviewerMasterCustomerId property.</param>
        /// <param name="reviewerSubCustomerId">Initial value of the ReviewerSubCustomerId property.</param>
        /// <param name="reviewAverageScore">Initial value of the ReviewAverageScore property.</param>
        /// <param name="awardReviewerId">Initial value of the AwardReviewerId property.</param>
        /// <param name="awardQuestionsRequired">Initial value of the AwardQuestionsRequired property.</param>
        /// <param name="awardAttachmentsRequired">Initial value of the AwardAttachmentsRequired property.</param>
        /// <param name="reviewProcessBeginDate">Initial value of the ReviewProcessBeginDate property.</param>
        /// <param name="reviewProcessEndDate">Initial value of the ReviewProcessEndDate property.</param>
        public static AwardReviewView CreateAwardReviewView(global::System.Int64 nomineeReviewerId, global::System.Int64 awardId, global::System.String awardName, global::System.String awardReviewerInstructions, global::System.Boolean awardUsePointOfContact, global::System.Int64 nomineeId, global::System.String nomineeLabelName, global::System.String nomineeMasterCustomerId, global::System.Int32 nomineeSubCustomerId, global::System.DateTime reviewDueDate, global::System.Int64 reviewProcessId, global::System.String reviewStageCode, global::System.String reviewStatusCode, global::System.String reviewerMasterCustomerId, global::System.Int32 reviewerSubCustomerId, global::System.Decimal reviewAverageScore, global::System.Int64 awardReviewerId, global::System.Boolean awardQuestionsRequired, global::System.Boolean awardAttachmentsRequired, global::System.DateTime reviewProcessBeginDate, global::System.DateTime reviewProcessEndDate)
        {
            AwardReviewView awardReviewView = new AwardReviewView();
            awardReviewView.NomineeReviewerId = nomineeReviewerId;
            awardReviewView.AwardId = awardId;
            awardReviewView.AwardName = awardName;
            awardReviewView.AwardReviewerInstructions = awardReviewerInstructions;
            awardReviewView.AwardUsePointOfContact = awardUsePointOfContact;
            awardReviewView.NomineeId = nomineeId;
            awardReviewView.NomineeLabelName = nomineeLabelName;
            awardReviewView.NomineeMasterCustomerId = nomineeMasterCustomerId;
            awardReviewView.NomineeSubCustomerId = nomineeSubCustomerId;
            awardReviewView.ReviewDueDate = reviewDueDate;
            awardReviewView.ReviewProcessId = reviewProcessId;
            awardReviewView.ReviewStageCode = reviewStageCode;
            awardReviewView.ReviewStatusCode = reviewStatusCode;
            awardReviewView.ReviewerMasterCustomerId = reviewerMasterCustomerId;
            awardReviewView.ReviewerSubCustomerId = reviewerSubCustomerId;
            awardReviewView.ReviewAverageScore = reviewAverageScore;
            awardReviewView.AwardReviewerId = awardReviewerId;
            awardReviewView.AwardQuestionsRequired = awardQuestionsRequired;
            awardReviewView.AwardAttachmentsRequired = awardAttachmentsRequired;
            awardReviewView.ReviewProcessBeginDate = reviewProcessBeginDate;
            awardReviewView.ReviewProcessEndDate = reviewProcessEndDate;
            return awardReviewView;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 NomineeReviewerId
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
        private global::System.Int64 _NomineeReviewerId;
        partial void OnNomineeReviewerIdChanging(global::System.Int64 value);
        partial void OnNomineeReviewerIdChanged();
    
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
        public global::System.String AwardName
        {
            get
            {
                return _AwardName;
            }
            set
            {
                if (_AwardName != value)
                {
                    OnAwardNameChanging(value);
                    ReportPropertyChanging("AwardName");
                    _AwardName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardName");
                    OnAwardNameChanged();
                }
            }
        }
        private global::System.String _AwardName;
        partial void OnAwardNameChanging(global::System.String value);
        partial void OnAwardNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AwardReviewerInstructions
        {
            get
            {
                return _AwardReviewerInstructions;
            }
            set
            {
                if (_AwardReviewerInstructions != value)
                {
                    OnAwardReviewerInstructionsChanging(value);
                    ReportPropertyChanging("AwardReviewerInstructions");
                    _AwardReviewerInstructions = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardReviewerInstructions");
                    OnAwardReviewerInstructionsChanged();
                }
            }
        }
        private global::System.String _AwardReviewerInstructions;
        partial void OnAwardReviewerInstructionsChanging(global::System.String value);
        partial void OnAwardReviewerInstructionsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AwardUsePointOfContact
        {
            get
            {
                return _AwardUsePointOfContact;
            }
            set
            {
                if (_AwardUsePointOfContact != value)
                {
                    OnAwardUsePointOfContactChanging(value);
                    ReportPropertyChanging("AwardUsePointOfContact");
                    _AwardUsePointOfContact = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardUsePointOfContact");
                    OnAwardUsePointOfContactChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AwardUsePointOfContact;
        partial void OnAwardUsePointOfContactChanging(Nullable<global::System.Boolean> value);
        partial void OnAwardUsePointOfContactChanged();
    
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
        public global::System.String NomineeLabelName
        {
            get
            {
                return _NomineeLabelName;
            }
            set
            {
                if (_NomineeLabelName != value)
                {
                    OnNomineeLabelNameChanging(value);
                    ReportPropertyChanging("NomineeLabelName");
                    _NomineeLabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NomineeLabelName");
                    OnNomineeLabelNameChanged();
                }
            }
        }
        private global::System.String _NomineeLabelName;
        partial void OnNomineeLabelNameChanging(global::System.String value);
        partial void OnNomineeLabelNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NomineeMasterCustomerId
        {
            get
            {
                return _NomineeMasterCustomerId;
            }
            set
            {
                if (_NomineeMasterCustomerId != value)
                {
                    OnNomineeMasterCustomerIdChanging(value);
                    ReportPropertyChanging("NomineeMasterCustomerId");
                    _NomineeMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NomineeMasterCustomerId");
                    OnNomineeMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _NomineeMasterCustomerId;
        partial void OnNomineeMasterCustomerIdChanging(global::System.String value);
        partial void OnNomineeMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> NomineeSubCustomerId
        {
            get
            {
                return _NomineeSubCustomerId;
            }
            set
            {
                if (_NomineeSubCustomerId != value)
                {
                    OnNomineeSubCustomerIdChanging(value);
                    ReportPropertyChanging("NomineeSubCustomerId");
                    _NomineeSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeSubCustomerId");
                    OnNomineeSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _NomineeSubCustomerId;
        partial void OnNomineeSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnNomineeSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ReviewDueDate
        {
            get
            {
                return _ReviewDueDate;
            }
            set
            {
                if (_ReviewDueDate != value)
                {
                    OnReviewDueDateChanging(value);
                    ReportPropertyChanging("ReviewDueDate");
                    _ReviewDueDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewDueDate");
                    OnReviewDueDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ReviewDueDate;
        partial void OnReviewDueDateChanging(Nullable<global::System.DateTime> value);
        partial void OnReviewDueDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _ReviewProcessId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewProcessId");
                    OnReviewProcessIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ReviewProcessId;
        partial void OnReviewProcessIdChanging(Nullable<global::System.Int64> value);
        partial void OnReviewProcessIdChanged();
    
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
        public global::System.String ReviewStatusCode
        {
            get
            {
                return _ReviewStatusCode;
            }
            set
            {
                if (_ReviewStatusCode != value)
                {
                    OnReviewStatusCodeChanging(value);
                    ReportPropertyChanging("ReviewStatusCode");
                    _ReviewStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStatusCode");
                    OnReviewStatusCodeChanged();
                }
            }
        }
        private global::System.String _ReviewStatusCode;
        partial void OnReviewStatusCodeChanging(global::System.String value);
        partial void OnReviewStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ReviewerMasterCustomerId
        {
            get
            {
                return _ReviewerMasterCustomerId;
            }
            set
            {
                if (_ReviewerMasterCustomerId != value)
                {
                    OnReviewerMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ReviewerMasterCustomerId");
                    _ReviewerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewerMasterCustomerId");
                    OnReviewerMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ReviewerMasterCustomerId;
        partial void OnReviewerMasterCustomerIdChanging(global::System.String value);
        partial void OnReviewerMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> ReviewerSubCustomerId
        {
            get
            {
                return _ReviewerSubCustomerId;
            }
            set
            {
                if (_ReviewerSubCustomerId != value)
                {
                    OnReviewerSubCustomerIdChanging(value);
                    ReportPropertyChanging("ReviewerSubCustomerId");
                    _ReviewerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewerSubCustomerId");
                    OnReviewerSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ReviewerSubCustomerId;
        partial void OnReviewerSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnReviewerSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> ReviewAverageScore
        {
            get
            {
                return _ReviewAverageScore;
            }
            set
            {
                if (_ReviewAverageScore != value)
                {
                    OnReviewAverageScoreChanging(value);
                    ReportPropertyChanging("ReviewAverageScore");
                    _ReviewAverageScore = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewAverageScore");
                    OnReviewAverageScoreChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ReviewAverageScore;
        partial void OnReviewAverageScoreChanging(Nullable<global::System.Decimal> value);
        partial void OnReviewAverageScoreChanged();
    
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
        public global::System.Nullable<global::System.Boolean> AwardQuestionsRequired
        {
            get
            {
                return _AwardQuestionsRequired;
            }
            set
            {
                if (_AwardQuestionsRequired != value)
                {
                    OnAwardQuestionsRequiredChanging(value);
                    ReportPropertyChanging("AwardQuestionsRequired");
                    _AwardQuestionsRequired = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardQuestionsRequired");
                    OnAwardQuestionsRequiredChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AwardQuestionsRequired;
        partial void OnAwardQuestionsRequiredChanging(Nullable<global::System.Boolean> value);
        partial void OnAwardQuestionsRequiredChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AwardAttachmentsRequired
        {
            get
            {
                return _AwardAttachmentsRequired;
            }
            set
            {
                if (_AwardAttachmentsRequired != value)
                {
                    OnAwardAttachmentsRequiredChanging(value);
                    ReportPropertyChanging("AwardAttachmentsRequired");
                    _AwardAttachmentsRequired = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardAttachmentsRequired");
                    OnAwardAttachmentsRequiredChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AwardAttachmentsRequired;
        partial void OnAwardAttachmentsRequiredChanging(Nullable<global::System.Boolean> value);
        partial void OnAwardAttachmentsRequiredChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ReviewProcessBeginDate
        {
            get
            {
                return _ReviewProcessBeginDate;
            }
            set
            {
                if (_ReviewProcessBeginDate != value)
                {
                    OnReviewProcessBeginDateChanging(value);
                    ReportPropertyChanging("ReviewProcessBeginDate");
                    _ReviewProcessBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewProcessBeginDate");
                    OnReviewProcessBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ReviewProcessBeginDate;
        partial void OnReviewProcessBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnReviewProcessBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ReviewProcessEndDate
        {
            get
            {
                return _ReviewProcessEndDate;
            }
            set
            {
                if (_ReviewProcessEndDate != value)
                {
                    OnReviewProcessEndDateChanging(value);
                    ReportPropertyChanging("ReviewProcessEndDate");
                    _ReviewProcessEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewProcessEndDate");
                    OnReviewProcessEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ReviewProcessEndDate;
        partial void OnReviewProcessEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnReviewProcessEndDateChanged();

        #endregion

    }

    #endregion

}

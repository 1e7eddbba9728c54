/*
 * Holds one reviewer assignment row as an Entity Framework entity: a string identifier, the key,
 * added-by and changed-by text, a review status code, a flag for whether required responses were
 * given, and the reviewer identified by a string and an int. The factory sets every value through
 * the setters, so each differing value raises changing and changed reports. Setters write only
 * when the value differs and pass strings to SetValidValue as nullable. AwardNomineeReviewerId is
 * the only key column.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// ReportPropertyChanging and ReportPropertyChanged are inherited from BusinessEntity or its
    /// bases; the attributes give the same serialization and mapping as the other entities here.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardReview")]
    [DataContractAttribute(IsReference=true)]
    public class AwardReview : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardReview object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="awardNomineeReviewerId">Initial value of the AwardNomineeReviewerId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="reviewStatusCode">Initial value of the ReviewStatusCode property.</param>
        /// <param name="requiredResponsesProvidedFlag">Initial value of the RequiredResponsesProvidedFlag property.</param>
        /// <param name="reviewerMasterCustomerId">Initial value of the ReviewerMasterCustomerId property.</param>
        /// <param name="reviewerSubCustomerId">Initial value of the ReviewerSubCustomerId property.</param>
        public static AwardReview CreateAwardReview(global::System.String entityGUID, global::System.Int64 awardNomineeReviewerId, global::System.String addedBy, global::System.String changedBy, global::System.String reviewStatusCode, global::System.Boolean requiredResponsesProvidedFlag, global::System.String reviewerMasterCustomerId, global::System.Int32 reviewerSubCustomerId)
        {
            // reviewerSubCustomerId and requiredResponsesProvidedFlag come from non-nullable
            // parameters, so a new instance always has them set; for example, passing false stores
            // false and is reported, because null differs from false.
            AwardReview awardReview = new AwardReview();
            awardReview.EntityGUID = entityGUID;
            awardReview.AwardNomineeReviewerId = awardNomineeReviewerId;
            awardReview.AddedBy = addedBy;
            awardReview.ChangedBy = changedBy;
            awardReview.ReviewStatusCode = reviewStatusCode;
            awardReview.RequiredResponsesProvidedFlag = requiredResponsesProvidedFlag;
            awardReview.ReviewerMasterCustomerId = reviewerMasterCustomerId;
            awardReview.ReviewerSubCustomerId = reviewerSubCustomerId;
            return awardReview;
        }

        #endregion
        #region Simple Properties
        
        /// <summary>
        /// Nullable string column outside the key, as in AwardNomineeDocument.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;
        
        /// <summary>
        /// Key column for this entity: a non-nullable long marked EntityKeyProperty=true.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 AwardNomineeReviewerId
        {
            get
            {
                return _AwardNomineeReviewerId;
            }
            set
            {
                // A new instance starts at 0, so only a non-zero key, for example 15, produces
                // reports during construction.
                if (_AwardNomineeReviewerId != value)
                {
                    ReportPropertyChanging("AwardNomineeReviewerId");
                    _AwardNomineeReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNomineeReviewerId");
                }
            }
        }
        private global::System.Int64 _AwardNomineeReviewerId;
        
        /// <summary>
        /// Stored as given; no setter here fills it in automatically.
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
        /// Stays unchanged when other properties are edited; callers must set it themselves.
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
        /// Free string code; the class does not restrict it to known statuses or link it to
        /// RequiredResponsesProvidedFlag.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ReviewStatusCode");
                    _ReviewStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStatusCode");
                }
            }
        }
        private global::System.String _ReviewStatusCode;
        
        /// <summary>
        /// Nullable bool with three states; nothing here derives it from other values.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RequiredResponsesProvidedFlag
        {
            get
            {
                return _RequiredResponsesProvidedFlag;
            }
            set
            {
                // Lifted comparison: true to true is silent, while true to null or null to false
                // is reported.
                if (_RequiredResponsesProvidedFlag != value)
                {
                    ReportPropertyChanging("RequiredResponsesProvidedFlag");
                    _RequiredResponsesProvidedFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredResponsesProvidedFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _RequiredResponsesProvidedFlag;
        
        /// <summary>
        /// String half of the reviewer pair; set separately from ReviewerSubCustomerId, and the two
        /// are not checked against each other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ReviewerMasterCustomerId");
                    _ReviewerMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewerMasterCustomerId");
                }
            }
        }
        private global::System.String _ReviewerMasterCustomerId;
        
        /// <summary>
        /// Int half of the reviewer pair, nullable, and not range-checked.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ReviewerSubCustomerId
        {
            get
            {
                return _ReviewerSubCustomerId;
            }
            set
            {
                if (_ReviewerSubCustomerId != value)
                {
                    ReportPropertyChanging("ReviewerSubCustomerId");
                    _ReviewerSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewerSubCustomerId");
                }
            }
        }
        /// <summary>
        /// Backing field for ReviewerSubCustomerId; binary serialization stores it directly.
        /// </summary>
        private Nullable<global::System.Int32> _ReviewerSubCustomerId;

        #endregion

    
    }
}

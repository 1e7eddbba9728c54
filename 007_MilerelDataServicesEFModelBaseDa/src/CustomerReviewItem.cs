// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Entity for one review row, mapped to the entity type named in the EdmEntityType attribute.
    /// Every scalar property follows one pattern: compare, report the coming change, store through
    /// StructuralObject.SetValidValue, then report that it happened. The single navigation property
    /// reads and writes its link through the relationship manager rather than through a field.
    /// IsReference=true on the data contract keeps object identity when serialized, so an item
    /// reached twice is written once and referenced after that.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerReviewItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CustomerReviewItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerReviewItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="reviewId">Initial value of the ReviewId property.</param>
        /// <param name="nomineeLastFirstName">Initial value of the NomineeLastFirstName property.</param>
        /// <param name="reviewStatusCode">Initial value of the ReviewStatusCode property.</param>
        /// <param name="reviewStatusDescription">Initial value of the ReviewStatusDescription property.</param>
        /// <param name="awardName">Initial value of the AwardName property.</param>
        /// <param name="awardDecisionDate">Initial value of the AwardDecisionDate property.</param>
        /// <param name="reviewStageCode">Initial value of the ReviewStageCode property.</param>
        /// <param name="reviewStageDescription">Initial value of the ReviewStageDescription property.</param>
        /// <param name="reviewAverageScore">Initial value of the ReviewAverageScore property.</param>
        /// <param name="reviewMedianScore">Initial value of the ReviewMedianScore property.</param>
        /// <param name="awardDescription">Initial value of the AwardDescription property.</param>
        /// <param name="awardNominationEndDate">Initial value of the AwardNominationEndDate property.</param>
        /// <param name="reviewDueDate">Initial value of the ReviewDueDate property.</param>
        /// <param name="reviewDate">Initial value of the ReviewDate property.</param>
        /// <param name="reviewProcessBeginDate">Initial value of the ReviewProcessBeginDate property.</param>
        /// <param name="reviewProcessEndDate">Initial value of the ReviewProcessEndDate property.</param>
        /// <param name="awardProductId">Initial value of the AwardProductId property.</param>
        /// <param name="awardNominationFee">Initial value of the AwardNominationFee property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="awardDate">Initial value of the AwardDate property.</param>
        public static CustomerReviewItem CreateCustomerReviewItem(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 reviewId, global::System.String nomineeLastFirstName, global::System.String reviewStatusCode, global::System.String reviewStatusDescription, global::System.String awardName, global::System.DateTime awardDecisionDate, global::System.String reviewStageCode, global::System.String reviewStageDescription, global::System.Decimal reviewAverageScore, global::System.Decimal reviewMedianScore, global::System.String awardDescription, global::System.DateTime awardNominationEndDate, global::System.DateTime reviewDueDate, global::System.DateTime reviewDate, global::System.DateTime reviewProcessBeginDate, global::System.DateTime reviewProcessEndDate, global::System.Int64 awardProductId, global::System.Decimal awardNominationFee, global::System.String currencyCode, global::System.DateTime awardDate)
        {
            // Builds the item by assigning through the public setters, not the fields, so each
            // assignment runs the same compare-and-report steps as any later change. Each
            // value-type parameter is non-nullable, so every numeric and date property leaves this
            // method holding a value, never null. Only the string properties can end up null.
            CustomerReviewItem customerReviewItem = new CustomerReviewItem();
            // The new object's _InternalKey starts as null. If internalKey is also null, the
            // setter's inequality test is false and its body is skipped, so the null check in
            // SetValidValue never runs and the key stays null without an error.
            customerReviewItem.InternalKey = internalKey;
            customerReviewItem.NavigationKey = navigationKey;
            // The Int64 argument converts implicitly to Nullable<Int64>. A reviewId of 0 is
            // therefore stored as 0 and not as null, and because 0 differs from the initial null,
            // the change is reported.
            customerReviewItem.ReviewId = reviewId;
            customerReviewItem.NomineeLastFirstName = nomineeLastFirstName;
            customerReviewItem.ReviewStatusCode = reviewStatusCode;
            customerReviewItem.ReviewStatusDescription = reviewStatusDescription;
            customerReviewItem.AwardName = awardName;
            // A default DateTime argument (DateTime.MinValue) is stored as that value, not as
            // null. A caller cannot make a date empty through this factory; it has to set the
            // property to null afterwards.
            customerReviewItem.AwardDecisionDate = awardDecisionDate;
            customerReviewItem.ReviewStageCode = reviewStageCode;
            customerReviewItem.ReviewStageDescription = reviewStageDescription;
            // Both score parameters are plain decimals, so a review with no scores still gets 0
            // here unless the property is cleared afterwards.
            customerReviewItem.ReviewAverageScore = reviewAverageScore;
            customerReviewItem.ReviewMedianScore = reviewMedianScore;
            customerReviewItem.AwardDescription = awardDescription;
            customerReviewItem.AwardNominationEndDate = awardNominationEndDate;
            customerReviewItem.ReviewDueDate = reviewDueDate;
            customerReviewItem.ReviewDate = reviewDate;
            customerReviewItem.ReviewProcessBeginDate = reviewProcessBeginDate;
            customerReviewItem.ReviewProcessEndDate = reviewProcessEndDate;
            // Like ReviewId, AwardProductId always receives a concrete number from the factory.
            customerReviewItem.AwardProductId = awardProductId;
            customerReviewItem.AwardNominationFee = awardNominationFee;
            customerReviewItem.CurrencyCode = currencyCode;
            customerReviewItem.AwardDate = awardDate;
            // The object is returned detached. None of the setters above attach it to a context or
            // set its ReviewItems link.
            return customerReviewItem;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the only property marked as the entity key, and the only one declared
        /// non-nullable.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string held in a
                // different instance reports nothing.
                if (_InternalKey != value)
                {
                    // The order is required: the "changing" report goes out before the field is
                    // written and the "changed" report after it. Anything observing the two
                    // reports sees the old value first and the new value second.
                    ReportPropertyChanging("InternalKey");
                    // Passing false as isNullable makes SetValidValue reject null with a
                    // ConstraintException before the field is overwritten. The exception comes
                    // after the "changing" report, so the matching "changed" report is never sent.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// This backing field is only written through the setter above, which keeps every write
        /// paired with its change reports.
        /// </summary>
        private global::System.String _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Passing true as isNullable lets a null NavigationKey through unchanged, so
                    // clearing it is allowed.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ReviewId
        {
            get
            {
                return _ReviewId;
            }
            set
            {
                // For a nullable long, the lifted != treats null and null as equal and null and 5
                // as different. Clearing an already-null ReviewId therefore reports nothing, but
                // clearing a ReviewId of 5 reports a change.
                if (_ReviewId != value)
                {
                    ReportPropertyChanging("ReviewId");
                    // The nullable overload of SetValidValue passes the value through, null
                    // included. It does no range checking, so any long is accepted.
                    _ReviewId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ReviewId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NomineeLastFirstName
        {
            get
            {
                return _NomineeLastFirstName;
            }
            set
            {
                if (_NomineeLastFirstName != value)
                {
                    ReportPropertyChanging("NomineeLastFirstName");
                    // The combined last-first name is stored as one string, exactly as given. It
                    // is not split or checked here.
                    _NomineeLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NomineeLastFirstName");
                }
            }
        }
        private global::System.String _NomineeLastFirstName;
    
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
                    // Status code and status description are separate properties. Changing one
                    // does not change or check the other.
                    _ReviewStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStatusCode");
                }
            }
        }
        private global::System.String _ReviewStatusCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReviewStatusDescription
        {
            get
            {
                return _ReviewStatusDescription;
            }
            set
            {
                if (_ReviewStatusDescription != value)
                {
                    ReportPropertyChanging("ReviewStatusDescription");
                    _ReviewStatusDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStatusDescription");
                }
            }
        }
        private global::System.String _ReviewStatusDescription;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("AwardName");
                    _AwardName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardName");
                }
            }
        }
        private global::System.String _AwardName;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AwardDecisionDate
        {
            get
            {
                return _AwardDecisionDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Assigning the same
                // instant with Local instead of Utc is treated as no change, and the stored Kind
                // stays as it was.
                if (_AwardDecisionDate != value)
                {
                    ReportPropertyChanging("AwardDecisionDate");
                    _AwardDecisionDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardDecisionDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AwardDecisionDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ReviewStageCode");
                    _ReviewStageCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStageCode");
                }
            }
        }
        private global::System.String _ReviewStageCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReviewStageDescription
        {
            get
            {
                return _ReviewStageDescription;
            }
            set
            {
                if (_ReviewStageDescription != value)
                {
                    ReportPropertyChanging("ReviewStageDescription");
                    _ReviewStageDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReviewStageDescription");
                }
            }
        }
        private global::System.String _ReviewStageDescription;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ReviewAverageScore
        {
            get
            {
                return _ReviewAverageScore;
            }
            set
            {
                // Decimal equality ignores scale. If 1.0 is stored and 1.00 is assigned, the
                // values compare equal, nothing is reported, and the field keeps 1.0 with its
                // original scale.
                if (_ReviewAverageScore != value)
                {
                    ReportPropertyChanging("ReviewAverageScore");
                    _ReviewAverageScore = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewAverageScore");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _ReviewAverageScore;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ReviewMedianScore
        {
            get
            {
                return _ReviewMedianScore;
            }
            set
            {
                if (_ReviewMedianScore != value)
                {
                    ReportPropertyChanging("ReviewMedianScore");
                    // The median score gets the same scale-blind comparison as the average score,
                    // and it is never derived from the average.
                    _ReviewMedianScore = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewMedianScore");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _ReviewMedianScore;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AwardDescription
        {
            get
            {
                return _AwardDescription;
            }
            set
            {
                if (_AwardDescription != value)
                {
                    ReportPropertyChanging("AwardDescription");
                    _AwardDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardDescription");
                }
            }
        }
        private global::System.String _AwardDescription;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AwardNominationEndDate
        {
            get
            {
                return _AwardNominationEndDate;
            }
            set
            {
                if (_AwardNominationEndDate != value)
                {
                    ReportPropertyChanging("AwardNominationEndDate");
                    // None of the date setters compares one date with another. For example, a
                    // ReviewProcessEndDate earlier than ReviewProcessBeginDate is stored as given.
                    _AwardNominationEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNominationEndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AwardNominationEndDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ReviewDueDate");
                    _ReviewDueDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewDueDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ReviewDueDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ReviewDate
        {
            get
            {
                return _ReviewDate;
            }
            set
            {
                if (_ReviewDate != value)
                {
                    ReportPropertyChanging("ReviewDate");
                    _ReviewDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ReviewDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ReviewProcessBeginDate");
                    _ReviewProcessBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewProcessBeginDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ReviewProcessBeginDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ReviewProcessEndDate");
                    _ReviewProcessEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReviewProcessEndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ReviewProcessEndDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> AwardProductId
        {
            get
            {
                return _AwardProductId;
            }
            set
            {
                if (_AwardProductId != value)
                {
                    ReportPropertyChanging("AwardProductId");
                    _AwardProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _AwardProductId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> AwardNominationFee
        {
            get
            {
                return _AwardNominationFee;
            }
            set
            {
                if (_AwardNominationFee != value)
                {
                    ReportPropertyChanging("AwardNominationFee");
                    // The fee and CurrencyCode are set independently. Nothing here requires a
                    // currency when a fee is present.
                    _AwardNominationFee = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNominationFee");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _AwardNominationFee;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // A null or empty currency code is accepted, because the nullable string
                    // overload only rejects null when isNullable is false.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AwardDate
        {
            get
            {
                return _AwardDate;
            }
            set
            {
                if (_AwardDate != value)
                {
                    ReportPropertyChanging("AwardDate");
                    // AwardDate is separate from AwardDecisionDate; each keeps its own value and
                    // its own change reports.
                    _AwardDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AwardDate;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "GetCustomerReviewsOutput")]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        public GetCustomerReviewsOutput ReviewItems
        {
            // The getter asks the relationship manager for the reference identified by the
            // relationship name and the "GetCustomerReviewsOutput" role. No field caches the
            // result, so every read reflects the current state of the relationship.
            get
            {
                // Value is null when no related GetCustomerReviewsOutput is present in the
                // reference, for example on an item made by the factory above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCustomerReviewsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "GetCustomerReviewsOutput").Value;
            }
            // Assigning Value links this item to the given output. Assigning null removes the
            // link, and the change goes through the relationship manager, which owns it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCustomerReviewsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "GetCustomerReviewsOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetCustomerReviewsOutput> ReviewItemsReference
        {
            get
            {
                // This getter returns the EntityReference object itself rather than the related
                // entity. Callers use it to work with the link directly instead of only its
                // target.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCustomerReviewsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "GetCustomerReviewsOutput");
            }
            // The setter exists so that serializers can restore a reference object on deserialized
            // items.
            set
            {
                // A null assignment is ignored and the existing reference stays in place. Only a
                // non-null reference is handed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetCustomerReviewsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "GetCustomerReviewsOutput", value);
                }
            }
        }

        #endregion
    }
}

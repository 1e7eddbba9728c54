/*
 * Carries nomination and reviewer data as an Entity Framework entity identified by the pair
 * NomineeReviewerId and NominationId. It also holds nullable award, nominee and reviewer ids, a
 * nominator name string, a nomination date and a read flag. The factory requires a value for all
 * eight fields and passes each one through its setter, which compares, reports the pending change,
 * stores the value through StructuralObject.SetValidValue and reports completion. Because the
 * factory's parameters are non-nullable, every property except the name string holds a value when
 * the factory returns.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardNominationReviewerView")]
    public class AwardNominationReviewerView : BusinessEntity
    {
        #region Factory Method
    
    	/// <summary>
    	/// Create a new AwardNominationReviewerView object.
    	/// </summary>
    	/// <param name="NomineeReviewerId">Initial value for the NomineeReviewerId property.</param>
    	/// <param name="NominationId">Initial value for the NominationId property.</param>
    	/// <param name="AwardId">Initial value for the AwardId property.</param>
    	/// <param name="NominationMarkedAsReadFlag">Initial value for the NominationMarkedAsReadFlag property.</param>
    	/// <param name="NominationReviewerId">Initial value for the NominationReviewerId property.</param>
    	/// <param name="NominatorLastFirstName">Initial value for the NominatorLastFirstName property.</param>
    	/// <param name="NominationDate">Initial value for the NominationDate property.</param>
    	/// <param name="NomineeId">Initial value for the NomineeId property.</param>
    	public static AwardNominationReviewerView CreateAwardNominationReviewerView(global::System.Int64 NomineeReviewerId, global::System.Int64 NominationId, global::System.Int64 AwardId, global::System.Boolean NominationMarkedAsReadFlag, global::System.Int64 NominationReviewerId, global::System.String NominatorLastFirstName, global::System.DateTime NominationDate, global::System.Int64 NomineeId)
    	{
    	    AwardNominationReviewerView awardNominationReviewerView = new AwardNominationReviewerView();
            // Both key fields start at 0, so passing 0 for either leaves it untouched and raises
            // no notices. Any other id reports a change from 0.
            awardNominationReviewerView.NomineeReviewerId = NomineeReviewerId;
            awardNominationReviewerView.NominationId = NominationId;
            awardNominationReviewerView.AwardId = AwardId;
            awardNominationReviewerView.NominationMarkedAsReadFlag = NominationMarkedAsReadFlag;
            awardNominationReviewerView.NominationReviewerId = NominationReviewerId;
            // NominatorLastFirstName is the only reference-typed value here. A null argument
            // passes without error: the setter allows null, and when the field is still null the
            // setter is skipped altogether.
            awardNominationReviewerView.NominatorLastFirstName = NominatorLastFirstName;
            // The DateTime argument is wrapped into the nullable property, so even
            // DateTime.MinValue is stored as a value rather than treated as missing. The test null
            // != MinValue is true, so the setter runs.
            awardNominationReviewerView.NominationDate = NominationDate;
            awardNominationReviewerView.NomineeId = NomineeId;
    	    return awardNominationReviewerView;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.Int64 NomineeReviewerId
        {
            get
            {
                return _NomineeReviewerId;
            }
            set
            {
                // The key setter reports a change only when the value differs; setting
                // NomineeReviewerId from 7 to 7 does nothing.
                if (_NomineeReviewerId != value)
                {
                    ReportPropertyChanging("NomineeReviewerId");
                    // SetValidValue's Int64 overload returns the value as is, so keys are not
                    // range-checked here.
                    _NomineeReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeReviewerId");
                }
            }
        }
        private global::System.Int64 _NomineeReviewerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.Int64 NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                if (_NominationId != value)
                {
                    ReportPropertyChanging("NominationId");
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                }
            }
        }
        private global::System.Int64 _NominationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                // Under lifted comparison, a null AwardId differs from any number, while two nulls
                // are equal, so clearing an id that is already null does nothing.
                if (_AwardId != value)
                {
                    ReportPropertyChanging("AwardId");
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
        private Nullable<global::System.Int64> _AwardId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> NominationMarkedAsReadFlag
        {
            get
            {
                return _NominationMarkedAsReadFlag;
            }
            set
            {
                // As with the other flags, null, false and true are three distinct states, and
                // each move between them is reported.
                if (_NominationMarkedAsReadFlag != value)
                {
                    ReportPropertyChanging("NominationMarkedAsReadFlag");
                    _NominationMarkedAsReadFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationMarkedAsReadFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _NominationMarkedAsReadFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> NominationReviewerId
        {
            get
            {
                return _NominationReviewerId;
            }
            set
            {
                if (_NominationReviewerId != value)
                {
                    ReportPropertyChanging("NominationReviewerId");
                    // NominationReviewerId is separate from the key NomineeReviewerId. Its setter
                    // treats it as an ordinary nullable long, with nothing specific to keys.
                    _NominationReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationReviewerId");
                }
            }
        }
        private Nullable<global::System.Int64> _NominationReviewerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NominatorLastFirstName
        {
            get
            {
                return _NominatorLastFirstName;
            }
            set
            {
                if (_NominatorLastFirstName != value)
                {
                    ReportPropertyChanging("NominatorLastFirstName");
                    // The true argument lets SetValidValue accept null, matching IsNullable=true
                    // on this property.
                    _NominatorLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NominatorLastFirstName");
                }
            }
        }
        private global::System.String _NominatorLastFirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> NominationDate
        {
            get
            {
                return _NominationDate;
            }
            set
            {
                // DateTime equality compares ticks only, so assigning the same instant with a
                // different DateTimeKind counts as no change and is not stored.
                if (_NominationDate != value)
                {
                    ReportPropertyChanging("NominationDate");
                    // The DateTime overload used here keeps the value exactly as given, with no
                    // time-zone conversion.
                    _NominationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _NominationDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> NomineeId
        {
            get
            {
                return _NomineeId;
            }
            set
            {
                // NomineeId follows the same pattern. The literal in both Report calls must match
                // the property name, or listeners will see the notice under the wrong property.
                if (_NomineeId != value)
                {
                    ReportPropertyChanging("NomineeId");
                    _NomineeId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeId");
                }
            }
        }
        private Nullable<global::System.Int64> _NomineeId;

        #endregion
        #region Complex Properties

        #endregion
        #region Navigation Properties

        #endregion
    }
}

/*
 * Models a link between a nomination and a nominee reviewer, keyed by the 64-bit
 * AwardNominationReviewerId, with an entity GUID string, the names of who added and changed the
 * record, and a read flag. The factory takes non-nullable arguments for every field and assigns
 * them one by one through the setters, so each value passes the same guard used for later edits.
 * All the setters share one shape: compare with the backing field, report the pending change,
 * store through StructuralObject.SetValidValue, then report completion. Every string field here is
 * declared nullable, so none of their setters throw on null.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// [Description is not available]
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardNominationReviewer")]
    public class AwardNominationReviewer : BusinessEntity
    {
        #region Factory Method
    
    	/// <summary>
    	/// Create a new AwardNominationReviewer object.
    	/// </summary>
    	/// <param name="EntityGUID">Initial value for the EntityGUID property.</param>
    	/// <param name="AwardNominationReviewerId">Initial value for the AwardNominationReviewerId property.</param>
    	/// <param name="AddedBy">Initial value for the AddedBy property.</param>
    	/// <param name="ChangedBy">Initial value for the ChangedBy property.</param>
    	/// <param name="NominationId">Initial value for the NominationId property.</param>
    	/// <param name="NomineeReviewerId">Initial value for the NomineeReviewerId property.</param>
    	/// <param name="MarkedAsReadFlag">Initial value for the MarkedAsReadFlag property.</param>
    	public static AwardNominationReviewer CreateAwardNominationReviewer(global::System.String EntityGUID, global::System.Int64 AwardNominationReviewerId, global::System.String AddedBy, global::System.String ChangedBy, global::System.Int64 NominationId, global::System.Int64 NomineeReviewerId, global::System.Boolean MarkedAsReadFlag)
    	{
    	    AwardNominationReviewer awardNominationReviewer = new AwardNominationReviewer();
            awardNominationReviewer.EntityGUID = EntityGUID;
            // The key's field starts at 0, so a factory call with id 0 leaves it unchanged and
            // raises no notices. An id of 42 reports a change from 0 to 42.
            awardNominationReviewer.AwardNominationReviewerId = AwardNominationReviewerId;
            awardNominationReviewer.AddedBy = AddedBy;
            awardNominationReviewer.ChangedBy = ChangedBy;
            // NominationId and NomineeReviewerId are passed as Int64 but are Nullable<Int64>
            // properties, so the factory always gives them a value. Setting them to null has to be
            // done through the setters afterwards.
            awardNominationReviewer.NominationId = NominationId;
            awardNominationReviewer.NomineeReviewerId = NomineeReviewerId;
            // In the same way, MarkedAsReadFlag is always true or false after the factory, never
            // null.
            awardNominationReviewer.MarkedAsReadFlag = MarkedAsReadFlag;
    	    return awardNominationReviewer;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String inequality compares contents, so assigning an equal but distinct string
                // instance leaves the field as it is and sends no notices.
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    // Passing true to SetValidValue allows null, which matches the IsNullable=true
                    // mapping on this property.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.Int64 AwardNominationReviewerId
        {
            get
            {
                return _AwardNominationReviewerId;
            }
            set
            {
                if (_AwardNominationReviewerId != value)
                {
                    ReportPropertyChanging("AwardNominationReviewerId");
                    // The Int64 overload of SetValidValue returns the value unchanged, so any long
                    // value, negative ones included, is stored.
                    _AwardNominationReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNominationReviewerId");
                }
            }
        }
        private global::System.Int64 _AwardNominationReviewerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Both Report calls name the property with a string. Renaming the property
                    // without updating these literals would send notices under a name that no
                    // longer exists on the entity.
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // ChangedBy uses the same nullable string path as AddedBy, so either can be
                    // cleared to null without an exception.
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                // The lifted != on Nullable<Int64> treats null and 0 as different, so setting 0 on
                // a null field reports a change.
                if (_NominationId != value)
                {
                    ReportPropertyChanging("NominationId");
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                }
            }
        }
        private Nullable<global::System.Int64> _NominationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> NomineeReviewerId
        {
            get
            {
                return _NomineeReviewerId;
            }
            set
            {
                if (_NomineeReviewerId != value)
                {
                    ReportPropertyChanging("NomineeReviewerId");
                    _NomineeReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeReviewerId");
                }
            }
        }
        private Nullable<global::System.Int64> _NomineeReviewerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> MarkedAsReadFlag
        {
            get
            {
                return _MarkedAsReadFlag;
            }
            set
            {
                // Setting the flag to its current value, including null to null, does nothing.
                // Only a real change, such as false to true, is reported.
                if (_MarkedAsReadFlag != value)
                {
                    ReportPropertyChanging("MarkedAsReadFlag");
                    _MarkedAsReadFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MarkedAsReadFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _MarkedAsReadFlag;

        #endregion
        #region Complex Properties

        #endregion
        #region Navigation Properties

        #endregion
    }
}

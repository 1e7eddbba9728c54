/*
 * Represents a row as an Entity Framework entity keyed jointly by a string MasterCustomerId and an
 * integer SubCustomerId, with two nullable flags about reviews and nominations. The factory fills
 * all four values through the public setters. Each setter does nothing when the value is
 * unchanged; otherwise it reports the pending change, validates, stores and reports completion.
 * Both key parts carry EntityKeyProperty=true, so an entity's identity is the pair of values, not
 * either one alone.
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardCustomerActivities")]
    public class AwardCustomerActivities : BusinessEntity
    {
        #region Factory Method
    
    	/// <summary>
    	/// Create a new AwardCustomerActivities object.
    	/// </summary>
    	/// <param name="MasterCustomerId">Initial value for the MasterCustomerId property.</param>
    	/// <param name="SubCustomerId">Initial value for the SubCustomerId property.</param>
    	/// <param name="HasAssignedReviews">Initial value for the HasAssignedReviews property.</param>
    	/// <param name="HasNominations">Initial value for the HasNominations property.</param>
    	public static AwardCustomerActivities CreateAwardCustomerActivities(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Boolean HasAssignedReviews, global::System.Boolean HasNominations)
    	{
    	    AwardCustomerActivities awardCustomerActivities = new AwardCustomerActivities();
            awardCustomerActivities.MasterCustomerId = MasterCustomerId;
            // SubCustomerId's field starts at 0, so passing 0 raises no change notices at all. Any
            // other value, such as 5, goes through the full report-and-store path.
            awardCustomerActivities.SubCustomerId = SubCustomerId;
            // The Boolean arguments widen to the nullable flags, so a freshly created object has
            // both flags set to true or false, never null.
            awardCustomerActivities.HasAssignedReviews = HasAssignedReviews;
            awardCustomerActivities.HasNominations = HasNominations;
    	    return awardCustomerActivities;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // SetValidValue with false rejects null by throwing ConstraintException. A
                    // null can only reach this call when the field already holds a non-null
                    // string, because null-to-null fails the inequality test above.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The Int32 overload of SetValidValue returns its argument, so every int
                    // value, including negative ones, is accepted as is.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> HasAssignedReviews
        {
            get
            {
                return _HasAssignedReviews;
            }
            set
            {
                // For nullable flags, the != operator treats null as different from both false and
                // true, so moving between null and false still reports a change.
                if (_HasAssignedReviews != value)
                {
                    ReportPropertyChanging("HasAssignedReviews");
                    _HasAssignedReviews = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasAssignedReviews");
                }
            }
        }
        private Nullable<global::System.Boolean> _HasAssignedReviews;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> HasNominations
        {
            get
            {
                return _HasNominations;
            }
            set
            {
                if (_HasNominations != value)
                {
                    ReportPropertyChanging("HasNominations");
                    // This follows the same pattern as HasAssignedReviews. The string passed to
                    // both Report calls must equal the property name, or listeners will not match
                    // the notice to this property.
                    _HasNominations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasNominations");
                }
            }
        }
        private Nullable<global::System.Boolean> _HasNominations;

        #endregion
        #region Complex Properties

        #endregion
        #region Navigation Properties

        #endregion
    }
}

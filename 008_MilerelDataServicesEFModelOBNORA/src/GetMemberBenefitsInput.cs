/*
 * Carries a set of lookup parameters as an Entity Framework entity: a required string key, an
 * optional navigation string, an optional 64-bit product id, and rate structure, rate code and
 * language code strings. It has no relationships. The static factory feeds every argument through
 * the property setters, so construction follows the same rules as later edits. The key cannot be
 * null, every other property can, and notifications fire only for values that differ from what is
 * stored.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// IsReference=true keeps object identity during data contract serialization, so the same
    /// instance referenced twice in a graph is written once.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberBenefitsInput")]
    public class GetMemberBenefitsInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberBenefitsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MembershipProductId">Initial value of the MembershipProductId property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="LanguageCode">Initial value of the LanguageCode property.</param>
        public static GetMemberBenefitsInput CreateGetMemberBenefitsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MembershipProductId, global::System.String RateStructure, global::System.String RateCode, global::System.String LanguageCode)
        {
            // MembershipProductId arrives as a plain Int64 and is widened to Nullable<Int64>, so
            // the factory always stores a value there. Passing 42 leaves HasValue true and Value
            // 42.
            GetMemberBenefitsInput getMemberBenefitsInput = new GetMemberBenefitsInput();
            // The key is assigned first, so a null key throws at this point before any other
            // property has been set.
            getMemberBenefitsInput.InternalKey = InternalKey;
            getMemberBenefitsInput.NavigationKey = NavigationKey;
            getMemberBenefitsInput.MembershipProductId = MembershipProductId;
            getMemberBenefitsInput.RateStructure = RateStructure;
            getMemberBenefitsInput.RateCode = RateCode;
            getMemberBenefitsInput.LanguageCode = LanguageCode;
            return getMemberBenefitsInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings skip the notifications entirely, so reassigning the same key does
                // not mark the entity as modified.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // False as the nullability flag makes SetValidValue throw a
                    // ConstraintException for null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> MembershipProductId
        {
            get
            {
                return _MembershipProductId;
            }
            set
            {
                // The comparison is lifted, so 0 written over null is a change and raises both
                // reports, while 7 over 7 or null over null raises nothing.
                if (_MembershipProductId != value)
                {
                    this.ReportPropertyChanging("MembershipProductId");
                    // The value-type overload of SetValidValue has no null check and stores the
                    // value as given, null included.
                    _MembershipProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MembershipProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MembershipProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // Rate values compare case-sensitively, so changing "std" to "STD" counts as a
                // change and is reported.
                if (_RateStructure != value)
                {
                    this.ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                // RateCode is checked and stored independently of RateStructure, and neither
                // setter looks at the other's value.
                if (_RateCode != value)
                {
                    this.ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LanguageCode
        {
            get
            {
                return _LanguageCode;
            }
            set
            {
                // LanguageCode follows the same pattern, and true as the flag lets null clear it.
                if (_LanguageCode != value)
                {
                    this.ReportPropertyChanging("LanguageCode");
                    _LanguageCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LanguageCode");
                }
            }
        }
        private global::System.String _LanguageCode;

        #endregion
    }
}

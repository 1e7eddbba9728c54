/*
 * Defines three entity classes for the OBNORA data model: a customer segment control row with
 * ownership, permission flags and segment qualifiers; a customer region row with audit and
 * date-range fields; and a small user id input record with one key. Each class has a static Create
 * method that builds an instance and assigns each argument through the public property setter, so
 * creation runs the same checks and change reports as any later assignment. Every setter follows
 * one order: return early on an equal value, report the change as starting, store through
 * StructuralObject.SetValidValue, then report it as finished. Non-nullable string properties pass
 * false to SetValidValue, and nullable ones pass true.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UserDefinedObnoraCensusWebCustomerSegmentControlView1")]
    public class UserDefinedObnoraCensusWebCustomerSegmentControlView1 : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UserDefinedObnoraCensusWebCustomerSegmentControlView1 object.
        /// </summary>
        /// <param name="CustomerSegmentControlId">Initial value of the CustomerSegmentControlId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="CanAddMemberFlag">Initial value of the CanAddMemberFlag property.</param>
        /// <param name="CanAssignGroupManagerFlag">Initial value of the CanAssignGroupManagerFlag property.</param>
        /// <param name="CanEditSegmentOwnerFlag">Initial value of the CanEditSegmentOwnerFlag property.</param>
        /// <param name="CanPlaceOrderFlag">Initial value of the CanPlaceOrderFlag property.</param>
        /// <param name="CanRemoveMemberFlag">Initial value of the CanRemoveMemberFlag property.</param>
        /// <param name="IsSubsidiary">Initial value of the IsSubsidiary property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="ParentCompanyMasterCustomerId">Initial value of the ParentCompanyMasterCustomerId property.</param>
        /// <param name="ReadOnlyFlag">Initial value of the ReadOnlyFlag property.</param>
        /// <param name="SegmentDescription">Initial value of the SegmentDescription property.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of the SegmentOwnerMasterCustomerId property.</param>
        /// <param name="SegmentOwnerSubcustomerId">Initial value of the SegmentOwnerSubcustomerId property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="SegmentRuleCode">Initial value of the SegmentRuleCode property.</param>
        /// <param name="SubcustomerId">Initial value of the SubcustomerId property.</param>
        /// <param name="SegmentUniqueIdentifier">Initial value of the SegmentUniqueIdentifier property.</param>
        public static UserDefinedObnoraCensusWebCustomerSegmentControlView1 CreateUserDefinedObnoraCensusWebCustomerSegmentControlView1(global::System.Int64 CustomerSegmentControlId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Boolean CanAddMemberFlag, global::System.Boolean CanAssignGroupManagerFlag, global::System.Boolean CanEditSegmentOwnerFlag, global::System.Boolean CanPlaceOrderFlag, global::System.Boolean CanRemoveMemberFlag, global::System.String IsSubsidiary, global::System.String LabelName, global::System.String MasterCustomerId, global::System.String ParentCompanyMasterCustomerId, global::System.Boolean ReadOnlyFlag, global::System.String SegmentDescription, global::System.String SegmentOwnerMasterCustomerId, global::System.Int32 SegmentOwnerSubcustomerId, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentRuleCode, global::System.Int32 SubcustomerId, global::System.String SegmentUniqueIdentifier)
        {
            // A new instance starts with every field at its default: null for strings and nullable
            // values, and 0 for the Int64 key. The equality guards in the setters compare against
            // these defaults during the assignments below.
            UserDefinedObnoraCensusWebCustomerSegmentControlView1 userDefinedObnoraCensusWebCustomerSegmentControlView1 = new UserDefinedObnoraCensusWebCustomerSegmentControlView1();
            // This goes through the setter, not the field. With an argument of 0 the guard 0 != 0
            // is false, so nothing is reported or written, and the field stays at its default of
            // 0.
            userDefinedObnoraCensusWebCustomerSegmentControlView1.CustomerSegmentControlId = CustomerSegmentControlId;
            // If OrganizationId is null here, the guard null != null is false, so SetValidValue
            // never sees it and its null check does not run. A null key is only rejected when it
            // is assigned later over a value that is not null.
            userDefinedObnoraCensusWebCustomerSegmentControlView1.OrganizationId = OrganizationId;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.OrganizationUnitId = OrganizationUnitId;
            // The parameter is a plain Boolean but the property is Boolean?, so the value is
            // lifted. Passing false still differs from the initial null, so the setter reports and
            // stores it.
            userDefinedObnoraCensusWebCustomerSegmentControlView1.CanAddMemberFlag = CanAddMemberFlag;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.CanAssignGroupManagerFlag = CanAssignGroupManagerFlag;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.CanEditSegmentOwnerFlag = CanEditSegmentOwnerFlag;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.CanPlaceOrderFlag = CanPlaceOrderFlag;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.CanRemoveMemberFlag = CanRemoveMemberFlag;
            // IsSubsidiary is a string, not a flag, and its property accepts null, so any text or
            // null is kept as passed.
            userDefinedObnoraCensusWebCustomerSegmentControlView1.IsSubsidiary = IsSubsidiary;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.LabelName = LabelName;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.MasterCustomerId = MasterCustomerId;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.ParentCompanyMasterCustomerId = ParentCompanyMasterCustomerId;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.ReadOnlyFlag = ReadOnlyFlag;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SegmentDescription = SegmentDescription;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            // This and SubcustomerId are required Int32 arguments but Int32? properties. The
            // factory therefore never leaves them null, while later assignments can.
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SegmentOwnerSubcustomerId = SegmentOwnerSubcustomerId;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SegmentQualifier1 = SegmentQualifier1;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SegmentQualifier2 = SegmentQualifier2;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SegmentRuleCode = SegmentRuleCode;
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SubcustomerId = SubcustomerId;
            // The signature lists the arguments in the same order as these 21 assignments. A new
            // property means extending both the parameter list and this list.
            userDefinedObnoraCensusWebCustomerSegmentControlView1.SegmentUniqueIdentifier = SegmentUniqueIdentifier;
            // The instance is returned without being attached to any context. It only carries the
            // assigned values.
            return userDefinedObnoraCensusWebCustomerSegmentControlView1;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerSegmentControlId
        {
            // Returns the stored field directly, with no conversion or loading on read.
            get
            {
                return _CustomerSegmentControlId;
            }
            // This setter is the only write path, used by both the factory and callers, so the
            // checks below apply in both cases.
            set
            {
                // Equal values return early, so assigning 42 over 42 produces no change reports
                // and leaves tracking state as it was.
                if (_CustomerSegmentControlId != value)
                {
                    // Reported before the write, so the old value is still in the field while the
                    // change is announced. Change tracking uses that moment to keep the original
                    // value.
                    ReportPropertyChanging("CustomerSegmentControlId");
                    // For a non-nullable value type, SetValidValue returns the value unchanged.
                    // The call keeps the same shape as the string setters.
                    _CustomerSegmentControlId = StructuralObject.SetValidValue(value);
                    // Reported after the write, so listeners read the new value. The name string
                    // must match the property name exactly, or the report refers to a different
                    // member.
                    ReportPropertyChanged("CustomerSegmentControlId");
                }
            }
        }
        /// <summary>
        /// Forms the entity key together with OrganizationId and OrganizationUnitId. All three must
        /// match for two instances to be the same entity.
        /// </summary>
        private global::System.Int64 _CustomerSegmentControlId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // Strings are compared by value, so a different string object with the same
                // characters counts as no change.
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    // Passing false makes SetValidValue throw a ConstraintException on null. Once
                    // a value that is not null is stored, it cannot be cleared through this
                    // setter.
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        /// <summary>
        /// Key field that stays null until a value that is not null is assigned. See the factory
        /// for how a null argument leaves it null.
        /// </summary>
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Uses the same value comparison as OrganizationId, so "A1" over "A1" is skipped.
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    // Refuses null in the same way as OrganizationId, because false is passed as
                    // the nullable argument.
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        /// <summary>
        /// Third part of the key. Two rows with the same CustomerSegmentControlId and
        /// OrganizationId are still distinct when their unit ids differ.
        /// </summary>
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? CanAddMemberFlag
        {
            get
            {
                return _CanAddMemberFlag;
            }
            set
            {
                // Lifted comparison on Boolean?: moving from null to false counts as a change and
                // is reported, while false to false is skipped.
                if (_CanAddMemberFlag != value)
                {
                    ReportPropertyChanging("CanAddMemberFlag");
                    // The nullable overload passes the value through, including null, which
                    // IsNullable=true on the mapping allows.
                    _CanAddMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAddMemberFlag");
                }
            }
        }
        /// <summary>
        /// Holds three states: null, true and false. GetValueOrDefault turns null into false, while
        /// reading .Value on null throws.
        /// </summary>
        private global::System.Boolean? _CanAddMemberFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? CanAssignGroupManagerFlag
        {
            get
            {
                return _CanAssignGroupManagerFlag;
            }
            set
            {
                // Same lifted inequality as the other flags, so going from true back to null is a
                // reported change.
                if (_CanAssignGroupManagerFlag != value)
                {
                    ReportPropertyChanging("CanAssignGroupManagerFlag");
                    // Null is stored as readily as true or false. No rule here ties this flag to
                    // the other permission flags.
                    _CanAssignGroupManagerFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAssignGroupManagerFlag");
                }
            }
        }
        /// <summary>
        /// Set independently of CanAddMemberFlag, CanRemoveMemberFlag and ReadOnlyFlag. Nothing in
        /// this class keeps them consistent with each other.
        /// </summary>
        private global::System.Boolean? _CanAssignGroupManagerFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? CanEditSegmentOwnerFlag
        {
            get
            {
                return _CanEditSegmentOwnerFlag;
            }
            set
            {
                // Early return on equality means a repeated true arriving from a form post causes
                // no change report.
                if (_CanEditSegmentOwnerFlag != value)
                {
                    // The string passed to both reports must stay identical to the property name,
                    // because that is how the base class identifies the changed member.
                    ReportPropertyChanging("CanEditSegmentOwnerFlag");
                    _CanEditSegmentOwnerFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanEditSegmentOwnerFlag");
                }
            }
        }
        /// <summary>
        /// Always arrives as a plain bool from Create, but can be set back to null afterwards.
        /// </summary>
        private global::System.Boolean? _CanEditSegmentOwnerFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? CanPlaceOrderFlag
        {
            get
            {
                return _CanPlaceOrderFlag;
            }
            set
            {
                // Null and false are different here, so clearing the flag from false to null is
                // reported.
                if (_CanPlaceOrderFlag != value)
                {
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    // Stored as passed; this class does no permission evaluation.
                    _CanPlaceOrderFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                }
            }
        }
        /// <summary>
        /// Three-state like the other flags. Readers must decide how to treat null before using it
        /// as a yes or no.
        /// </summary>
        private global::System.Boolean? _CanPlaceOrderFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? CanRemoveMemberFlag
        {
            get
            {
                return _CanRemoveMemberFlag;
            }
            set
            {
                // The same early return as the other flags avoids change reports for repeated
                // identical values.
                if (_CanRemoveMemberFlag != value)
                {
                    ReportPropertyChanging("CanRemoveMemberFlag");
                    // The pass-through store keeps whichever of null, true or false was given.
                    _CanRemoveMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanRemoveMemberFlag");
                }
            }
        }
        /// <summary>
        /// Backing field for the member-removal flag, defaulting to null on a new instance.
        /// </summary>
        private global::System.Boolean? _CanRemoveMemberFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String IsSubsidiary
        {
            get
            {
                return _IsSubsidiary;
            }
            set
            {
                // Text comparison: "Y" and "y" count as different values and trigger a change
                // report.
                if (_IsSubsidiary != value)
                {
                    ReportPropertyChanging("IsSubsidiary");
                    // Passing true allows null, so SetValidValue stores null as readily as any
                    // text. No length or format check is made here.
                    _IsSubsidiary = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IsSubsidiary");
                }
            }
        }
        /// <summary>
        /// Held as text rather than a bool, so code reading it has to compare strings against
        /// whatever values the source supplies.
        /// </summary>
        private global::System.String _IsSubsidiary;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                // A label with identical text is skipped, so renaming to the current label has no
                // effect on tracking.
                if (_LabelName != value)
                {
                    ReportPropertyChanging("LabelName");
                    // Nullable, so clearing the label with null is accepted.
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                }
            }
        }
        /// <summary>
        /// Backing field for the display label, null by default.
        /// </summary>
        private global::System.String _LabelName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Value comparison on strings, as in the other string setters.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // Nullable in this entity, unlike the MasterCustomerId of
                    // UserDefinedWebRegion, where it is a key part and refuses null.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        /// <summary>
        /// Null until assigned. The factory can also leave it null when given null, because the
        /// guard skips.
        /// </summary>
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentCompanyMasterCustomerId
        {
            get
            {
                return _ParentCompanyMasterCustomerId;
            }
            set
            {
                // Equal text is skipped, so no change is reported for a repeated parent id.
                if (_ParentCompanyMasterCustomerId != value)
                {
                    ReportPropertyChanging("ParentCompanyMasterCustomerId");
                    // Accepts null, so a row without a parent company can hold null here.
                    _ParentCompanyMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentCompanyMasterCustomerId");
                }
            }
        }
        /// <summary>
        /// Not linked to MasterCustomerId by any rule in this class. Either can be changed alone.
        /// </summary>
        private global::System.String _ParentCompanyMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? ReadOnlyFlag
        {
            get
            {
                return _ReadOnlyFlag;
            }
            set
            {
                // Lifted comparison, the same as for the permission flags: null to true is a
                // change.
                if (_ReadOnlyFlag != value)
                {
                    ReportPropertyChanging("ReadOnlyFlag");
                    // Stores null, true or false as given. It does not block writes to any other
                    // property of this instance.
                    _ReadOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReadOnlyFlag");
                }
            }
        }
        /// <summary>
        /// Backing field; the setters of other properties never consult it.
        /// </summary>
        private global::System.Boolean? _ReadOnlyFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentDescription
        {
            get
            {
                return _SegmentDescription;
            }
            set
            {
                // Text comparison decides whether a change is reported.
                if (_SegmentDescription != value)
                {
                    ReportPropertyChanging("SegmentDescription");
                    // Nullable, so clearing the description is allowed.
                    _SegmentDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentDescription");
                }
            }
        }
        /// <summary>
        /// Backing field for the segment description text.
        /// </summary>
        private global::System.String _SegmentDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentOwnerMasterCustomerId
        {
            get
            {
                return _SegmentOwnerMasterCustomerId;
            }
            set
            {
                // Compared as text, so "C100" over "C100" is skipped.
                if (_SegmentOwnerMasterCustomerId != value)
                {
                    ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    // Nullable store. It pairs with SegmentOwnerSubcustomerId, yet each is set on
                    // its own, so changing the owner means assigning both.
                    _SegmentOwnerMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                }
            }
        }
        /// <summary>
        /// Backing field for the owner's master id, null until assigned.
        /// </summary>
        private global::System.String _SegmentOwnerMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? SegmentOwnerSubcustomerId
        {
            get
            {
                return _SegmentOwnerSubcustomerId;
            }
            set
            {
                // Int32? comparison: 0 and null differ, so changing an unset value to 0 is
                // reported.
                if (_SegmentOwnerSubcustomerId != value)
                {
                    ReportPropertyChanging("SegmentOwnerSubcustomerId");
                    // Pass-through store for a nullable integer, null included.
                    _SegmentOwnerSubcustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SegmentOwnerSubcustomerId");
                }
            }
        }
        /// <summary>
        /// Defaults to null on a new instance, but Create always fills it because its parameter is
        /// a plain Int32.
        /// </summary>
        private global::System.Int32? _SegmentOwnerSubcustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                // Value comparison on the qualifier text.
                if (_SegmentQualifier1 != value)
                {
                    ReportPropertyChanging("SegmentQualifier1");
                    // Nullable, so a segment with no first qualifier keeps null.
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        /// <summary>
        /// Backing field for the first qualifier.
        /// </summary>
        private global::System.String _SegmentQualifier1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                // Same comparison rule as SegmentQualifier1; the two qualifiers are independent.
                if (_SegmentQualifier2 != value)
                {
                    ReportPropertyChanging("SegmentQualifier2");
                    // Nullable store with no cross-check against SegmentQualifier1.
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                }
            }
        }
        /// <summary>
        /// Backing field for the second qualifier.
        /// </summary>
        private global::System.String _SegmentQualifier2;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentRuleCode
        {
            get
            {
                return _SegmentRuleCode;
            }
            set
            {
                // A rule code with identical text is skipped.
                if (_SegmentRuleCode != value)
                {
                    ReportPropertyChanging("SegmentRuleCode");
                    // Stored as given, null included. No list of allowed codes is checked here.
                    _SegmentRuleCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCode");
                }
            }
        }
        /// <summary>
        /// Backing field for the rule code text.
        /// </summary>
        private global::System.String _SegmentRuleCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? SubcustomerId
        {
            get
            {
                return _SubcustomerId;
            }
            set
            {
                // Int32? comparison, so 3 over 3 is skipped while null over 3 is reported.
                if (_SubcustomerId != value)
                {
                    ReportPropertyChanging("SubcustomerId");
                    // Nullable here, while the same-named property in UserDefinedWebRegion is a
                    // non-nullable key part.
                    _SubcustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubcustomerId");
                }
            }
        }
        /// <summary>
        /// Null by default, but always filled by Create from its Int32 argument.
        /// </summary>
        private global::System.Int32? _SubcustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentUniqueIdentifier
        {
            get
            {
                return _SegmentUniqueIdentifier;
            }
            set
            {
                // Text comparison, the same as the other string properties.
                if (_SegmentUniqueIdentifier != value)
                {
                    ReportPropertyChanging("SegmentUniqueIdentifier");
                    // Not an entity key property here and may be null. This class does not check
                    // uniqueness.
                    _SegmentUniqueIdentifier = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentUniqueIdentifier");
                }
            }
        }
        /// <summary>
        /// Backing field for the segment identifier text.
        /// </summary>
        private global::System.String _SegmentUniqueIdentifier;
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UserDefinedWebRegion")]
    public class UserDefinedWebRegion : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UserDefinedWebRegion object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubcustomerId">Initial value of the SubcustomerId property.</param>
        /// <param name="RegionString">Initial value of the RegionString property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        public static UserDefinedWebRegion CreateUserDefinedWebRegion(global::System.String MasterCustomerId, global::System.Int32 SubcustomerId, global::System.String RegionString, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.DateTime EndDate, global::System.DateTime StartDate)
        {
            // All ten arguments are required here, yet seven of them go into nullable properties.
            // The factory only ensures they hold values at creation.
            UserDefinedWebRegion userDefinedWebRegion = new UserDefinedWebRegion();
            userDefinedWebRegion.MasterCustomerId = MasterCustomerId;
            // An argument of 0 equals the default, so the guard skips the setter. The field is
            // already 0, so the result is the same.
            userDefinedWebRegion.SubcustomerId = SubcustomerId;
            userDefinedWebRegion.RegionString = RegionString;
            userDefinedWebRegion.AddedBy = AddedBy;
            // The DateTime argument is lifted to DateTime?. Since the field starts null, any date
            // differs and is stored, including DateTime.MinValue.
            userDefinedWebRegion.AddedOn = AddedOn;
            userDefinedWebRegion.ChangedBy = ChangedBy;
            userDefinedWebRegion.ChangedOn = ChangedOn;
            // ConcurrencyId is a plain nullable property in this mapping. Nothing in this class
            // increments it or compares it on change.
            userDefinedWebRegion.ConcurrencyId = ConcurrencyId;
            // EndDate is assigned before StartDate, and no step compares them, so an EndDate
            // earlier than StartDate is accepted.
            userDefinedWebRegion.EndDate = EndDate;
            userDefinedWebRegion.StartDate = StartDate;
            // Returned without being attached to any context, holding exactly the ten given
            // values.
            return userDefinedWebRegion;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Master customer Id of the customer
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                // Returns the stored key text unchanged.
                return _MasterCustomerId;
            }
            set
            {
                // Value comparison: assigning an equal string does not report a key change.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // A key part, so passing false makes SetValidValue refuse null. An empty
                    // string is not null and is accepted.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        /// <summary>
        /// First of three key parts, together with SubcustomerId and RegionString.
        /// </summary>
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// Subcustomer Id of the customer
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubcustomerId
        {
            get
            {
                return _SubcustomerId;
            }
            set
            {
                // Plain Int32 comparison, so 0 over 0 is skipped.
                if (_SubcustomerId != value)
                {
                    ReportPropertyChanging("SubcustomerId");
                    // Non-nullable value type; SetValidValue returns it unchanged.
                    _SubcustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubcustomerId");
                }
            }
        }
        /// <summary>
        /// Because RegionString is also a key part, one customer and subcustomer pair, for example
        /// "C1" and 0, can hold several rows that differ only in region text.
        /// </summary>
        private global::System.Int32 _SubcustomerId;
    
        /// <summary>
        /// Region string associated for the customer
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RegionString
        {
            get
            {
                return _RegionString;
            }
            set
            {
                // Ordinal string inequality: "North" and "north" are different values to this
                // setter.
                if (_RegionString != value)
                {
                    ReportPropertyChanging("RegionString");
                    // Refuses null for the same reason as MasterCustomerId, since it is part of
                    // the key.
                    _RegionString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("RegionString");
                }
            }
        }
        /// <summary>
        /// The whole region text is the third key part, so any change in spacing or letter case
        /// makes a different key.
        /// </summary>
        private global::System.String _RegionString;
    
        /// <summary>
        /// Added By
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
                // Equal text is skipped, as for every string setter here.
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    // Nullable, so a row with no recorded author keeps null.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        /// <summary>
        /// Audit field. Nothing in this class sets it automatically.
        /// </summary>
        private global::System.String _AddedBy;
    
        /// <summary>
        /// Added On Date
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // DateTime? equality compares the instant but not Kind. Resetting to the same
                // ticks with a different Kind is skipped, while one tick later is reported.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // Pass-through store for a nullable date.
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        /// <summary>
        /// Creation timestamp, filled only by callers or Create.
        /// </summary>
        private global::System.DateTime? _AddedOn;
    
        /// <summary>
        /// Modified By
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
                // Text comparison decides whether a change is reported.
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    // Nullable store. It is not updated when other properties change.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        /// <summary>
        /// Audit field for the last editor, set only by explicit assignment.
        /// </summary>
        private global::System.String _ChangedBy;
    
        /// <summary>
        /// Modified On Date
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // The same tick-based comparison as AddedOn.
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    // Not touched by any other setter, so ChangedBy and ChangedOn must be assigned
                    // together by the caller to stay meaningful.
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        /// <summary>
        /// Timestamp of the last change, nullable and never set automatically.
        /// </summary>
        private global::System.DateTime? _ChangedOn;
    
        /// <summary>
        /// Concurrency ID
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Int64? comparison: going from 5 to 6 is reported, while null over null is
                // skipped.
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    // Stored as given. No increment or version check happens in this class.
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        /// <summary>
        /// Backing field for the concurrency value, null until assigned.
        /// </summary>
        private global::System.Int64? _ConcurrencyId;
    
        /// <summary>
        /// End Date
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Equal dates are skipped; a null EndDate over a set one is reported.
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    // Stored without checking it against StartDate.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        /// <summary>
        /// Nullable end of the validity range.
        /// </summary>
        private global::System.DateTime? _EndDate;
    
        /// <summary>
        /// Start Date
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // Compared the same way as EndDate.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    // Stored without checking it against EndDate.
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        /// <summary>
        /// Nullable start of the validity range; no ordering with EndDate is enforced.
        /// </summary>
        private global::System.DateTime? _StartDate;
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UserIdInput")]
    public class UserIdInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UserIdInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="UserId">Initial value of the UserId property.</param>
        public static UserIdInput CreateUserIdInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String UserId)
        {
            // Only InternalKey is a key property; NavigationKey and UserId accept null.
            UserIdInput userIdInput = new UserIdInput();
            // A null InternalKey passes here unnoticed, because the field starts null and the
            // guard skips. Assigning null later over a value throws instead.
            userIdInput.InternalKey = InternalKey;
            userIdInput.NavigationKey = NavigationKey;
            userIdInput.UserId = UserId;
            // Returned unattached, holding the three given values.
            return userIdInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Internal Key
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
                // Value comparison on the key text.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue refuse null for the only key property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Single-column key: two instances with the same InternalKey are the same entity to the
        /// model.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Navigation Key
        /// </summary>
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
                // Equal text is skipped.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Accepts null. In this mapping it is a scalar string, not a key.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the navigation key text.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// User Name
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UserId
        {
            get
            {
                return _UserId;
            }
            set
            {
                // Value comparison, as in the other string setters.
                if (_UserId != value)
                {
                    ReportPropertyChanging("UserId");
                    // Nullable store. Nothing here checks its format or length.
                    _UserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserId");
                }
            }
        }
        /// <summary>
        /// Backing field for the user id text, null until assigned.
        /// </summary>
        private global::System.String _UserId;
        #endregion
    
    }

    #endregion
    
}

// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusSegmentControl")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusSegmentControl : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusSegmentControl object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="CustomerSegmentControlId">Initial value of the CustomerSegmentControlId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="CanAddMemberFlag">Initial value of the CanAddMemberFlag property.</param>
        /// <param name="CanEditSegmentOwnerFlag">Initial value of the CanEditSegmentOwnerFlag property.</param>
        /// <param name="CanPlaceOrderFlag">Initial value of the CanPlaceOrderFlag property.</param>
        /// <param name="CanRemoveMemberFlag">Initial value of the CanRemoveMemberFlag property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="ReadOnlyFlag">Initial value of the ReadOnlyFlag property.</param>
        /// <param name="SegmentControlFlag">Initial value of the SegmentControlFlag property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="SegmentRuleCodeString">Initial value of the SegmentRuleCodeString property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="UserId">Initial value of the UserId property.</param>
        /// <param name="WebSegmentControlFlag">Initial value of the WebSegmentControlFlag property.</param>
        /// <param name="CanAssignGroupManager">Initial value of the CanAssignGroupManager property.</param>
        public static CusSegmentControl CreateCusSegmentControl(global::System.String EntityGUID, global::System.Int64 CustomerSegmentControlId, global::System.String AddedBy, global::System.String ChangedBy, global::System.Boolean CanAddMemberFlag, global::System.Boolean CanEditSegmentOwnerFlag, global::System.Boolean CanPlaceOrderFlag, global::System.Boolean CanRemoveMemberFlag, global::System.String MasterCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Boolean ReadOnlyFlag, global::System.Boolean SegmentControlFlag, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentRuleCodeString, global::System.Int32 SubCustomerId, global::System.String UserId, global::System.Boolean WebSegmentControlFlag, global::System.Boolean CanAssignGroupManager)
        {
            // The factory starts from the parameterless constructor, so every backing field begins
            // at its default (null, 0 or null Nullable). Each value then goes through its public
            // setter rather than straight into the field, so partial hooks and change reports run
            // as they would for any later assignment.
            CusSegmentControl cusSegmentControl = new CusSegmentControl();
            // A null EntityGUID equals the field's initial null, so the setter's inequality check
            // skips it and no hooks or change reports run for it. Any non-null string, even an
            // empty one, differs from null and runs the full sequence.
            cusSegmentControl.EntityGUID = EntityGUID;
            // The key field starts at 0, so passing 0 here is treated as no change and raises
            // nothing. Passing 42 runs the changing hook, the change report and the write, leaving
            // the key at 42.
            cusSegmentControl.CustomerSegmentControlId = CustomerSegmentControlId;
            cusSegmentControl.AddedBy = AddedBy;
            cusSegmentControl.ChangedBy = ChangedBy;
            // The parameter is a plain bool while the property is Nullable<bool>, so C# lifts it
            // implicitly. A flag set by this factory therefore starts as true or false, never
            // null, although later assignments may still set it to null.
            cusSegmentControl.CanAddMemberFlag = CanAddMemberFlag;
            cusSegmentControl.CanEditSegmentOwnerFlag = CanEditSegmentOwnerFlag;
            cusSegmentControl.CanPlaceOrderFlag = CanPlaceOrderFlag;
            cusSegmentControl.CanRemoveMemberFlag = CanRemoveMemberFlag;
            // String identifiers are stored exactly as passed. The setter allows null, so this
            // method does not check for missing customer, organization or user values.
            cusSegmentControl.MasterCustomerId = MasterCustomerId;
            cusSegmentControl.OrganizationId = OrganizationId;
            cusSegmentControl.OrganizationUnitId = OrganizationUnitId;
            cusSegmentControl.ReadOnlyFlag = ReadOnlyFlag;
            cusSegmentControl.SegmentControlFlag = SegmentControlFlag;
            cusSegmentControl.SegmentQualifier1 = SegmentQualifier1;
            cusSegmentControl.SegmentQualifier2 = SegmentQualifier2;
            cusSegmentControl.SegmentRuleCodeString = SegmentRuleCodeString;
            // The Int32 argument widens to Nullable<int>. For example, 7 is stored as a Nullable
            // holding 7, and 0 is stored as 0, not null, because the field starts as null and 0
            // differs from it.
            cusSegmentControl.SubCustomerId = SubCustomerId;
            cusSegmentControl.UserId = UserId;
            cusSegmentControl.WebSegmentControlFlag = WebSegmentControlFlag;
            cusSegmentControl.CanAssignGroupManager = CanAssignGroupManager;
            // The new instance is returned detached: nothing here adds it to an object context.
            // Callers must attach or add it before it can be persisted.
            return cusSegmentControl;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                // The getter reads the backing field directly, with no hook, loading or
                // conversion. Reading is side-effect free.
                return _EntityGUID;
            }
            set
            {
                // For strings, != compares by value with ordinal, case-sensitive rules. "abc" to
                // "ABC" counts as a change, while assigning an equal string held in a different
                // instance does nothing, not even the hooks.
                if (_EntityGUID != value)
                {
                    // The changing hook runs before anything else, so it sees the incoming value
                    // while the getter still returns the old one. If it throws, nothing is
                    // reported and the field keeps its old value.
                    OnEntityGUIDChanging(value);
                    // The changing report must come before the field is written, so change
                    // tracking can observe the original value. Moving it after the assignment
                    // would lose the old value.
                    ReportPropertyChanging("EntityGUID");
                    // The second argument true lets null through, matching IsNullable=true on the
                    // attribute. With false, StructuralObject.SetValidValue would reject a null
                    // string with an exception instead of storing it.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    // The changed report follows the write, giving the sequence hook, report,
                    // write, report, hook. The tracker can then read the new value through the
                    // getter.
                    ReportPropertyChanged("EntityGUID");
                    // The changed hook runs last, after the tracker has been told, so it sees the
                    // stored value and any logic in it works on the final state.
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// The backing field starts as null and is written only by the setter above. The factory
        /// also reaches it through that setter.
        /// </summary>
        private global::System.String _EntityGUID;
        /// <summary>
        /// Under C# rules, a partial method with no implementing declaration is removed together
        /// with every call to it. Without implementations, the setter does only the comparison, the
        /// reports and the write.
        /// </summary>
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerSegmentControlId
        {
            get
            {
                return _CustomerSegmentControlId;
            }
            set
            {
                // Int64 comparison is exact. Assigning the current key again is a no-op, while any
                // other number runs the full change sequence.
                if (_CustomerSegmentControlId != value)
                {
                    OnCustomerSegmentControlIdChanging(value);
                    // This is the entity key (EntityKeyProperty=true). Entity Framework does not
                    // allow key changes on an entity it is already tracking, so set the key before
                    // the entity is attached or added.
                    ReportPropertyChanging("CustomerSegmentControlId");
                    // This one-argument overload takes a non-nullable Int64 and has no null to
                    // check, so the value is stored as given.
                    _CustomerSegmentControlId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentControlId");
                    OnCustomerSegmentControlIdChanged();
                }
            }
        }
        /// <summary>
        /// This field defaults to 0 until assigned, so a freshly constructed object has key 0.
        /// </summary>
        private global::System.Int64 _CustomerSegmentControlId;
        partial void OnCustomerSegmentControlIdChanging(global::System.Int64 value);
        partial void OnCustomerSegmentControlIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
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
                // Same value-equality rule as the other string properties: a null and an empty
                // string differ, so changing AddedBy from null to an empty string is reported as a
                // change.
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Null is accepted here, so AddedBy can be cleared by assigning null. That
                    // counts as a change only if the current value is non-null.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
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
                // ChangedBy is stored as given. Nothing in this class fills it in automatically
                // when other properties change, so callers must set it themselves.
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanAddMemberFlag
        {
            get
            {
                return _CanAddMemberFlag;
            }
            set
            {
                // Nullable comparison: null against null is equal and skips everything. Null
                // against false differs, so setting false on a new object reports a change, and
                // setting false again does nothing.
                if (_CanAddMemberFlag != value)
                {
                    OnCanAddMemberFlagChanging(value);
                    ReportPropertyChanging("CanAddMemberFlag");
                    // This overload accepts the Nullable<bool> as is, null included, and does no
                    // further validation.
                    _CanAddMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAddMemberFlag");
                    OnCanAddMemberFlagChanged();
                }
            }
        }
        /// <summary>
        /// The field defaults to null, meaning unset. A tri-state reader must handle null
        /// separately from false.
        /// </summary>
        private Nullable<global::System.Boolean> _CanAddMemberFlag;
        partial void OnCanAddMemberFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanAddMemberFlagChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanEditSegmentOwnerFlag
        {
            get
            {
                return _CanEditSegmentOwnerFlag;
            }
            set
            {
                // Lifted != treats true, false and null as three distinct states. Moving from true
                // to null raises the full change sequence, just as moving from true to false does.
                if (_CanEditSegmentOwnerFlag != value)
                {
                    OnCanEditSegmentOwnerFlagChanging(value);
                    ReportPropertyChanging("CanEditSegmentOwnerFlag");
                    _CanEditSegmentOwnerFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanEditSegmentOwnerFlag");
                    OnCanEditSegmentOwnerFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanEditSegmentOwnerFlag;
        partial void OnCanEditSegmentOwnerFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanEditSegmentOwnerFlagChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanPlaceOrderFlag
        {
            get
            {
                return _CanPlaceOrderFlag;
            }
            set
            {
                if (_CanPlaceOrderFlag != value)
                {
                    OnCanPlaceOrderFlagChanging(value);
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    // Only the stored flag changes here. Nothing in this class reads
                    // CanPlaceOrderFlag or acts on it when it changes.
                    _CanPlaceOrderFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                    OnCanPlaceOrderFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanPlaceOrderFlag;
        partial void OnCanPlaceOrderFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanPlaceOrderFlagChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanRemoveMemberFlag
        {
            get
            {
                return _CanRemoveMemberFlag;
            }
            set
            {
                // As with the other flags, assigning the value already held raises no events.
                // Clearing it to null raises them only when a value was present.
                if (_CanRemoveMemberFlag != value)
                {
                    OnCanRemoveMemberFlagChanging(value);
                    ReportPropertyChanging("CanRemoveMemberFlag");
                    _CanRemoveMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanRemoveMemberFlag");
                    OnCanRemoveMemberFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanRemoveMemberFlag;
        partial void OnCanRemoveMemberFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCanRemoveMemberFlagChanged();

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
                // The comparison happens before any hook, so the changing hook is never called
                // with a value equal to the current one.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // A null master customer identifier is stored without complaint. Any
                    // requirement that it be present must be enforced outside this setter.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // A value that differs only by trailing spaces or case still counts as different,
                // because the comparison is exact.
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // The value is stored unmodified: no trimming or case folding happens here.
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Because the nullable overload is used, clearing OrganizationUnitId to null
                    // is a valid change and is reported like any other.
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ReadOnlyFlag
        {
            get
            {
                return _ReadOnlyFlag;
            }
            set
            {
                // ReadOnlyFlag is only stored. Its value does not stop any setter in this class,
                // including its own, from changing properties.
                if (_ReadOnlyFlag != value)
                {
                    OnReadOnlyFlagChanging(value);
                    ReportPropertyChanging("ReadOnlyFlag");
                    // One-argument overload for Nullable<bool>: null stays null and is not turned
                    // into false.
                    _ReadOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReadOnlyFlag");
                    OnReadOnlyFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ReadOnlyFlag;
        partial void OnReadOnlyFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnReadOnlyFlagChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SegmentControlFlag
        {
            get
            {
                return _SegmentControlFlag;
            }
            set
            {
                // Assigning null to a flag that already holds null is skipped, so repeated clears
                // are cheap and raise nothing.
                if (_SegmentControlFlag != value)
                {
                    OnSegmentControlFlagChanging(value);
                    ReportPropertyChanging("SegmentControlFlag");
                    _SegmentControlFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SegmentControlFlag");
                    OnSegmentControlFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SegmentControlFlag;
        partial void OnSegmentControlFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSegmentControlFlagChanged();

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
                if (_SegmentQualifier1 != value)
                {
                    OnSegmentQualifier1Changing(value);
                    ReportPropertyChanging("SegmentQualifier1");
                    // Null and empty strings are both allowed, and they count as different values
                    // when compared.
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                    OnSegmentQualifier1Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier1;
        partial void OnSegmentQualifier1Changing(global::System.String value);
        partial void OnSegmentQualifier1Changed();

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
                // Each qualifier property has its own field and hooks. Changing SegmentQualifier2
                // never touches SegmentQualifier1.
                if (_SegmentQualifier2 != value)
                {
                    OnSegmentQualifier2Changing(value);
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                    OnSegmentQualifier2Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier2;
        partial void OnSegmentQualifier2Changing(global::System.String value);
        partial void OnSegmentQualifier2Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentRuleCodeString
        {
            get
            {
                return _SegmentRuleCodeString;
            }
            set
            {
                if (_SegmentRuleCodeString != value)
                {
                    OnSegmentRuleCodeStringChanging(value);
                    ReportPropertyChanging("SegmentRuleCodeString");
                    // The rule code string is stored verbatim. Nothing in this class parses or
                    // validates it.
                    _SegmentRuleCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCodeString");
                    OnSegmentRuleCodeStringChanged();
                }
            }
        }
        private global::System.String _SegmentRuleCodeString;
        partial void OnSegmentRuleCodeStringChanging(global::System.String value);
        partial void OnSegmentRuleCodeStringChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable<int> comparison: 0 and null are different, so moving from null to 0
                // reports a change. Moving from 5 to 5 does not.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Nullable<int> overload keeps null as null, so a missing sub-customer
                    // number stays distinguishable from 0.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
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
                if (_UserId != value)
                {
                    OnUserIdChanging(value);
                    ReportPropertyChanging("UserId");
                    // UserId goes through the same null-permitting path as the other identifiers,
                    // so it may be null after any assignment.
                    _UserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserId");
                    OnUserIdChanged();
                }
            }
        }
        private global::System.String _UserId;
        partial void OnUserIdChanging(global::System.String value);
        partial void OnUserIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> WebSegmentControlFlag
        {
            get
            {
                return _WebSegmentControlFlag;
            }
            set
            {
                // Comparing before reporting means setting this flag to its current state leaves
                // change tracking untouched.
                if (_WebSegmentControlFlag != value)
                {
                    OnWebSegmentControlFlagChanging(value);
                    ReportPropertyChanging("WebSegmentControlFlag");
                    // Stored as given. This class does not tie this flag's value to
                    // SegmentControlFlag.
                    _WebSegmentControlFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebSegmentControlFlag");
                    OnWebSegmentControlFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _WebSegmentControlFlag;
        partial void OnWebSegmentControlFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnWebSegmentControlFlagChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanAssignGroupManager
        {
            get
            {
                return _CanAssignGroupManager;
            }
            set
            {
                // Same three-state comparison as the other Nullable<bool> flags: null, true and
                // false are each distinct.
                if (_CanAssignGroupManager != value)
                {
                    OnCanAssignGroupManagerChanging(value);
                    ReportPropertyChanging("CanAssignGroupManager");
                    // The value is written only after the changing report, keeping the same order
                    // as every other property here.
                    _CanAssignGroupManager = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAssignGroupManager");
                    OnCanAssignGroupManagerChanged();
                }
            }
        }
        /// <summary>
        /// The field defaults to null. The factory always replaces it with true or false, since its
        /// parameter is non-nullable.
        /// </summary>
        private Nullable<global::System.Boolean> _CanAssignGroupManager;
        partial void OnCanAssignGroupManagerChanging(Nullable<global::System.Boolean> value);
        partial void OnCanAssignGroupManagerChanged();

        #endregion

    
    }
}

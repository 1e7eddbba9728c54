/*
 * Represents one record mapped to the entity type WebCustomerSegmentControlView, whose identity is
 * formed by the nine properties marked as entity keys; the ten others are nullable columns. The
 * static factory fills a blank instance by running each public setter in turn, so creation follows
 * the same path as later edits. Each setter compares the incoming value with its backing field.
 * Only when they differ does it call the inherited ReportPropertyChanging, store the value through
 * StructuralObject.SetValidValue, then call ReportPropertyChanged. Key strings are stored with
 * nulls disallowed, nullable strings with nulls allowed, and value-typed columns pass through
 * unchanged.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCustomerSegmentControlView")]
    [System.Serializable()]
    public class WebCustomerSegmentControlView : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new WebCustomerSegmentControlView object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of the SegmentOwnerMasterCustomerId property.</param>
        /// <param name="SegmentOwnerSubCustomerId">Initial value of the SegmentOwnerSubCustomerId property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="SegmentRuleCodeString">Initial value of the SegmentRuleCodeString property.</param>
        /// <param name="CanAddMemberFlag">Initial value of the CanAddMemberFlag property.</param>
        /// <param name="CanAssignGroupManagerFlag">Initial value of the CanAssignGroupManagerFlag property.</param>
        /// <param name="CanEditSegmentOwnerFlag">Initial value of the CanEditSegmentOwnerFlag property.</param>
        /// <param name="CanPlaceOrderFlag">Initial value of the CanPlaceOrderFlag property.</param>
        /// <param name="CanRemoveMemberFlag">Initial value of the CanRemoveMemberFlag property.</param>
        /// <param name="ReadOnlyFlag">Initial value of the ReadOnlyFlag property.</param>
        /// <param name="SegmentActualDescription">Initial value of the SegmentActualDescription property.</param>
        /// <param name="SegmentDescription">Initial value of the SegmentDescription property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="CusSegmentControlID">Initial value of the CusSegmentControlID property.</param>
        public static WebCustomerSegmentControlView CreateWebCustomerSegmentControlView(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String SegmentOwnerMasterCustomerId, global::System.String SegmentOwnerSubCustomerId, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentRuleCodeString, global::System.Boolean CanAddMemberFlag, global::System.Boolean CanAssignGroupManagerFlag, global::System.String CanEditSegmentOwnerFlag, global::System.Boolean CanPlaceOrderFlag, global::System.Boolean CanRemoveMemberFlag, global::System.Boolean ReadOnlyFlag, global::System.String SegmentActualDescription, global::System.String SegmentDescription, global::System.String Subsystem, global::System.Int64 CusSegmentControlID) {
            // Starts from a blank instance, so every string field is null, SubCustomerId is 0 and
            // each Nullable field is null; the setter calls below compare against these defaults.
            WebCustomerSegmentControlView webCustomerSegmentControlView = new WebCustomerSegmentControlView();
            // The field is still null here, so a null argument makes the setter's inequality test
            // false and SetValidValue is never reached; a non-null argument passes the test and is
            // stored and reported.
            webCustomerSegmentControlView.MasterCustomerId = MasterCustomerId;
            // With an argument of 0 the setter's test 0 != 0 is false, so nothing is reported; any
            // other value, for example 5, is stored and reported.
            webCustomerSegmentControlView.SubCustomerId = SubCustomerId;
            // The remaining key strings behave like MasterCustomerId: a null argument leaves the
            // field null without a call to SetValidValue, and any text is stored with nulls
            // disallowed.
            webCustomerSegmentControlView.OrganizationId = OrganizationId;
            webCustomerSegmentControlView.OrganizationUnitId = OrganizationUnitId;
            webCustomerSegmentControlView.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            webCustomerSegmentControlView.SegmentOwnerSubCustomerId = SegmentOwnerSubCustomerId;
            webCustomerSegmentControlView.SegmentQualifier1 = SegmentQualifier1;
            webCustomerSegmentControlView.SegmentQualifier2 = SegmentQualifier2;
            webCustomerSegmentControlView.SegmentRuleCodeString = SegmentRuleCodeString;
            // Each Boolean argument is lifted to Nullable<bool>, and null != false is true, so
            // every flag set here reports a change and none of them can stay null after this
            // factory.
            webCustomerSegmentControlView.CanAddMemberFlag = CanAddMemberFlag;
            webCustomerSegmentControlView.CanAssignGroupManagerFlag = CanAssignGroupManagerFlag;
            // This flag takes a string rather than a Boolean, so a null argument matches the null
            // field and is skipped, and any text is stored with nulls allowed.
            webCustomerSegmentControlView.CanEditSegmentOwnerFlag = CanEditSegmentOwnerFlag;
            webCustomerSegmentControlView.CanPlaceOrderFlag = CanPlaceOrderFlag;
            webCustomerSegmentControlView.CanRemoveMemberFlag = CanRemoveMemberFlag;
            webCustomerSegmentControlView.ReadOnlyFlag = ReadOnlyFlag;
            // The description strings and Subsystem are nullable columns; null arguments are
            // skipped by the comparison, and text is stored as given.
            webCustomerSegmentControlView.SegmentActualDescription = SegmentActualDescription;
            webCustomerSegmentControlView.SegmentDescription = SegmentDescription;
            webCustomerSegmentControlView.Subsystem = Subsystem;
            // The Int64 argument is lifted to Nullable<long>, so CusSegmentControlID always holds
            // a value after this call, even for 0, because null != 0 holds.
            webCustomerSegmentControlView.CusSegmentControlID = CusSegmentControlID;
            // Nothing here attaches the instance to a context; it carries only the values set
            // above.
            return webCustomerSegmentControlView;
        }
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId {
            // Returns the backing field directly; reading performs no loading or validation.
            get {
                return _MasterCustomerId;
            }
            set {
                // String != compares contents ordinally, not references, so assigning an equal
                // string skips both notifications and keeps the existing instance.
                if (_MasterCustomerId != value) {
                    // Raised before the field changes, so listeners can still read the old value;
                    // moving it after the assignment would hand them the new value as the
                    // original.
                    ReportPropertyChanging("MasterCustomerId");
                    // Passing false as the nullable flag makes SetValidValue throw a
                    // ConstraintException for null. This is reached only when the current value is
                    // non-null, because null compared with a null field skips the block.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Raised after the store, so listeners reading MasterCustomerId see the value
                    // just set.
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        /// <summary>
        /// Backing field for the first key member; it stays null until a setter stores non-null
        /// text.
        /// </summary>
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // Plain Int32 comparison; for example, changing from 3 to 3 reports nothing, while
                // changing from 3 to 4 reports both events.
                if (_SubCustomerId != value) {
                    ReportPropertyChanging("SubCustomerId");
                    // SetValidValue on a non-nullable value type returns its argument unchanged,
                    // so this line adds only the notifications around the store.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Defaults to 0, which is why the factory sends no notification when it is given 0.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId {
            get {
                return _OrganizationId;
            }
            set {
                // Same key rule as MasterCustomerId: once a non-null value is held, setting null
                // throws instead of clearing it.
                if (_OrganizationId != value) {
                    ReportPropertyChanging("OrganizationId");
                    // Disallowing null keeps every key member populated once it has been set.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId {
            get {
                return _OrganizationUnitId;
            }
            set {
                // Comparison is case-sensitive, so two values that differ only in case count as a
                // change.
                if (_OrganizationUnitId != value) {
                    ReportPropertyChanging("OrganizationUnitId");
                    // As with the other keys, null is rejected here rather than stored.
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentOwnerMasterCustomerId {
            get {
                return _SegmentOwnerMasterCustomerId;
            }
            set {
                // Stored as a string, while SubCustomerId is Int32, so a value moved between the
                // two needs an explicit conversion.
                if (_SegmentOwnerMasterCustomerId != value) {
                    ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    // Nulls are rejected, as for every key member.
                    _SegmentOwnerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                }
            }
        }
        private global::System.String _SegmentOwnerMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentOwnerSubCustomerId {
            get {
                return _SegmentOwnerSubCustomerId;
            }
            set {
                // Although its name pairs it with SubCustomerId, this key is textual, so "01" and
                // "1" count as different values.
                if (_SegmentOwnerSubCustomerId != value) {
                    ReportPropertyChanging("SegmentOwnerSubCustomerId");
                    _SegmentOwnerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SegmentOwnerSubCustomerId");
                }
            }
        }
        private global::System.String _SegmentOwnerSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentQualifier1 {
            get {
                return _SegmentQualifier1;
            }
            set {
                // Ordinal comparison; trailing spaces make a value different, so "A" and "A " both
                // trigger notifications when swapped.
                if (_SegmentQualifier1 != value) {
                    ReportPropertyChanging("SegmentQualifier1");
                    // Nulls disallowed, like every key member.
                    _SegmentQualifier1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private global::System.String _SegmentQualifier1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentQualifier2 {
            get {
                return _SegmentQualifier2;
            }
            set {
                // Same ordinal comparison and null rule as SegmentQualifier1.
                if (_SegmentQualifier2 != value) {
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SegmentQualifier2");
                }
            }
        }
        private global::System.String _SegmentQualifier2;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentRuleCodeString {
            get {
                return _SegmentRuleCodeString;
            }
            set {
                // SegmentRuleCodeString is the last key member; two instances that differ only in
                // this string have different keys.
                if (_SegmentRuleCodeString != value) {
                    ReportPropertyChanging("SegmentRuleCodeString");
                    // Null is rejected here as well.
                    _SegmentRuleCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SegmentRuleCodeString");
                }
            }
        }
        /// <summary>
        /// Holds the last part of the key; it starts null until set.
        /// </summary>
        private global::System.String _SegmentRuleCodeString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAddMemberFlag {
            get {
                return _CanAddMemberFlag;
            }
            set {
                // Lifted comparison on Nullable<bool>: null versus false counts as different, so
                // null to false reports a change, while false to false does not.
                if (_CanAddMemberFlag != value) {
                    ReportPropertyChanging("CanAddMemberFlag");
                    // SetValidValue on a Nullable value returns it unchanged, null included, so
                    // this flag can be cleared.
                    _CanAddMemberFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAddMemberFlag");
                }
            }
        }
        /// <summary>
        /// Null stands for a missing column value and is kept apart from false; reading .Value
        /// while it is null throws InvalidOperationException.
        /// </summary>
        private Nullable<global::System.Boolean> _CanAddMemberFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAssignGroupManagerFlag {
            get {
                return _CanAssignGroupManagerFlag;
            }
            set {
                // null versus true and null versus false are both changes; only equal non-null
                // values or two nulls skip the notifications.
                if (_CanAssignGroupManagerFlag != value) {
                    ReportPropertyChanging("CanAssignGroupManagerFlag");
                    _CanAssignGroupManagerFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAssignGroupManagerFlag");
                }
            }
        }
        /// <summary>
        /// Three possible states: null, false or true.
        /// </summary>
        private Nullable<global::System.Boolean> _CanAssignGroupManagerFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CanEditSegmentOwnerFlag {
            get {
                return _CanEditSegmentOwnerFlag;
            }
            set {
                // This flag is text, so the comparison is ordinal; strings that differ only in
                // case count as a change.
                if (_CanEditSegmentOwnerFlag != value) {
                    ReportPropertyChanging("CanEditSegmentOwnerFlag");
                    // Stored with nulls allowed, so this flag can be cleared to null, unlike the
                    // key strings.
                    _CanEditSegmentOwnerFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CanEditSegmentOwnerFlag");
                }
            }
        }
        /// <summary>
        /// Holds text rather than a Boolean; nothing in this class checks its contents.
        /// </summary>
        private global::System.String _CanEditSegmentOwnerFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanPlaceOrderFlag {
            get {
                return _CanPlaceOrderFlag;
            }
            set {
                // Same lifted comparison as CanAddMemberFlag: null and false are different values.
                if (_CanPlaceOrderFlag != value) {
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    _CanPlaceOrderFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                }
            }
        }
        /// <summary>
        /// A null here is not the same as false for callers that test HasValue.
        /// </summary>
        private Nullable<global::System.Boolean> _CanPlaceOrderFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanRemoveMemberFlag {
            get {
                return _CanRemoveMemberFlag;
            }
            set {
                // Same tri-state rule: setting null over false is reported as a change.
                if (_CanRemoveMemberFlag != value) {
                    ReportPropertyChanging("CanRemoveMemberFlag");
                    _CanRemoveMemberFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanRemoveMemberFlag");
                }
            }
        }
        /// <summary>
        /// Starts null until a setter or the factory stores a value.
        /// </summary>
        private Nullable<global::System.Boolean> _CanRemoveMemberFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ReadOnlyFlag {
            get {
                return _ReadOnlyFlag;
            }
            set {
                // Same lifted Nullable<bool> comparison as the other flags.
                if (_ReadOnlyFlag != value) {
                    ReportPropertyChanging("ReadOnlyFlag");
                    _ReadOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReadOnlyFlag");
                }
            }
        }
        /// <summary>
        /// Nothing in this class makes any setter refuse writes when ReadOnlyFlag is true; it is
        /// stored like any other column.
        /// </summary>
        private Nullable<global::System.Boolean> _ReadOnlyFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentActualDescription {
            get {
                return _SegmentActualDescription;
            }
            set {
                // Ordinal string comparison; an equal string reports nothing.
                if (_SegmentActualDescription != value) {
                    ReportPropertyChanging("SegmentActualDescription");
                    // SetValidValue(value, true) accepts null, so this description can be cleared.
                    _SegmentActualDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentActualDescription");
                }
            }
        }
        private global::System.String _SegmentActualDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentDescription {
            get {
                return _SegmentDescription;
            }
            set {
                // Independent of SegmentActualDescription; setting one never changes the other.
                if (_SegmentDescription != value) {
                    ReportPropertyChanging("SegmentDescription");
                    // Nulls allowed, as for the other non-key strings.
                    _SegmentDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentDescription");
                }
            }
        }
        private global::System.String _SegmentDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subsystem {
            get {
                return _Subsystem;
            }
            set {
                // Same ordinal comparison as the other strings; an equal string skips the
                // notifications.
                if (_Subsystem != value) {
                    ReportPropertyChanging("Subsystem");
                    // Nullable column, so null is stored rather than rejected.
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CusSegmentControlID {
            get {
                return _CusSegmentControlID;
            }
            set {
                // Lifted Int64 comparison: null to 0 is reported, so an id of 0 and no id stay
                // distinct.
                if (_CusSegmentControlID != value) {
                    ReportPropertyChanging("CusSegmentControlID");
                    // Value passes through unchanged, including null.
                    _CusSegmentControlID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusSegmentControlID");
                }
            }
        }
        /// <summary>
        /// Not part of the entity key despite its name; it is nullable and marked with
        /// EntityKeyProperty false.
        /// </summary>
        private Nullable<global::System.Int64> _CusSegmentControlID;
        #endregion

    }
}

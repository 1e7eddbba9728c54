/*
 * Defines an Entity Framework entity type that carries the input for saving a customer segment
 * control: a key, a navigation key, a required 64-bit id, and a set of optional flags,
 * identifiers, qualifiers, a rule string and an author field. The static factory takes one
 * argument per property and assigns each through its setter. Every setter follows the same three
 * steps: compare with the stored value, raise the inherited changing notification, store the
 * checked value, then raise the changed notification. Because of the comparison, a setter whose
 * value equals the current one does nothing, and on a fresh object that includes any value equal
 * to the field's default.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// The attribute ties the class to the conceptual-model type of the same name and namespace.
    /// Serializable plus DataContract with IsReference=true allow binary and data-contract
    /// serialization, and the latter writes an instance that appears twice in a graph only once.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SaveCusSegmentControlInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class SaveCusSegmentControlInput : BusinessEntity
    {
        #region Public Factory Method
        /// <summary>
        /// Create a new SaveCusSegmentControlInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static SaveCusSegmentControlInput CreateSaveCusSegmentControlInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CustomerSegmentControlId, global::System.Boolean CanAddMemberFlag, global::System.Boolean CanEditSegmentOwnerFlag, global::System.Boolean CanPlaceOrderFlag, global::System.Boolean CanRemoveMemberFlag, global::System.String MasterCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Boolean ReadOnlyFlag, global::System.Boolean SegmentControlFlag, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String SegmentRuleCodeString, global::System.Int32 SubCustomerId, global::System.String UserId, global::System.Boolean WebSegmentControlFlag, global::System.Boolean CanAssignGroupManager, global::System.String AddedOrModifiedBy)
        {
            // Most flags and SubCustomerId are nullable properties but non-nullable parameters
            // here, so an object built by this factory always has concrete values in them. To get
            // null, set the property after creation. Each assignment runs the full setter, so
            // notifications fire once per property whose argument differs from the field's
            // default.
            SaveCusSegmentControlInput saveCusSegmentControlInput = new SaveCusSegmentControlInput();
            saveCusSegmentControlInput.InternalKey = InternalKey;
            saveCusSegmentControlInput.NavigationKey = NavigationKey;
            // The field defaults to 0. Passing 0 leaves the setter's test false, so nothing fires.
            // Passing 7 raises the changing notification, stores 7 and raises the changed
            // notification.
            saveCusSegmentControlInput.CustomerSegmentControlId = CustomerSegmentControlId;
            // The field starts as null, and null != false is true. Even a false argument is
            // therefore stored and reported, so after the factory each flag holds true or false,
            // never null.
            saveCusSegmentControlInput.CanAddMemberFlag = CanAddMemberFlag;
            saveCusSegmentControlInput.CanEditSegmentOwnerFlag = CanEditSegmentOwnerFlag;
            saveCusSegmentControlInput.CanPlaceOrderFlag = CanPlaceOrderFlag;
            saveCusSegmentControlInput.CanRemoveMemberFlag = CanRemoveMemberFlag;
            saveCusSegmentControlInput.MasterCustomerId = MasterCustomerId;
            saveCusSegmentControlInput.OrganizationId = OrganizationId;
            saveCusSegmentControlInput.OrganizationUnitId = OrganizationUnitId;
            saveCusSegmentControlInput.ReadOnlyFlag = ReadOnlyFlag;
            saveCusSegmentControlInput.SegmentControlFlag = SegmentControlFlag;
            saveCusSegmentControlInput.SegmentQualifier1 = SegmentQualifier1;
            saveCusSegmentControlInput.SegmentQualifier2 = SegmentQualifier2;
            saveCusSegmentControlInput.SegmentRuleCodeString = SegmentRuleCodeString;
            // The int argument converts implicitly to the nullable property type, so the stored
            // value is never null after this line.
            saveCusSegmentControlInput.SubCustomerId = SubCustomerId;
            saveCusSegmentControlInput.UserId = UserId;
            saveCusSegmentControlInput.WebSegmentControlFlag = WebSegmentControlFlag;
            saveCusSegmentControlInput.CanAssignGroupManager = CanAssignGroupManager;
            // The setters do not depend on one another. Changing the order of these assignments
            // changes only the order in which notifications are raised, not the resulting values.
            saveCusSegmentControlInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return saveCusSegmentControlInput;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// This is the only property marked as the entity key. It is also the only string declared
        /// non-nullable; every other string here is nullable.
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
                // A fresh object holds null in this field, so assigning null fails this test and
                // never reaches SetValidValue. The key then stays null without an error. A
                // non-null value passes through.
                if (_InternalKey != value)
                {
                    // Changing is raised before the field is written and Changed after. Anything
                    // observing both sees the old value first and the new one second.
                    ReportPropertyChanging("InternalKey");
                    // With false as the second argument, SetValidValue rejects a null string by
                    // throwing, which keeps the key from being cleared once it is set.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
                    // Passing true lets SetValidValue accept null, so the navigation key can be
                    // cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// This is a plain Int64, so null cannot be assigned at all, matching IsNullable=false.
        /// Until set, it reads 0.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerSegmentControlId
        {
            get
            {
                return _CustomerSegmentControlId;
            }
            set
            {
                if (_CustomerSegmentControlId != value)
                {
                    ReportPropertyChanging("CustomerSegmentControlId");
                    // For a value type there is nothing to reject, and the value is stored as
                    // given.
                    _CustomerSegmentControlId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentControlId");
                }
            }
        }
        private global::System.Int64 _CustomerSegmentControlId;
        
        /// <summary>
        /// Each nullable Boolean flag has three states: null, true and false. The != test compares
        /// presence as well as value, so a move between null and false counts as a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAddMemberFlag
        {
            get
            {
                return _CanAddMemberFlag;
            }
            set
            {
                // Example: if the stored flag is true and the new value is true, nothing happens.
                // If the new value is null, both notifications fire and null is stored.
                if (_CanAddMemberFlag != value)
                {
                    ReportPropertyChanging("CanAddMemberFlag");
                    _CanAddMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAddMemberFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanAddMemberFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanEditSegmentOwnerFlag
        {
            get
            {
                return _CanEditSegmentOwnerFlag;
            }
            set
            {
                if (_CanEditSegmentOwnerFlag != value)
                {
                    ReportPropertyChanging("CanEditSegmentOwnerFlag");
                    _CanEditSegmentOwnerFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanEditSegmentOwnerFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanEditSegmentOwnerFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanPlaceOrderFlag
        {
            get
            {
                return _CanPlaceOrderFlag;
            }
            set
            {
                if (_CanPlaceOrderFlag != value)
                {
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    _CanPlaceOrderFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanPlaceOrderFlag;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanRemoveMemberFlag
        {
            get
            {
                return _CanRemoveMemberFlag;
            }
            set
            {
                if (_CanRemoveMemberFlag != value)
                {
                    ReportPropertyChanging("CanRemoveMemberFlag");
                    _CanRemoveMemberFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanRemoveMemberFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanRemoveMemberFlag;
        
        /// <summary>
        /// Like every other nullable string here, this one is stored as given with null allowed.
        /// The code does no trimming or format checking.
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
                // String != compares contents, not references. Assigning a different instance with
                // the same characters raises no notification.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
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
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
        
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
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        
        /// <summary>
        /// Setting this or any other flag only records the value and reports the change. No other
        /// property reacts to it here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ReadOnlyFlag
        {
            get
            {
                return _ReadOnlyFlag;
            }
            set
            {
                if (_ReadOnlyFlag != value)
                {
                    ReportPropertyChanging("ReadOnlyFlag");
                    _ReadOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReadOnlyFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ReadOnlyFlag;
        
        /// <summary>
        /// This follows the same nullable-flag pattern. It is independent of WebSegmentControlFlag
        /// further down, and the two can hold different values.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> SegmentControlFlag
        {
            get
            {
                return _SegmentControlFlag;
            }
            set
            {
                if (_SegmentControlFlag != value)
                {
                    ReportPropertyChanging("SegmentControlFlag");
                    _SegmentControlFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SegmentControlFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _SegmentControlFlag;
        
        /// <summary>
        /// The two qualifiers are separate nullable strings. Setting one never touches the other.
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
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private global::System.String _SegmentQualifier1;
        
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
                if (_SegmentQualifier2 != value)
                {
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                }
            }
        }
        private global::System.String _SegmentQualifier2;
        
        /// <summary>
        /// The rule value is kept as an opaque string and is not parsed or split here.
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
                    ReportPropertyChanging("SegmentRuleCodeString");
                    _SegmentRuleCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCodeString");
                }
            }
        }
        private global::System.String _SegmentRuleCodeString;
        
        /// <summary>
        /// Unlike the 64-bit CustomerSegmentControlId, this id is a nullable 32-bit integer.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Null and 0 compare as different, so changing between them raises notifications.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        
        /// <summary>
        /// Stored as a nullable string like MasterCustomerId. The two are not linked by any check
        /// in this class.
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
                    ReportPropertyChanging("UserId");
                    _UserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserId");
                }
            }
        }
        private global::System.String _UserId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> WebSegmentControlFlag
        {
            get
            {
                return _WebSegmentControlFlag;
            }
            set
            {
                if (_WebSegmentControlFlag != value)
                {
                    ReportPropertyChanging("WebSegmentControlFlag");
                    _WebSegmentControlFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebSegmentControlFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _WebSegmentControlFlag;
        
        /// <summary>
        /// The name has no Flag suffix, but this is a nullable Boolean handled exactly like the
        /// other flags.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CanAssignGroupManager
        {
            get
            {
                return _CanAssignGroupManager;
            }
            set
            {
                if (_CanAssignGroupManager != value)
                {
                    ReportPropertyChanging("CanAssignGroupManager");
                    _CanAssignGroupManager = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanAssignGroupManager");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanAssignGroupManager;
        
        /// <summary>
        /// This is the last value the factory assigns. Like the other optional strings, it accepts
        /// null and reports a change only when its contents differ.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    // The property name is passed as a literal string, so renaming the property
                    // means updating both notification strings to match.
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;

        #endregion

    
    }
}

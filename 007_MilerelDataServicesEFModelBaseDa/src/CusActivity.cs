// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusActivity")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class CusActivity : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusActivity object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="customerActivityId">Initial value of the CustomerActivityId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="activityDate">Initial value of the ActivityDate property.</param>
        /// <param name="activityText">Initial value of the ActivityText property.</param>
        /// <param name="callTypeCode">Initial value of the CallTypeCode property.</param>
        /// <param name="callTopicCode">Initial value of the CallTopicCode property.</param>
        /// <param name="callTopicSubcode">Initial value of the CallTopicSubcode property.</param>
        /// <param name="activityCode">Initial value of the ActivityCode property.</param>
        /// <param name="staffUserId">Initial value of the StaffUserId property.</param>
        /// <param name="orgId">Initial value of the OrgId property.</param>
        /// <param name="orgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="followupDate">Initial value of the FollowupDate property.</param>
        /// <param name="followupActionDate">Initial value of the FollowupActionDate property.</param>
        /// <param name="keyCode">Initial value of the KeyCode property.</param>
        /// <param name="listCode">Initial value of the ListCode property.</param>
        /// <param name="marketCode">Initial value of the MarketCode property.</param>
        /// <param name="parentActivityId">Initial value of the ParentActivityId property.</param>
        /// <param name="personContacted">Initial value of the PersonContacted property.</param>
        /// <param name="privateContactFlag">Initial value of the PrivateContactFlag property.</param>
        /// <param name="resolvedDate">Initial value of the ResolvedDate property.</param>
        /// <param name="resolvedFlag">Initial value of the ResolvedFlag property.</param>
        /// <param name="referenceMasterCustomer">Initial value of the ReferenceMasterCustomer property.</param>
        /// <param name="referenceSubCustomer">Initial value of the ReferenceSubCustomer property.</param>
        /// <param name="representingMasterCustomer">Initial value of the RepresentingMasterCustomer property.</param>
        /// <param name="representingSubCustomer">Initial value of the RepresentingSubCustomer property.</param>
        /// <param name="activitySubCode">Initial value of the ActivitySubCode property.</param>
        /// <param name="detailDisplayFlag">Initial value of the DetailDisplayFlag property.</param>
        public static CusActivity CreateCusActivity(global::System.String entityGUID, global::System.Int64 customerActivityId, global::System.String addedBy, global::System.String changedBy, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String subsystem, global::System.DateTime activityDate, global::System.String activityText, global::System.String callTypeCode, global::System.String callTopicCode, global::System.String callTopicSubcode, global::System.String activityCode, global::System.String staffUserId, global::System.String orgId, global::System.String orgUnitId, global::System.DateTime followupDate, global::System.DateTime followupActionDate, global::System.String keyCode, global::System.String listCode, global::System.String marketCode, global::System.Int64 parentActivityId, global::System.String personContacted, global::System.Boolean privateContactFlag, global::System.DateTime resolvedDate, global::System.Boolean resolvedFlag, global::System.String referenceMasterCustomer, global::System.Int32 referenceSubCustomer, global::System.String representingMasterCustomer, global::System.Int32 representingSubCustomer, global::System.String activitySubCode, global::System.Boolean detailDisplayFlag)
        {
            // Builds the entity by assigning through the public setters, not the backing fields,
            // so each value passes the same equality guard, change hooks and change reporting as
            // any later edit. Every field starts at its default: strings and nullable fields are
            // null and the key is zero. A null string argument therefore skips its setter body.
            // Each value-type argument differs from null once wrapped, so it always fires its
            // hooks.
            CusActivity cusActivity = new CusActivity();
            // Stored exactly as given. Nothing in this method creates or checks the GUID string,
            // so null, empty or duplicate values pass straight through.
            cusActivity.EntityGUID = entityGUID;
            // The key's default is 0. Passing 0 here fails the setter's inequality guard, so no
            // hooks or change reports run, and the field keeps 0 either way.
            cusActivity.CustomerActivityId = customerActivityId;
            cusActivity.AddedBy = addedBy;
            cusActivity.ChangedBy = changedBy;
            cusActivity.MasterCustomerId = masterCustomerId;
            // The parameter is a non-nullable int but the property is int?, so the value is
            // implicitly wrapped. This factory can never leave SubCustomerId null; a caller who
            // needs null must assign it after creation.
            cusActivity.SubCustomerId = subCustomerId;
            cusActivity.Subsystem = subsystem;
            // ActivityDate receives a wrapped DateTime. Passing default(DateTime) stores
            // DateTime.MinValue, not null, because a wrapped value is never null.
            cusActivity.ActivityDate = activityDate;
            cusActivity.ActivityText = activityText;
            cusActivity.CallTypeCode = callTypeCode;
            cusActivity.CallTopicCode = callTopicCode;
            cusActivity.CallTopicSubcode = callTopicSubcode;
            cusActivity.ActivityCode = activityCode;
            cusActivity.StaffUserId = staffUserId;
            cusActivity.OrgId = orgId;
            cusActivity.OrgUnitId = orgUnitId;
            // Both follow-up dates widen from DateTime to DateTime? in the same way, so neither
            // can come out of this method as null.
            cusActivity.FollowupDate = followupDate;
            cusActivity.FollowupActionDate = followupActionDate;
            cusActivity.KeyCode = keyCode;
            cusActivity.ListCode = listCode;
            cusActivity.MarketCode = marketCode;
            // ParentActivityId is long? on the property but long here. A null parent id cannot be
            // expressed through this factory, and passing 0 stores 0.
            cusActivity.ParentActivityId = parentActivityId;
            cusActivity.PersonContacted = personContacted;
            // The bool argument becomes a bool? holding true or false. Even false differs from the
            // initial null, so this setter's hooks always run during creation.
            cusActivity.PrivateContactFlag = privateContactFlag;
            // ResolvedDate and ResolvedFlag get the same widening, so both always hold concrete
            // values after creation.
            cusActivity.ResolvedDate = resolvedDate;
            cusActivity.ResolvedFlag = resolvedFlag;
            cusActivity.ReferenceMasterCustomer = referenceMasterCustomer;
            // The sub-customer numbers for the reference and representing customers are int
            // arguments wrapped into int?, so neither is null on a new object.
            cusActivity.ReferenceSubCustomer = referenceSubCustomer;
            cusActivity.RepresentingMasterCustomer = representingMasterCustomer;
            cusActivity.RepresentingSubCustomer = representingSubCustomer;
            cusActivity.ActivitySubCode = activitySubCode;
            // The setters shown read no other property, so the order of these assignments matters
            // only if a partial hook implemented elsewhere in the class reads other fields.
            cusActivity.DetailDisplayFlag = detailDisplayFlag;
            // Returns the populated object. This method does not attach it to any context or
            // store; that is left to the caller.
            return cusActivity;
        }

        #endregion
        #region Simple Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            // Reads return the backing field directly. No hook or report runs on a read.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String != compares contents with ordinal rules, so assigning an equal string
                // from a different instance does nothing. Changing only letter case, such as "ab"
                // to "AB", counts as a change and runs every step below.
                if (_EntityGUID != value)
                {
                    // Runs first and receives the proposed value while the old value is still in
                    // the field. If this hook throws, nothing below runs and the property keeps
                    // its old value.
                    OnEntityGUIDChanging(value);
                    // Reports the pending change before the write, so anything listening can still
                    // read or record the old value from the field.
                    ReportPropertyChanging("EntityGUID");
                    // With true as the nullability flag, SetValidValue accepts null and returns
                    // the string unchanged. This matches IsNullable=true in the mapping attribute
                    // above.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    // Reports only after the field holds the new value, so handlers that read the
                    // property see the updated string.
                    ReportPropertyChanged("EntityGUID");
                    // Final hook. It runs after the change has been reported, so it observes the
                    // same state that listeners were told about.
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing field read by the getter and written only by the setter's guarded path. It is
        /// null until something assigns a non-null value.
        /// </summary>
        private global::System.String _EntityGUID;
        /// <summary>
        /// The two hooks are partial methods: void, implicitly private, and declared without a
        /// body. If no other part of the class implements them, the language drops the calls and
        /// their arguments are never evaluated.
        /// </summary>
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerActivityId
        {
            get
            {
                // Returns the stored key as is. On a new object this is 0 until a nonzero id is
                // assigned.
                return _CustomerActivityId;
            }
            set
            {
                // This is the only property with EntityKeyProperty=true and IsNullable=false. Its
                // type is non-nullable long, so null cannot reach it, and the guard is a plain
                // numeric comparison.
                if (_CustomerActivityId != value)
                {
                    OnCustomerActivityIdChanging(value);
                    ReportPropertyChanging("CustomerActivityId");
                    // The one-argument overload, used for non-nullable values, takes no
                    // nullability flag and returns the value unchanged.
                    _CustomerActivityId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerActivityId");
                    OnCustomerActivityIdChanged();
                }
            }
        }
        /// <summary>
        /// Holds the value the mapping treats as the entity key. Everything that identifies this
        /// record relies on this field.
        /// </summary>
        private global::System.Int64 _CustomerActivityId;
        partial void OnCustomerActivityIdChanging(global::System.Int64 value);
        partial void OnCustomerActivityIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Both null and empty string are legal, and they differ. Assigning "" over null,
                // or null over "", passes the guard and is reported as a change.
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // A null argument is accepted because the flag passed is true, so AddedBy can
                    // be cleared back to null.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        /// <summary>
        /// Default null. The factory leaves it null when given a null addedBy, because null equals
        /// null and the setter body is skipped.
        /// </summary>
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                // The same ordinal comparison applies. Trailing spaces count, so "x " over "x" is
                // reported as a change.
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    // The property name is passed as a plain string. It must match the property
                    // exactly, because it is not checked against the declaration at this point.
                    ReportPropertyChanging("ChangedBy");
                    // Null passes through; nothing here checks the length or format of the user
                    // name.
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            // Plain read of the master customer id; no trimming or case folding is applied.
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Compares by content, so re-assigning the id just loaded from the same row is a
                // no-op and raises no change reports.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Stored as given; the true flag lets a null id through.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                // Returns the nullable value, so callers must handle the null case, which arises
                // whenever nothing has assigned a number.
                return _SubCustomerId;
            }
            set
            {
                // Lifted != on int?: null vs null is equal, null vs 5 is unequal, and 5 vs 5 is
                // equal. So clearing an already-null value does nothing, while setting 0 over null
                // is a real change.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // For a Nullable<int> argument, SetValidValue returns the value as is,
                    // including null.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Default null. After CreateCusActivity it always holds a number, because that method
        /// wraps an int.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // An ordinary string guard. An empty subsystem string is stored and reported like
                // any other value.
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    // Accepts null because the flag is true.
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ActivityDate
        {
            get
            {
                // Returns the nullable date untouched; no time-zone conversion happens on read.
                return _ActivityDate;
            }
            set
            {
                // DateTime equality compares only Ticks and ignores Kind. Assigning a value with
                // the same ticks but a different Kind fails this guard, so the stored Kind does
                // not change and no report is raised.
                if (_ActivityDate != value)
                {
                    OnActivityDateChanging(value);
                    ReportPropertyChanging("ActivityDate");
                    // For a Nullable<DateTime>, SetValidValue returns the value unchanged, null
                    // included.
                    _ActivityDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActivityDate");
                    OnActivityDateChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned. The factory always fills it with a concrete date.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _ActivityDate;
        partial void OnActivityDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnActivityDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ActivityText
        {
            get
            {
                return _ActivityText;
            }
            set
            {
                // Free text compared ordinally. Any edit, even a single added space, passes the
                // guard and is reported.
                if (_ActivityText != value)
                {
                    OnActivityTextChanging(value);
                    ReportPropertyChanging("ActivityText");
                    // The text is stored as given; nothing here limits its length or checks its
                    // content.
                    _ActivityText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityText");
                    OnActivityTextChanged();
                }
            }
        }
        private global::System.String _ActivityText;
        partial void OnActivityTextChanging(global::System.String value);
        partial void OnActivityTextChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CallTypeCode
        {
            get
            {
                return _CallTypeCode;
            }
            set
            {
                // A code string compared by content; "a" and "A" are different codes to this
                // guard.
                if (_CallTypeCode != value)
                {
                    OnCallTypeCodeChanging(value);
                    ReportPropertyChanging("CallTypeCode");
                    // Null is accepted, so the call-type code can be cleared.
                    _CallTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CallTypeCode");
                    OnCallTypeCodeChanged();
                }
            }
        }
        private global::System.String _CallTypeCode;
        partial void OnCallTypeCodeChanging(global::System.String value);
        partial void OnCallTypeCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CallTopicCode
        {
            get
            {
                return _CallTopicCode;
            }
            set
            {
                // Same ordinal content comparison. Reassigning the current code is a no-op.
                if (_CallTopicCode != value)
                {
                    OnCallTopicCodeChanging(value);
                    ReportPropertyChanging("CallTopicCode");
                    // The flag true lets null through; no lookup against a list of codes happens
                    // here.
                    _CallTopicCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CallTopicCode");
                    OnCallTopicCodeChanged();
                }
            }
        }
        private global::System.String _CallTopicCode;
        partial void OnCallTopicCodeChanging(global::System.String value);
        partial void OnCallTopicCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CallTopicSubcode
        {
            get
            {
                return _CallTopicSubcode;
            }
            set
            {
                // An independent string field. Changing the topic code above does not reset or
                // touch this subcode.
                if (_CallTopicSubcode != value)
                {
                    OnCallTopicSubcodeChanging(value);
                    ReportPropertyChanging("CallTopicSubcode");
                    // Stored as given, null allowed.
                    _CallTopicSubcode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CallTopicSubcode");
                    OnCallTopicSubcodeChanged();
                }
            }
        }
        private global::System.String _CallTopicSubcode;
        partial void OnCallTopicSubcodeChanging(global::System.String value);
        partial void OnCallTopicSubcodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ActivityCode
        {
            get
            {
                return _ActivityCode;
            }
            set
            {
                // Guarded like the other strings. Hooks run only on an actual content change.
                if (_ActivityCode != value)
                {
                    OnActivityCodeChanging(value);
                    ReportPropertyChanging("ActivityCode");
                    // Accepts null; the value is not validated against any other property.
                    _ActivityCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityCode");
                    OnActivityCodeChanged();
                }
            }
        }
        private global::System.String _ActivityCode;
        partial void OnActivityCodeChanging(global::System.String value);
        partial void OnActivityCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StaffUserId
        {
            get
            {
                return _StaffUserId;
            }
            set
            {
                // The staff user id is compared and stored as a raw string.
                if (_StaffUserId != value)
                {
                    OnStaffUserIdChanging(value);
                    ReportPropertyChanging("StaffUserId");
                    // Null passes because the nullability flag is true.
                    _StaffUserId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffUserId");
                    OnStaffUserIdChanged();
                }
            }
        }
        private global::System.String _StaffUserId;
        partial void OnStaffUserIdChanging(global::System.String value);
        partial void OnStaffUserIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                // OrgId and OrgUnitId below are separate strings. Changing one does not change or
                // check the other.
                if (_OrgId != value)
                {
                    OnOrgIdChanging(value);
                    ReportPropertyChanging("OrgId");
                    // Stored as given, null allowed.
                    _OrgId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                    OnOrgIdChanged();
                }
            }
        }
        private global::System.String _OrgId;
        partial void OnOrgIdChanging(global::System.String value);
        partial void OnOrgIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                // Content comparison; an empty string over null counts as a change.
                if (_OrgUnitId != value)
                {
                    OnOrgUnitIdChanging(value);
                    ReportPropertyChanging("OrgUnitId");
                    // Null accepted, so the unit can be cleared on its own.
                    _OrgUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                    OnOrgUnitIdChanged();
                }
            }
        }
        private global::System.String _OrgUnitId;
        partial void OnOrgUnitIdChanging(global::System.String value);
        partial void OnOrgUnitIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> FollowupDate
        {
            get
            {
                return _FollowupDate;
            }
            set
            {
                // As with ActivityDate, the guard compares ticks only, so a value differing only
                // in Kind is ignored.
                if (_FollowupDate != value)
                {
                    OnFollowupDateChanging(value);
                    ReportPropertyChanging("FollowupDate");
                    // Returned unchanged, null included, so the follow-up date can be cleared.
                    _FollowupDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FollowupDate");
                    OnFollowupDateChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned; the factory always assigns a concrete date.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _FollowupDate;
        partial void OnFollowupDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnFollowupDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> FollowupActionDate
        {
            get
            {
                return _FollowupActionDate;
            }
            set
            {
                // Null vs a date is a change in both directions, so clearing a set value runs the
                // hooks and reports.
                if (_FollowupActionDate != value)
                {
                    OnFollowupActionDateChanging(value);
                    ReportPropertyChanging("FollowupActionDate");
                    // The Nullable<DateTime> overload passes null through unchanged.
                    _FollowupActionDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FollowupActionDate");
                    OnFollowupActionDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _FollowupActionDate;
        partial void OnFollowupActionDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnFollowupActionDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                // Compared ordinally; leading zeros make codes differ, so "07" and "7" are
                // distinct.
                if (_KeyCode != value)
                {
                    OnKeyCodeChanging(value);
                    ReportPropertyChanging("KeyCode");
                    // Stored without trimming or padding, null allowed.
                    _KeyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeyCode");
                    OnKeyCodeChanged();
                }
            }
        }
        private global::System.String _KeyCode;
        partial void OnKeyCodeChanging(global::System.String value);
        partial void OnKeyCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                // Reassigning the current list code does nothing: no hooks run and no reports are
                // raised.
                if (_ListCode != value)
                {
                    OnListCodeChanging(value);
                    ReportPropertyChanging("ListCode");
                    // Null accepted because the flag is true.
                    _ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                    OnListCodeChanged();
                }
            }
        }
        private global::System.String _ListCode;
        partial void OnListCodeChanging(global::System.String value);
        partial void OnListCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                // An ordinary string guard with ordinal comparison.
                if (_MarketCode != value)
                {
                    OnMarketCodeChanging(value);
                    ReportPropertyChanging("MarketCode");
                    // Stored as given; null allowed.
                    _MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                    OnMarketCodeChanged();
                }
            }
        }
        private global::System.String _MarketCode;
        partial void OnMarketCodeChanging(global::System.String value);
        partial void OnMarketCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ParentActivityId
        {
            get
            {
                // Returns null when no parent id has been assigned since the object was built
                // without the factory.
                return _ParentActivityId;
            }
            set
            {
                // Lifted comparison on long?: 0 and null are different values, so replacing null
                // with 0 is reported as a change.
                if (_ParentActivityId != value)
                {
                    OnParentActivityIdChanging(value);
                    ReportPropertyChanging("ParentActivityId");
                    // Passed through unchanged, null included.
                    _ParentActivityId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentActivityId");
                    OnParentActivityIdChanged();
                }
            }
        }
        /// <summary>
        /// A nullable long, unlike the non-nullable key; only this field can hold null between the
        /// two activity ids.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ParentActivityId;
        partial void OnParentActivityIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnParentActivityIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PersonContacted
        {
            get
            {
                return _PersonContacted;
            }
            set
            {
                // Content comparison; a name differing only in case counts as a change.
                if (_PersonContacted != value)
                {
                    OnPersonContactedChanging(value);
                    ReportPropertyChanging("PersonContacted");
                    // Stored as given, with null accepted.
                    _PersonContacted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonContacted");
                    OnPersonContactedChanged();
                }
            }
        }
        private global::System.String _PersonContacted;
        partial void OnPersonContactedChanging(global::System.String value);
        partial void OnPersonContactedChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PrivateContactFlag
        {
            get
            {
                // Three possible states: true, false, and null when never set.
                return _PrivateContactFlag;
            }
            set
            {
                // Lifted != on bool?: false over null and null over false are both changes, while
                // false over false is a no-op.
                if (_PrivateContactFlag != value)
                {
                    OnPrivateContactFlagChanging(value);
                    ReportPropertyChanging("PrivateContactFlag");
                    // Passed through unchanged, null included.
                    _PrivateContactFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrivateContactFlag");
                    OnPrivateContactFlagChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned. The factory always stores true or false here.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _PrivateContactFlag;
        partial void OnPrivateContactFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnPrivateContactFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ResolvedDate
        {
            get
            {
                return _ResolvedDate;
            }
            set
            {
                // Ticks-only comparison, as for the other dates. The guard ignores the Kind of a
                // DateTime.
                if (_ResolvedDate != value)
                {
                    OnResolvedDateChanging(value);
                    ReportPropertyChanging("ResolvedDate");
                    // Null is kept as null, so a resolved date can be cleared.
                    _ResolvedDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResolvedDate");
                    OnResolvedDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ResolvedDate;
        partial void OnResolvedDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnResolvedDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ResolvedFlag
        {
            get
            {
                return _ResolvedFlag;
            }
            set
            {
                // Independent of ResolvedDate: setting this flag does not fill or clear the date,
                // and setting the date does not change this flag.
                if (_ResolvedFlag != value)
                {
                    OnResolvedFlagChanging(value);
                    ReportPropertyChanging("ResolvedFlag");
                    // Returned unchanged, null included.
                    _ResolvedFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResolvedFlag");
                    OnResolvedFlagChanged();
                }
            }
        }
        /// <summary>
        /// A nullable flag; null is a third state separate from false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _ResolvedFlag;
        partial void OnResolvedFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnResolvedFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReferenceMasterCustomer
        {
            get
            {
                return _ReferenceMasterCustomer;
            }
            set
            {
                // The reference master customer and reference sub-customer are separate fields,
                // compared and stored independently.
                if (_ReferenceMasterCustomer != value)
                {
                    OnReferenceMasterCustomerChanging(value);
                    ReportPropertyChanging("ReferenceMasterCustomer");
                    // Null accepted.
                    _ReferenceMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReferenceMasterCustomer");
                    OnReferenceMasterCustomerChanged();
                }
            }
        }
        private global::System.String _ReferenceMasterCustomer;
        partial void OnReferenceMasterCustomerChanging(global::System.String value);
        partial void OnReferenceMasterCustomerChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ReferenceSubCustomer
        {
            get
            {
                return _ReferenceSubCustomer;
            }
            set
            {
                // Lifted int? comparison: equal numbers skip the body, and null vs a number is a
                // change.
                if (_ReferenceSubCustomer != value)
                {
                    OnReferenceSubCustomerChanging(value);
                    ReportPropertyChanging("ReferenceSubCustomer");
                    // The value is stored as is, including null.
                    _ReferenceSubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReferenceSubCustomer");
                    OnReferenceSubCustomerChanged();
                }
            }
        }
        /// <summary>
        /// Default null; the factory always assigns a number.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ReferenceSubCustomer;
        partial void OnReferenceSubCustomerChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnReferenceSubCustomerChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RepresentingMasterCustomer
        {
            get
            {
                return _RepresentingMasterCustomer;
            }
            set
            {
                // An ordinary string guard; re-assigning the same id raises nothing.
                if (_RepresentingMasterCustomer != value)
                {
                    OnRepresentingMasterCustomerChanging(value);
                    ReportPropertyChanging("RepresentingMasterCustomer");
                    // Stored as given, null allowed.
                    _RepresentingMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentingMasterCustomer");
                    OnRepresentingMasterCustomerChanged();
                }
            }
        }
        private global::System.String _RepresentingMasterCustomer;
        partial void OnRepresentingMasterCustomerChanging(global::System.String value);
        partial void OnRepresentingMasterCustomerChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RepresentingSubCustomer
        {
            get
            {
                return _RepresentingSubCustomer;
            }
            set
            {
                // A null vs 0 difference counts as a change here, as with the other int? fields.
                if (_RepresentingSubCustomer != value)
                {
                    OnRepresentingSubCustomerChanging(value);
                    ReportPropertyChanging("RepresentingSubCustomer");
                    // Returned unchanged, null included.
                    _RepresentingSubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RepresentingSubCustomer");
                    OnRepresentingSubCustomerChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned; the factory wraps an int so it is set after creation.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _RepresentingSubCustomer;
        partial void OnRepresentingSubCustomerChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnRepresentingSubCustomerChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ActivitySubCode
        {
            get
            {
                return _ActivitySubCode;
            }
            set
            {
                // Unrelated to ActivityCode in this setter: changing the subcode does not read or
                // reset the main code.
                if (_ActivitySubCode != value)
                {
                    OnActivitySubCodeChanging(value);
                    ReportPropertyChanging("ActivitySubCode");
                    // Null accepted because the flag is true.
                    _ActivitySubCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivitySubCode");
                    OnActivitySubCodeChanged();
                }
            }
        }
        private global::System.String _ActivitySubCode;
        partial void OnActivitySubCodeChanging(global::System.String value);
        partial void OnActivitySubCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DetailDisplayFlag
        {
            get
            {
                return _DetailDisplayFlag;
            }
            set
            {
                // Same three-state rules as the other flags: true, false and null each differ from
                // one another.
                if (_DetailDisplayFlag != value)
                {
                    OnDetailDisplayFlagChanging(value);
                    ReportPropertyChanging("DetailDisplayFlag");
                    // Passed through unchanged, null included.
                    _DetailDisplayFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DetailDisplayFlag");
                    OnDetailDisplayFlagChanged();
                }
            }
        }
        /// <summary>
        /// Last mapped field. Null until assigned, and always true or false after the factory runs.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _DetailDisplayFlag;
        partial void OnDetailDisplayFlagChanging(global::System.Nullable<global::System.Boolean> value);
        /// <summary>
        /// Called only after the field write and the report, and only when the guard saw a
        /// different value.
        /// </summary>
        partial void OnDetailDisplayFlagChanged();

        #endregion

    
    }
}

/*
 * Defines four Entity Framework object-context entity classes, each derived from BusinessEntity:
 * an emergency contact, an involvement record, an involvement lookup input, and an involvements
 * container. Each class has a static Create method that builds an instance and assigns every value
 * through the public setters, so new objects go through the same notification path as later edits.
 * Each scalar setter ignores equal values, calls a partial Changing hook, reports the change,
 * stores the value via StructuralObject.SetValidValue, reports completion, then calls a partial
 * Changed hook. CusInvolvements and CusInvolvementInfo are the two ends of one relationship, which
 * the relationship manager keeps in step.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusEmergencyContact")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusEmergencyContact : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusEmergencyContact object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="CustomerCommunicationEmergencyContactId">Initial value of the CustomerCommunicationEmergencyContactId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="Priority">Initial value of the Priority property.</param>
        /// <param name="PhoneTypeCode">Initial value of the PhoneTypeCode property.</param>
        /// <param name="PhoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="EmergencyContactName">Initial value of the EmergencyContactName property.</param>
        /// <param name="EmergencyContactRelationship">Initial value of the EmergencyContactRelationship property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        public static CusEmergencyContact CreateCusEmergencyContact(global::System.String EntityGUID, global::System.Int64 CustomerCommunicationEmergencyContactId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int32 Priority, global::System.String PhoneTypeCode, global::System.String PhoneNumber, global::System.String EmergencyContactName, global::System.String EmergencyContactRelationship, global::System.String Comments)
        {
            // A new instance starts with every string and nullable field null and the Int64 key at
            // 0. Each value is assigned through its setter, so it passes the equality check, the
            // hooks and SetValidValue. When a value equals that starting state, the setter body is
            // skipped. For example, a null EntityGUID or a key of 0 stores nothing and raises no
            // notification.
            CusEmergencyContact cusEmergencyContact = new CusEmergencyContact();
            cusEmergencyContact.EntityGUID = EntityGUID;
            cusEmergencyContact.CustomerCommunicationEmergencyContactId = CustomerCommunicationEmergencyContactId;
            cusEmergencyContact.AddedBy = AddedBy;
            cusEmergencyContact.ChangedBy = ChangedBy;
            cusEmergencyContact.MasterCustomerId = MasterCustomerId;
            // SubCustomerId and Priority arrive as plain Int32 values and widen to
            // Nullable<Int32>, so the factory cannot leave them null. A value of 0 is not equal to
            // the starting null, so it is stored and reported.
            cusEmergencyContact.SubCustomerId = SubCustomerId;
            cusEmergencyContact.Priority = Priority;
            cusEmergencyContact.PhoneTypeCode = PhoneTypeCode;
            cusEmergencyContact.PhoneNumber = PhoneNumber;
            cusEmergencyContact.EmergencyContactName = EmergencyContactName;
            cusEmergencyContact.EmergencyContactRelationship = EmergencyContactRelationship;
            cusEmergencyContact.Comments = Comments;
            return cusEmergencyContact;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Not part of the entity key. IsNullable=true matches the true flag passed to
        /// SetValidValue below, so null is accepted here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String != compares contents, not references. Assigning an equal string, even a
                // different instance, is a no-op, as is assigning null when the field is already
                // null. No hooks run and no change is reported in those cases.
                if (_EntityGUID != value)
                {
                    // Runs before anything changes and receives the incoming value. If no other
                    // part of this partial class implements the hook, the call does nothing.
                    OnEntityGUIDChanging(value);
                    // Must come before the field is overwritten, so the change tracker and
                    // PropertyChanging listeners see the old value while it is still in place.
                    ReportPropertyChanging("EntityGUID");
                    // With true as the nullability flag, SetValidValue lets null through and
                    // returns the value that is then stored.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    // Raises PropertyChanged and, for a tracked entity, marks the property as
                    // modified. The string must match the property name exactly, or the report
                    // refers to a property that does not exist.
                    ReportPropertyChanged("EntityGUID");
                    // Runs last, after the field holds the new value and both reports have gone
                    // out, so an implementation reads the updated state.
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing field read by the getter. Writes belong in the setter, which keeps notifications
        /// in step with the stored value.
        /// </summary>
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
    
        /// <summary>
        /// The only key property of CusEmergencyContact, since every other scalar here has
        /// EntityKeyProperty=false. It is a non-nullable Int64.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerCommunicationEmergencyContactId
        {
            get
            {
                return _CustomerCommunicationEmergencyContactId;
            }
            set
            {
                // Starts at 0 on a new instance. Assigning 0 therefore changes nothing and reports
                // nothing; assigning 42 runs the full sequence once.
                if (_CustomerCommunicationEmergencyContactId != value)
                {
                    OnCustomerCommunicationEmergencyContactIdChanging(value);
                    // Because this is the entity key, the change tracker refuses a new value once
                    // the entity is attached in a state other than added.
                    ReportPropertyChanging("CustomerCommunicationEmergencyContactId");
                    // The value-type overload of SetValidValue takes no nullability flag and
                    // returns the Int64 it is given.
                    _CustomerCommunicationEmergencyContactId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCommunicationEmergencyContactId");
                    OnCustomerCommunicationEmergencyContactIdChanged();
                }
            }
        }
        private global::System.Int64 _CustomerCommunicationEmergencyContactId;
        partial void OnCustomerCommunicationEmergencyContactIdChanging(global::System.Int64 value);
        partial void OnCustomerCommunicationEmergencyContactIdChanged();
    
        /// <summary>
        /// Nullable string holding whatever caller value is assigned. No setter here fills it in
        /// automatically.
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
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Null is accepted (flag true). Assigning "x" over null runs the hooks and
                    // both reports; assigning "x" again is skipped.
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
        /// Independent of AddedBy: neither setter reads or updates the other.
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
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Like AddedBy, no trimming or case folding is applied, so values differing
                    // only in case or spacing count as a change.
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
        /// Paired with SubCustomerId here and again in CusInvolvementInfoInput. It is neither a key
        /// nor tied to any navigation property.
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
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Stored as given, including null or the empty string. The empty string is a
                    // real change from null, because "" != null is true.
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
        /// Mapped as nullable, even though the factory parameter is a plain Int32.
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
                // Uses the lifted Nullable comparison. Stored null and value 5 are unequal, so the
                // setter proceeds. Stored 5 and value 5 are equal, so it is skipped. Stored 5 and
                // null are unequal, so it proceeds and clears the value.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // For Nullable<Int32>, SetValidValue takes no flag and hands back the value,
                    // null included.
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
        /// Nullable Int32 with no range rule in the setter. Zero, negative and very large values
        /// are all stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> Priority
        {
            get
            {
                return _Priority;
            }
            set
            {
                // Nothing here compares against other contacts, so two contacts may hold the same
                // Priority. A change from 1 to 2 is reported like any other.
                if (_Priority != value)
                {
                    OnPriorityChanging(value);
                    ReportPropertyChanging("Priority");
                    _Priority = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Priority");
                    OnPriorityChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _Priority;
        partial void OnPriorityChanging(Nullable<global::System.Int32> value);
        partial void OnPriorityChanged();
    
        /// <summary>
        /// Free-form string. It is not checked against any list of codes here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PhoneTypeCode
        {
            get
            {
                return _PhoneTypeCode;
            }
            set
            {
                if (_PhoneTypeCode != value)
                {
                    OnPhoneTypeCodeChanging(value);
                    ReportPropertyChanging("PhoneTypeCode");
                    // Null and any string are accepted. Only an inequality with the current value
                    // decides whether hooks and reports run.
                    _PhoneTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneTypeCode");
                    OnPhoneTypeCodeChanged();
                }
            }
        }
        private global::System.String _PhoneTypeCode;
        partial void OnPhoneTypeCodeChanging(global::System.String value);
        partial void OnPhoneTypeCodeChanged();
    
        /// <summary>
        /// Stored exactly as assigned, with no format check or normalisation. Two spellings of the
        /// same number differ under !=, so switching between them is reported as a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                if (_PhoneNumber != value)
                {
                    OnPhoneNumberChanging(value);
                    ReportPropertyChanging("PhoneNumber");
                    _PhoneNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    OnPhoneNumberChanged();
                }
            }
        }
        private global::System.String _PhoneNumber;
        partial void OnPhoneNumberChanging(global::System.String value);
        partial void OnPhoneNumberChanged();
    
        /// <summary>
        /// Nullable string. It is not split, trimmed or validated.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EmergencyContactName
        {
            get
            {
                return _EmergencyContactName;
            }
            set
            {
                if (_EmergencyContactName != value)
                {
                    OnEmergencyContactNameChanging(value);
                    ReportPropertyChanging("EmergencyContactName");
                    // A name that differs only by trailing spaces is a different string, so it is
                    // stored and reported.
                    _EmergencyContactName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactName");
                    OnEmergencyContactNameChanged();
                }
            }
        }
        private global::System.String _EmergencyContactName;
        partial void OnEmergencyContactNameChanging(global::System.String value);
        partial void OnEmergencyContactNameChanged();
    
        /// <summary>
        /// Independent of EmergencyContactName. Either can be set while the other stays null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EmergencyContactRelationship
        {
            get
            {
                return _EmergencyContactRelationship;
            }
            set
            {
                if (_EmergencyContactRelationship != value)
                {
                    OnEmergencyContactRelationshipChanging(value);
                    ReportPropertyChanging("EmergencyContactRelationship");
                    _EmergencyContactRelationship = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactRelationship");
                    OnEmergencyContactRelationshipChanged();
                }
            }
        }
        private global::System.String _EmergencyContactRelationship;
        partial void OnEmergencyContactRelationshipChanging(global::System.String value);
        partial void OnEmergencyContactRelationshipChanged();
    
        /// <summary>
        /// Nullable string with no length check in this setter.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    OnCommentsChanging(value);
                    ReportPropertyChanging("Comments");
                    // Long text passes through SetValidValue unchanged. The true flag also lets
                    // Comments be cleared back to null.
                    _Comments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                    OnCommentsChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Comments. It is last in this class, which has no navigation
        /// properties.
        /// </summary>
        private global::System.String _Comments;
        partial void OnCommentsChanging(global::System.String value);
        partial void OnCommentsChanged();

        #endregion

    
    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusInvolvementInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusInvolvementInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusInvolvementInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RecordTypeCode">Initial value of the RecordTypeCode property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        /// <param name="Membership">Initial value of the Membership property.</param>
        /// <param name="StatusDescription">Initial value of the StatusDescription property.</param>
        /// <param name="CycleEndDate">Initial value of the CycleEndDate property.</param>
        /// <param name="GraceDate">Initial value of the GraceDate property.</param>
        /// <param name="FulfillStatusCode">Initial value of the FulfillStatusCode property.</param>
        /// <param name="VIPCommitteePriority">Initial value of the VIPCommitteePriority property.</param>
        /// <param name="Reference">Initial value of the Reference property.</param>
        /// <param name="AdditionalReference">Initial value of the AdditionalReference property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        public static CusInvolvementInfo CreateCusInvolvementInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String RecordTypeCode, global::System.Int32 SortOrder, global::System.String Membership, global::System.String StatusDescription, global::System.DateTime CycleEndDate, global::System.DateTime GraceDate, global::System.String FulfillStatusCode, global::System.Int32 VIPCommitteePriority, global::System.String Reference, global::System.Int32 AdditionalReference, global::System.DateTime BeginDate)
        {
            // Every value goes through its setter. CycleEndDate, GraceDate and BeginDate take
            // plain DateTime values, so passing default(DateTime) stores DateTime.MinValue, not
            // null. That differs from the starting null, so it is reported.
            CusInvolvementInfo cusInvolvementInfo = new CusInvolvementInfo();
            // The field starts null, so passing null here skips the setter body. The false flag in
            // SetValidValue is never reached and nothing throws.
            cusInvolvementInfo.InternalKey = InternalKey;
            cusInvolvementInfo.NavigationKey = NavigationKey;
            cusInvolvementInfo.RecordTypeCode = RecordTypeCode;
            // SortOrder, VIPCommitteePriority and AdditionalReference widen from Int32, so the
            // factory always leaves them non-null.
            cusInvolvementInfo.SortOrder = SortOrder;
            cusInvolvementInfo.Membership = Membership;
            cusInvolvementInfo.StatusDescription = StatusDescription;
            cusInvolvementInfo.CycleEndDate = CycleEndDate;
            cusInvolvementInfo.GraceDate = GraceDate;
            cusInvolvementInfo.FulfillStatusCode = FulfillStatusCode;
            cusInvolvementInfo.VIPCommitteePriority = VIPCommitteePriority;
            cusInvolvementInfo.Reference = Reference;
            cusInvolvementInfo.AdditionalReference = AdditionalReference;
            cusInvolvementInfo.BeginDate = BeginDate;
            return cusInvolvementInfo;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// The key of CusInvolvementInfo, and its only key property. IsNullable=false matches the
        /// false flag passed to SetValidValue below.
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
                // Same value-equality check as the other strings. Assigning the current key again
                // changes nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false as the flag, assigning null over a non-null key makes
                    // SetValidValue throw ConstraintException. By then OnInternalKeyChanging and
                    // ReportPropertyChanging have already run, but the field,
                    // ReportPropertyChanged and OnInternalKeyChanged are left untouched.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// A plain nullable string. The navigation properties below do not read it; they locate
        /// related objects through the relationship manager.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Unlike InternalKey, the true flag lets null through here.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// Nullable string. It is not matched against any set of codes in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RecordTypeCode
        {
            get
            {
                return _RecordTypeCode;
            }
            set
            {
                if (_RecordTypeCode != value)
                {
                    OnRecordTypeCodeChanging(value);
                    ReportPropertyChanging("RecordTypeCode");
                    _RecordTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordTypeCode");
                    OnRecordTypeCodeChanged();
                }
            }
        }
        private global::System.String _RecordTypeCode;
        partial void OnRecordTypeCodeChanging(global::System.String value);
        partial void OnRecordTypeCodeChanged();
    
        /// <summary>
        /// Nullable Int32. Nothing in this file orders the parent's Involvements collection by it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // Example: stored 3, value 3, so the setter is skipped. Stored 3, value null, so
                // it proceeds and clears the value.
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SortOrder;
        partial void OnSortOrderChanging(Nullable<global::System.Int32> value);
        partial void OnSortOrderChanged();
    
        /// <summary>
        /// Nullable string with no link to any other property.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Membership
        {
            get
            {
                return _Membership;
            }
            set
            {
                if (_Membership != value)
                {
                    OnMembershipChanging(value);
                    ReportPropertyChanging("Membership");
                    _Membership = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                    OnMembershipChanged();
                }
            }
        }
        private global::System.String _Membership;
        partial void OnMembershipChanging(global::System.String value);
        partial void OnMembershipChanged();
    
        /// <summary>
        /// Free text, stored as assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StatusDescription
        {
            get
            {
                return _StatusDescription;
            }
            set
            {
                if (_StatusDescription != value)
                {
                    OnStatusDescriptionChanging(value);
                    ReportPropertyChanging("StatusDescription");
                    _StatusDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StatusDescription");
                    OnStatusDescriptionChanged();
                }
            }
        }
        private global::System.String _StatusDescription;
        partial void OnStatusDescriptionChanging(global::System.String value);
        partial void OnStatusDescriptionChanged();
    
        /// <summary>
        /// Nullable DateTime with no rule tying it to BeginDate or GraceDate. An end date before
        /// the begin date is accepted.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Assigning the same tick count
                // with a different Kind counts as equal, so the stored Kind stays as it was.
                if (_CycleEndDate != value)
                {
                    OnCycleEndDateChanging(value);
                    ReportPropertyChanging("CycleEndDate");
                    // The nullable DateTime overload of SetValidValue returns the value, null
                    // included.
                    _CycleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                    OnCycleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CycleEndDate;
        partial void OnCycleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCycleEndDateChanged();
    
        /// <summary>
        /// Independent of CycleEndDate; the setter does not compare the two dates.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> GraceDate
        {
            get
            {
                return _GraceDate;
            }
            set
            {
                // Lifted comparison: null to a date proceeds, date to the same date is skipped,
                // date to null proceeds.
                if (_GraceDate != value)
                {
                    OnGraceDateChanging(value);
                    ReportPropertyChanging("GraceDate");
                    _GraceDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GraceDate");
                    OnGraceDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _GraceDate;
        partial void OnGraceDateChanging(Nullable<global::System.DateTime> value);
        partial void OnGraceDateChanged();
    
        /// <summary>
        /// Nullable string, not validated here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FulfillStatusCode
        {
            get
            {
                return _FulfillStatusCode;
            }
            set
            {
                if (_FulfillStatusCode != value)
                {
                    OnFulfillStatusCodeChanging(value);
                    ReportPropertyChanging("FulfillStatusCode");
                    _FulfillStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusCode");
                    OnFulfillStatusCodeChanged();
                }
            }
        }
        private global::System.String _FulfillStatusCode;
        partial void OnFulfillStatusCodeChanging(global::System.String value);
        partial void OnFulfillStatusCodeChanged();
    
        /// <summary>
        /// Nullable Int32. The factory supplies an Int32, so objects built by Create start
        /// non-null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> VIPCommitteePriority
        {
            get
            {
                return _VIPCommitteePriority;
            }
            set
            {
                // A change from 0 to null is a real change under the lifted comparison, so it is
                // reported.
                if (_VIPCommitteePriority != value)
                {
                    OnVIPCommitteePriorityChanging(value);
                    ReportPropertyChanging("VIPCommitteePriority");
                    _VIPCommitteePriority = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("VIPCommitteePriority");
                    OnVIPCommitteePriorityChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _VIPCommitteePriority;
        partial void OnVIPCommitteePriorityChanging(Nullable<global::System.Int32> value);
        partial void OnVIPCommitteePriorityChanged();
    
        /// <summary>
        /// String, while AdditionalReference below is an Int32. The two are separate fields with no
        /// link between them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Reference
        {
            get
            {
                return _Reference;
            }
            set
            {
                if (_Reference != value)
                {
                    OnReferenceChanging(value);
                    ReportPropertyChanging("Reference");
                    _Reference = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Reference");
                    OnReferenceChanged();
                }
            }
        }
        private global::System.String _Reference;
        partial void OnReferenceChanging(global::System.String value);
        partial void OnReferenceChanged();
    
        /// <summary>
        /// Nullable Int32. Widening from the factory's Int32 means 0 is stored, not null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> AdditionalReference
        {
            get
            {
                return _AdditionalReference;
            }
            set
            {
                if (_AdditionalReference != value)
                {
                    OnAdditionalReferenceChanging(value);
                    ReportPropertyChanging("AdditionalReference");
                    _AdditionalReference = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AdditionalReference");
                    OnAdditionalReferenceChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _AdditionalReference;
        partial void OnAdditionalReferenceChanging(Nullable<global::System.Int32> value);
        partial void OnAdditionalReferenceChanged();
    
        /// <summary>
        /// Nullable DateTime with no ordering check against CycleEndDate or GraceDate.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    // Null clears the date; any DateTime, including MinValue, is stored as given.
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        partial void OnBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBeginDateChanged();
    
        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// The parent already writes its children under an Involvements XML array. Writing the
        /// parent again from each child would loop round the cycle, so this end is left out of XML
        /// and SOAP output. The data contract keeps it, because IsReference=true writes repeated
        /// objects as references.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements")]
        public CusInvolvements Involvements
        {
            get
            {
                // Looks up the reference end by the relationship's full name and the target role
                // "CusInvolvements". Value is null when no parent is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.Base.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements").Value;
            }
            // Sharing one relationship name with CusInvolvements.Involvements lets the
            // relationship manager update both ends. Assigning a parent here also puts this info
            // into that parent's collection, and assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.Base.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements").Value = value;
            }
        }

        /// <summary>
        /// Hidden from designers and property grids. It exposes the EntityReference object itself
        /// rather than the related entity, for work such as Load or setting an EntityKey.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CusInvolvements> InvolvementsReference
        {
            get
            {
                // Returns the same reference object that the Involvements property reads its Value
                // from, so changes through either property are visible in the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.Base.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements");
            }
            set
            {
                // A null assignment is skipped and the current reference object stays in place. A
                // non-null one is installed as this end's reference through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CusInvolvements>("Milerel.DataServices.EF.Model.Base.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvements", value);
                }
            }
        }

        #endregion

    
    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusInvolvementInfoInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusInvolvementInfoInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusInvolvementInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        public static CusInvolvementInfoInput CreateCusInvolvementInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String OrgId, global::System.String OrgUnitId)
        {
            // Has no navigation properties. Every value is copied through its setter, and the
            // Int32 SubCustomerId widens to a non-null Nullable<Int32>.
            CusInvolvementInfoInput cusInvolvementInfoInput = new CusInvolvementInfoInput();
            cusInvolvementInfoInput.InternalKey = InternalKey;
            cusInvolvementInfoInput.NavigationKey = NavigationKey;
            cusInvolvementInfoInput.MasterCustomerId = MasterCustomerId;
            cusInvolvementInfoInput.SubCustomerId = SubCustomerId;
            cusInvolvementInfoInput.OrgId = OrgId;
            cusInvolvementInfoInput.OrgUnitId = OrgUnitId;
            return cusInvolvementInfoInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// The key of CusInvolvementInfoInput, the only property here with EntityKeyProperty=true.
        /// It is separate from the InternalKey fields of the other classes, and no relationship
        /// links them.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A null from a non-null current key throws ConstraintException here. As
                    // elsewhere, null on a new instance never reaches this line.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// Plain nullable string. No navigation property in this class uses it.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// Stored as given. It is not checked against any CusEmergencyContact or involvement
        /// record.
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
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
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
                // Lifted comparison, as in the other Nullable<Int32> setters: null to 0 proceeds,
                // 0 to 0 is skipped.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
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
        /// Free string. No check ties it to OrgUnitId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                if (_OrgId != value)
                {
                    OnOrgIdChanging(value);
                    ReportPropertyChanging("OrgId");
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                    OnOrgIdChanged();
                }
            }
        }
        private global::System.String _OrgId;
        partial void OnOrgIdChanging(global::System.String value);
        partial void OnOrgIdChanged();
    
        /// <summary>
        /// Independent of OrgId. Either can be null while the other holds a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                if (_OrgUnitId != value)
                {
                    OnOrgUnitIdChanging(value);
                    ReportPropertyChanging("OrgUnitId");
                    // True flag: null is accepted and the change is still reported if the field
                    // held a value.
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                    OnOrgUnitIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the last scalar of CusInvolvementInfoInput.
        /// </summary>
        private global::System.String _OrgUnitId;
        partial void OnOrgUnitIdChanging(global::System.String value);
        partial void OnOrgUnitIdChanged();

        #endregion

    
    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusInvolvements")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusInvolvements : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusInvolvements object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CusInvolvements CreateCusInvolvements(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // The Boolean parameter widens to Nullable<Boolean>. Since the field starts null, even
            // false differs from it, so the setter always runs here and reports the change.
            CusInvolvements cusInvolvements = new CusInvolvements();
            cusInvolvements.InternalKey = InternalKey;
            cusInvolvements.NavigationKey = NavigationKey;
            cusInvolvements.operationResult = operationResult;
            return cusInvolvements;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// The key of CusInvolvements and its only key property. It is non-nullable, matching the
        /// false flag below.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Throws ConstraintException for null once the key already holds a value,
                    // after the Changing hook and report have run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// Plain nullable string. The Involvements collection below is resolved through the
        /// relationship manager, not through this value.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// Three states: null when never set, true, or false. The factory always sets true or
        /// false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted Boolean comparison. Null to false proceeds, false to false is skipped,
                // and true to null proceeds.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The Nullable<Boolean> overload returns the value it is given, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// In XML the collection becomes an Involvements wrapper element with one
        /// CusInvolvementInfo element per item. The child-to-parent end is XmlIgnore, so the output
        /// does not loop.
        /// </summary>
        [XmlArray("Involvements")]
        [XmlArrayItem(ElementName="CusInvolvementInfo", Type=typeof(CusInvolvementInfo))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvementInfo")]
        public EntityCollection<CusInvolvementInfo> Involvements
        {
            get
            {
                // Returns the live collection owned by the relationship manager. Adding a
                // CusInvolvementInfo here also sets that info's Involvements reference to this
                // container, because both ends share the relationship name.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusInvolvementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvementInfo");
            }
            set
            {
                // A null assignment is ignored and the existing collection stays. A non-null
                // collection is installed as this end through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusInvolvementInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CusInvolvementsInvolvementsToCusInvolvementInfo", "CusInvolvementInfo", value);
                }
            }
        }

        #endregion

    
    }

    #endregion

}

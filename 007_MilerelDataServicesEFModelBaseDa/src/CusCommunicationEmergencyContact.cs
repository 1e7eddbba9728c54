/*
 * Defines one Entity Framework entity type for an emergency contact, which is a plain bag of
 * scalar values with one key, CustomerCommunicationEmergencyContactId. Every property setter runs
 * the same five steps: an optional partial "Changing" hook, a change-tracker "changing" report, a
 * validated store into the backing field, a "changed" report, and an optional partial "Changed"
 * hook. The setter skips all five steps when the new value equals the stored one. The static
 * factory builds a detached instance by sending every argument through these setters, so the same
 * notifications fire during construction.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusCommunicationEmergencyContact")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class CusCommunicationEmergencyContact : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusCommunicationEmergencyContact object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="customerCommunicationEmergencyContactId">Initial value of the CustomerCommunicationEmergencyContactId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="addedOn">Initial value of the AddedOn property.</param>
        /// <param name="changedOn">Initial value of the ChangedOn property.</param>
        /// <param name="comments">Initial value of the Comments property.</param>
        /// <param name="concurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="emergencyContactName">Initial value of the EmergencyContactName property.</param>
        /// <param name="emergencyContactRelationship">Initial value of the EmergencyContactRelationship property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="phoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="phoneTypeCodeString">Initial value of the PhoneTypeCodeString property.</param>
        /// <param name="preventRecursion">Initial value of the PreventRecursion property.</param>
        /// <param name="priority">Initial value of the Priority property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        public static CusCommunicationEmergencyContact CreateCusCommunicationEmergencyContact(global::System.String entityGUID, global::System.Int64 customerCommunicationEmergencyContactId, global::System.String addedBy, global::System.String changedBy, global::System.DateTime addedOn, global::System.DateTime changedOn, global::System.String comments, global::System.Int64 concurrencyId, global::System.String emergencyContactName, global::System.String emergencyContactRelationship, global::System.String masterCustomerId, global::System.String phoneNumber, global::System.String phoneTypeCodeString, global::System.Boolean preventRecursion, global::System.Int32 priority, global::System.Int32 subCustomerId)
        {
            // The factory's value-type parameters (DateTime, long, bool, int) are not nullable,
            // but the matching properties are Nullable<T>. Those arguments are wrapped implicitly,
            // so an instance built here never has those properties null. String arguments pass
            // through unchanged, and null is allowed for each of them. The instance starts with
            // every field at its default (null or 0), and each setter compares against that
            // default. Passing null for entityGUID therefore tests null != null, which is false,
            // so nothing is reported and the field stays null.
            CusCommunicationEmergencyContact cusCommunicationEmergencyContact = new CusCommunicationEmergencyContact();
            cusCommunicationEmergencyContact.EntityGUID = entityGUID;
            // The key starts at 0, so passing 0 here skips the setter body entirely. Any other
            // value goes through the full notify-and-store sequence.
            cusCommunicationEmergencyContact.CustomerCommunicationEmergencyContactId = customerCommunicationEmergencyContactId;
            cusCommunicationEmergencyContact.AddedBy = addedBy;
            cusCommunicationEmergencyContact.ChangedBy = changedBy;
            // The DateTime argument becomes a non-null DateTime? when assigned. This means AddedOn
            // is never null on an instance this factory returns, even if the caller passes
            // default(DateTime).
            cusCommunicationEmergencyContact.AddedOn = addedOn;
            cusCommunicationEmergencyContact.ChangedOn = changedOn;
            cusCommunicationEmergencyContact.Comments = comments;
            // ConcurrencyId is a long? property, and its field starts null. Passing 0 compares
            // null != 0, which is true, so the value 0 is stored and reported as a change.
            cusCommunicationEmergencyContact.ConcurrencyId = concurrencyId;
            cusCommunicationEmergencyContact.EmergencyContactName = emergencyContactName;
            cusCommunicationEmergencyContact.EmergencyContactRelationship = emergencyContactRelationship;
            cusCommunicationEmergencyContact.MasterCustomerId = masterCustomerId;
            cusCommunicationEmergencyContact.PhoneNumber = phoneNumber;
            cusCommunicationEmergencyContact.PhoneTypeCodeString = phoneTypeCodeString;
            cusCommunicationEmergencyContact.PreventRecursion = preventRecursion;
            cusCommunicationEmergencyContact.Priority = priority;
            cusCommunicationEmergencyContact.SubCustomerId = subCustomerId;
            // The returned object is not attached to any context, and no relationships are set.
            // Nothing is persisted until a caller adds it to a context.
            return cusCommunicationEmergencyContact;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// The attribute marks EntityGUID as a non-key scalar that the model allows to be null.
        /// DataMember keeps it in data-contract serialization, which the class-level DataContract
        /// with IsReference=true otherwise limits to marked members.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // The string != operator compares contents, not references. Assigning an equal
                // string from a different instance therefore does nothing: no hooks run, no change
                // is reported, and the property is not marked modified.
                if (_EntityGUID != value)
                {
                    // The hook runs before anything is reported or stored. If an implementation
                    // throws, the field keeps its old value and the tracker is never told.
                    OnEntityGUIDChanging(value);
                    // The string passed here must spell the property name exactly. The change
                    // tracker records the pending change under this name, and the
                    // ReportPropertyChanged call below must use the same name so the two reports
                    // pair up.
                    ReportPropertyChanging("EntityGUID");
                    // Passing true lets SetValidValue accept null and return the value as given.
                    // Passing false would make it throw on null.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    // The "changed" report must follow the store. Reporting it before the
                    // assignment would let listeners and the tracker read the old value as the new
                    // one.
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// The backing field is read directly by the getter and written only through the setter's
        /// validated path above.
        /// </summary>
        private global::System.String _EntityGUID;
        /// <summary>
        /// Partial methods with no implementation elsewhere in the partial class are removed at
        /// their call sites, so these hooks cost nothing unless some other part of the class
        /// defines them.
        /// </summary>
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
    
        /// <summary>
        /// This is the only property in the type marked EntityKeyProperty=true, so it alone
        /// identifies the entity. IsNullable=false matches its non-nullable long type.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerCommunicationEmergencyContactId
        {
            get
            {
                return _CustomerCommunicationEmergencyContactId;
            }
            set
            {
                // Both values are plain longs here, so the comparison is a direct numeric
                // equality.
                if (_CustomerCommunicationEmergencyContactId != value)
                {
                    // The partial hook sees the proposed key before the tracker is told about it.
                    OnCustomerCommunicationEmergencyContactIdChanging(value);
                    // Entity Framework's change tracking rejects changes to key members of an
                    // entity it is already tracking, so in practice this setter is mainly used
                    // before the entity is attached, for example by the factory.
                    ReportPropertyChanging("CustomerCommunicationEmergencyContactId");
                    // The overload for a non-nullable value type has no null check and returns the
                    // value unchanged.
                    _CustomerCommunicationEmergencyContactId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCommunicationEmergencyContactId");
                    OnCustomerCommunicationEmergencyContactIdChanged();
                }
            }
        }
        /// <summary>
        /// The key field defaults to 0 until it is set.
        /// </summary>
        private global::System.Int64 _CustomerCommunicationEmergencyContactId;
        partial void OnCustomerCommunicationEmergencyContactIdChanging(global::System.Int64 value);
        partial void OnCustomerCommunicationEmergencyContactIdChanged();
    
        /// <summary>
        /// AddedBy and ChangedBy are plain nullable strings. Nothing in this class fills them in
        /// automatically.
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
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Null is accepted here, because true is passed as the isNullable argument.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
    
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
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // This store follows the same null-permitting path as every other string
                    // property in this type.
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
        /// AddedOn is DateTime?, so it can hold null even though the factory always supplies a
        /// value.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // The lifted != treats two nulls as equal and null as unequal to any date. Setting
                // null over null is skipped, while setting a date over null fires every step.
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    // The Nullable overload of SetValidValue returns its argument as is, null
                    // included.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        partial void OnAddedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnAddedOnChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // ChangedOn works like AddedOn. Assigning the same DateTime value again, with
                // equal ticks and kind-insensitive comparison, produces no notifications.
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        partial void OnChangedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnChangedOnChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // Comments stores whatever string is given, including empty or null, with no
                    // trimming or length check in this setter.
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                    OnCommentsChanged();
                }
            }
        }
        private global::System.String _Comments;
        partial void OnCommentsChanging(global::System.String value);
        partial void OnCommentsChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Example: with ConcurrencyId stored as 5, assigning 5 is skipped. Assigning 6 or
                // null runs the full sequence and marks the property modified.
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        partial void OnConcurrencyIdChanging(Nullable<global::System.Int64> value);
        partial void OnConcurrencyIdChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmergencyContactName
        {
            get
            {
                return _EmergencyContactName;
            }
            set
            {
                // An empty string and null compare unequal here, so switching between them counts
                // as a change.
                if (_EmergencyContactName != value)
                {
                    OnEmergencyContactNameChanging(value);
                    ReportPropertyChanging("EmergencyContactName");
                    _EmergencyContactName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactName");
                    OnEmergencyContactNameChanged();
                }
            }
        }
        private global::System.String _EmergencyContactName;
        partial void OnEmergencyContactNameChanging(global::System.String value);
        partial void OnEmergencyContactNameChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _EmergencyContactRelationship = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactRelationship");
                    OnEmergencyContactRelationshipChanged();
                }
            }
        }
        private global::System.String _EmergencyContactRelationship;
        partial void OnEmergencyContactRelationshipChanging(global::System.String value);
        partial void OnEmergencyContactRelationshipChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // MasterCustomerId is stored as a string, unlike SubCustomerId below, which is
                    // an int?. The two are set independently.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // PhoneNumber is stored as given, with no format check in this setter.
                    _PhoneNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    OnPhoneNumberChanged();
                }
            }
        }
        private global::System.String _PhoneNumber;
        partial void OnPhoneNumberChanging(global::System.String value);
        partial void OnPhoneNumberChanged();
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneTypeCodeString
        {
            get
            {
                return _PhoneTypeCodeString;
            }
            set
            {
                if (_PhoneTypeCodeString != value)
                {
                    OnPhoneTypeCodeStringChanging(value);
                    ReportPropertyChanging("PhoneTypeCodeString");
                    // PhoneTypeCodeString follows the same null-permitting string path.
                    _PhoneTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneTypeCodeString");
                    OnPhoneTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _PhoneTypeCodeString;
        partial void OnPhoneTypeCodeStringChanging(global::System.String value);
        partial void OnPhoneTypeCodeStringChanged();
    
        /// <summary>
        /// PreventRecursion is stored as bool?, giving three states: null, true and false. The
        /// factory only ever produces true or false.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> PreventRecursion
        {
            get
            {
                return _PreventRecursion;
            }
            set
            {
                // Example: going from null to false is a change, because null != false is true.
                if (_PreventRecursion != value)
                {
                    OnPreventRecursionChanging(value);
                    ReportPropertyChanging("PreventRecursion");
                    _PreventRecursion = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreventRecursion");
                    OnPreventRecursionChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PreventRecursion;
        partial void OnPreventRecursionChanging(Nullable<global::System.Boolean> value);
        partial void OnPreventRecursionChanged();
    
        /// <summary>
        /// Priority is int?, so null stays distinct from 0. Nothing in this setter enforces a
        /// range.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> Priority
        {
            get
            {
                return _Priority;
            }
            set
            {
                // Example: with Priority stored as 1, assigning 1 is skipped. Assigning 2 fires
                // OnPriorityChanging(2), the two reports, and then OnPriorityChanged.
                if (_Priority != value)
                {
                    OnPriorityChanging(value);
                    ReportPropertyChanging("Priority");
                    _Priority = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Priority");
                    OnPriorityChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _Priority;
        partial void OnPriorityChanging(Nullable<global::System.Int32> value);
        partial void OnPriorityChanged();
    
        /// <summary>
        /// SubCustomerId is the last scalar property. The factory always gives it a non-null int.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The value is stored unchanged, and no other property is touched by this
                    // setter.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// The field starts null, so a direct new instance has no SubCustomerId until it is set.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();

        #endregion
    
    }

    #endregion

}

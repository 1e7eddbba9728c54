/*
 * Defines an Entity Framework entity for one emergency-contact record, mapped to the conceptual
 * model through its EdmEntityType and EdmScalarProperty attributes. The static factory builds an
 * instance by assigning each argument through the public property setters, so initial values take
 * the same path as later edits. Each setter compares the new value with its backing field. Only
 * when they differ does it call ReportPropertyChanging, store the value via
 * StructuralObject.SetValidValue, and then call ReportPropertyChanged, so the inherited change
 * tracking sees every real edit. The type declares no navigation properties, and
 * CustomerCommunicationEmergencyContactId is its only key member.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region CusEmergencyContact

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusEmergencyContact")]
    [global::System.Serializable()]
    public class CusEmergencyContact : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // A new instance starts with every string field null, the Int64 key at 0 and both
            // nullable ints null. Because the setters compare against these defaults, an argument
            // equal to its default (a null string, or a key of 0) skips the setter body and raises
            // no change notifications.
            CusEmergencyContact cusEmergencyContact = new CusEmergencyContact();
            cusEmergencyContact.EntityGUID = EntityGUID;
            // With an argument of 42, the key setter finds 0 != 42 true, runs the change pair and
            // stores 42; with an argument of 0 nothing happens.
            cusEmergencyContact.CustomerCommunicationEmergencyContactId = CustomerCommunicationEmergencyContactId;
            cusEmergencyContact.AddedBy = AddedBy;
            cusEmergencyContact.ChangedBy = ChangedBy;
            cusEmergencyContact.MasterCustomerId = MasterCustomerId;
            // The factory parameters for SubCustomerId and Priority are non-nullable Int32, while
            // the properties are Nullable<Int32>. The factory therefore always leaves both holding
            // a value, and a caller who needs null there must set the property after creation.
            cusEmergencyContact.SubCustomerId = SubCustomerId;
            cusEmergencyContact.Priority = Priority;
            cusEmergencyContact.PhoneTypeCode = PhoneTypeCode;
            cusEmergencyContact.PhoneNumber = PhoneNumber;
            cusEmergencyContact.EmergencyContactName = EmergencyContactName;
            cusEmergencyContact.EmergencyContactRelationship = EmergencyContactRelationship;
            cusEmergencyContact.Comments = Comments;
            // The factory never adds the object to a context, so it is returned detached; change
            // notifications fired during construction have no tracker to record them.
            return cusEmergencyContact;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            // The getter returns the backing field as stored, with no notification and no
            // conversion.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String != compares by value, so assigning an equal string, even a different
                // instance, does nothing. Null equals null, so clearing a value that is already
                // null is also a no-op.
                if (_EntityGUID != value)
                {
                    // This call must come before the field changes so the tracker can capture the
                    // old value. ReportPropertyChanged after the store completes the pair and
                    // raises PropertyChanged with the same name.
                    ReportPropertyChanging("EntityGUID");
                    // Passing true lets SetValidValue accept null, so null is stored without
                    // error. The string is kept exactly as given, with no trimming or length check
                    // in this setter.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// This field is written only by the EntityGUID setter, so every change to it passes the
        /// equality check and the notification pair.
        /// </summary>
        private global::System.String _EntityGUID;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Int64 values compare by value: setting a key of 42 to 42 again does nothing,
                // while changing 42 to 43 runs the change pair.
                if (_CustomerCommunicationEmergencyContactId != value)
                {
                    // This is the key member (EntityKeyProperty=true). The change tracker checks
                    // key edits inside ReportPropertyChanging, so it can refuse a key change on an
                    // entity a context already tracks before the field is touched.
                    ReportPropertyChanging("CustomerCommunicationEmergencyContactId");
                    // The Int64 overload of SetValidValue has no null case and returns the value
                    // as passed.
                    _CustomerCommunicationEmergencyContactId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCommunicationEmergencyContactId");
                }
            }
        }
        private global::System.Int64 _CustomerCommunicationEmergencyContactId;
        #region Navigation Property Change Validators
        #endregion
    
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
                // The check works as for EntityGUID: assigning an unchanged AddedBy raises
                // nothing, so writing back a loaded value does not report an edit.
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                // Nothing in this class fills ChangedBy or AddedBy automatically; both hold only
                // what callers assign.
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // MasterCustomerId is a nullable string and not part of the key, so null is
                    // stored here without error.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // This is the lifted != on Nullable<int>: null and 0 differ, so setting 0 over
                // null notifies, while null over null or 3 over 3 compares equal and is skipped.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The Nullable<Int32> overload of SetValidValue passes null through, which
                    // matches IsNullable=true on the attribute.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> Priority
        {
            get
            {
                return _Priority;
            }
            set
            {
                // As with SubCustomerId, setting a Priority of 2 to 2 again raises nothing, while
                // setting 2 to null is a change.
                if (_Priority != value)
                {
                    ReportPropertyChanging("Priority");
                    _Priority = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Priority");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Priority;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("PhoneTypeCode");
                    // The code is stored as given; this setter does no lookup against a list of
                    // allowed phone type codes.
                    _PhoneTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneTypeCode");
                }
            }
        }
        private global::System.String _PhoneTypeCode;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    ReportPropertyChanging("PhoneNumber");
                    // The phone number is kept as a string, so leading zeros and formatting
                    // characters survive unchanged.
                    _PhoneNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                }
            }
        }
        private global::System.String _PhoneNumber;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("EmergencyContactName");
                    _EmergencyContactName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactName");
                }
            }
        }
        private global::System.String _EmergencyContactName;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    ReportPropertyChanging("EmergencyContactRelationship");
                    // Each setter passes its own property name to both report calls. The tracker
                    // looks the member up by that string, so the text must stay equal to the
                    // property name if the property is renamed.
                    _EmergencyContactRelationship = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactRelationship");
                }
            }
        }
        private global::System.String _EmergencyContactRelationship;
        #region Navigation Property Change Validators
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    ReportPropertyChanging("Comments");
                    // Comments is the last scalar member. With no navigation properties declared,
                    // an instance is linked to no other entity through its relationship manager.
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }
        private global::System.String _Comments;
        #region Navigation Property Change Validators
        #endregion


        #endregion
        #region Navigation Properties
        #endregion

    }

    #endregion

    #endregion
}

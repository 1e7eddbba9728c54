/*
 * Defines two serializable entity classes for an Entity Framework object-services model. One holds
 * an emergency-contact record with name, relationship, phone and audit fields. The other holds a
 * communication input record with phone parts, country and flag fields, and links to one
 * SaveCustomerInput. Each scalar property keeps its value in a private field and sends every real
 * change through the same steps: a partial Changing hook, ReportPropertyChanging, assignment
 * through StructuralObject.SetValidValue, ReportPropertyChanged, then a partial Changed hook. The
 * static Create methods build instances by calling these public setters, so notifications and
 * hooks also run during construction.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusCommunicationEmergencyContact")]
    public partial class CusCommunicationEmergencyContact : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CusCommunicationEmergencyContact object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="CustomerCommunicationEmergencyContactId">Initial value of the CustomerCommunicationEmergencyContactId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="EmergencyContactName">Initial value of the EmergencyContactName property.</param>
        /// <param name="EmergencyContactRelationship">Initial value of the EmergencyContactRelationship property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="PhoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="PhoneTypeCodeString">Initial value of the PhoneTypeCodeString property.</param>
        /// <param name="PreventRecursion">Initial value of the PreventRecursion property.</param>
        /// <param name="Priority">Initial value of the Priority property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static CusCommunicationEmergencyContact CreateCusCommunicationEmergencyContact(global::System.String EntityGUID, global::System.Int64 CustomerCommunicationEmergencyContactId, global::System.String AddedBy, global::System.String ChangedBy, global::System.DateTime AddedOn, global::System.DateTime ChangedOn, global::System.String Comments, global::System.Int64 ConcurrencyId, global::System.String EmergencyContactName, global::System.String EmergencyContactRelationship, global::System.String MasterCustomerId, global::System.String PhoneNumber, global::System.String PhoneTypeCodeString, global::System.Boolean PreventRecursion, global::System.Int32 Priority, global::System.Int32 SubCustomerId)
        {
            // The factory builds the object with the parameterless constructor and then assigns
            // all sixteen arguments through the public setters, in parameter order. Each setter
            // compares its argument with the field's default, so notifications and hooks run only
            // for arguments that differ from null, zero or false as the case may be.
            CusCommunicationEmergencyContact cusCommunicationEmergencyContact = new CusCommunicationEmergencyContact();
            // On a fresh object _EntityGUID is null, so passing null here makes the setter skip
            // everything: no hook call and no change report. Passing "" does run the setter,
            // because "" != null is true.
            cusCommunicationEmergencyContact.EntityGUID = EntityGUID;
            // The key field starts at 0, so an argument of 0 leaves the setter silent. Any other
            // value, for example 42, goes through the full notify-and-assign sequence.
            cusCommunicationEmergencyContact.CustomerCommunicationEmergencyContactId = CustomerCommunicationEmergencyContactId;
            cusCommunicationEmergencyContact.AddedBy = AddedBy;
            cusCommunicationEmergencyContact.ChangedBy = ChangedBy;
            // The DateTime argument converts implicitly to DateTime?, and a converted value never
            // equals the null field. This setter therefore always reports a change during
            // construction, and the factory can't leave AddedOn null. A caller who needs null must
            // assign it afterward.
            cusCommunicationEmergencyContact.AddedOn = AddedOn;
            cusCommunicationEmergencyContact.ChangedOn = ChangedOn;
            cusCommunicationEmergencyContact.Comments = Comments;
            // The same implicit widening applies here. A ConcurrencyId argument of 0 becomes a
            // non-null 0, which differs from the null field, so this setter runs even for zero.
            cusCommunicationEmergencyContact.ConcurrencyId = ConcurrencyId;
            cusCommunicationEmergencyContact.EmergencyContactName = EmergencyContactName;
            cusCommunicationEmergencyContact.EmergencyContactRelationship = EmergencyContactRelationship;
            cusCommunicationEmergencyContact.MasterCustomerId = MasterCustomerId;
            cusCommunicationEmergencyContact.PhoneNumber = PhoneNumber;
            cusCommunicationEmergencyContact.PhoneTypeCodeString = PhoneTypeCodeString;
            // A Boolean argument becomes bool?. Even false differs from the initial null, so
            // PreventRecursion always ends up holding true or false after the factory, never null.
            cusCommunicationEmergencyContact.PreventRecursion = PreventRecursion;
            cusCommunicationEmergencyContact.Priority = Priority;
            // Like Priority on the line before, SubCustomerId is widened to int?, so an argument
            // of 0 still counts as a change from null and is stored as 0.
            cusCommunicationEmergencyContact.SubCustomerId = SubCustomerId;
            // No checks run here beyond what each setter does. The returned object holds exactly
            // the sixteen values passed, with the value-type ones stored as non-null nullables.
            return cusCommunicationEmergencyContact;
        }
        #endregion

        #region EntityGUID Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            // Returns the backing field directly. Reading causes no notification, no validation
            // and no loading.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // This guard makes assigning an equal value a no-op, with no hooks and no change
                // reports. String != compares contents, so two separate string objects with the
                // same characters count as equal and are skipped.
                if (_EntityGUID != value)
                {
                    // The partial Changing hook sees the incoming value before the field changes.
                    // If no other part of the partial class implements it, the call does nothing.
                    // An implementation that throws stops the assignment with the old value and no
                    // change reports.
                    EntityGUIDChanging(value);
                    // The string passed must be exactly the property's name. It is the only thing
                    // that ties this notification to EntityGUID for whatever change tracking the
                    // inherited ReportPropertyChanging performs.
                    ReportPropertyChanging("EntityGUID");
                    // SetValidValue with true as the second argument accepts null, so any string,
                    // null included, is stored as given. It gives back the value it checks, and
                    // that result is what lands in the field.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    // The report comes after the assignment, so anything reacting to it reads the
                    // new value through the getter.
                    ReportPropertyChanged("EntityGUID");
                    // The Changed hook runs last, after the field and the change reports are both
                    // done. An implementation here sees a fully settled state.
                    EntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Starts as null on a new instance. Only the setter above writes it, so every change
        /// passes through the hooks and reports.
        /// </summary>
        private global::System.String _EntityGUID;
        /// <summary>
        /// Any implementing declaration in another part of the partial class must match this
        /// signature exactly, including the parameter type.
        /// </summary>
        partial void EntityGUIDChanging(global::System.String value);
        partial void EntityGUIDChanged();

        #endregion

        #region CustomerCommunicationEmergencyContactId Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerCommunicationEmergencyContactId
        {
            // Returns the stored key value. Until something assigns it, the value is 0.
            get
            {
                return _CustomerCommunicationEmergencyContactId;
            }
            set
            {
                // Int64 comparison, so setting the same number twice reports nothing the second
                // time.
                if (_CustomerCommunicationEmergencyContactId != value)
                {
                    // The attribute marks this property as part of the entity key. The hook runs
                    // before any report, so an implementation can inspect the proposed key while
                    // the old one is still in place.
                    CustomerCommunicationEmergencyContactIdChanging(value);
                    ReportPropertyChanging("CustomerCommunicationEmergencyContactId");
                    // The Int64 overload of SetValidValue has no null case to check and returns
                    // the value unchanged. Any long, negative ones included, is accepted with no
                    // range check.
                    _CustomerCommunicationEmergencyContactId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCommunicationEmergencyContactId");
                    CustomerCommunicationEmergencyContactIdChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0, which is also what a factory argument of 0 leaves in place without any
        /// notification.
        /// </summary>
        private global::System.Int64 _CustomerCommunicationEmergencyContactId;
        partial void CustomerCommunicationEmergencyContactIdChanging(global::System.Int64 value);
        partial void CustomerCommunicationEmergencyContactIdChanged();

        #endregion

        #region AddedBy Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedBy
        {
            // Plain read of the stored string. Nothing here fills it in automatically.
            get
            {
                return _AddedBy;
            }
            set
            {
                // Ordinal content comparison: "admin" and "Admin" differ, so changing only the
                // letter case still runs the full sequence.
                if (_AddedBy != value)
                {
                    AddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Null is allowed, since the second argument is true.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    AddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void AddedByChanging(global::System.String value);
        partial void AddedByChanged();

        #endregion

        #region ChangedBy Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            // Reads the field as it stands. Nothing in the shown code keeps ChangedBy in step with
            // ChangedOn or AddedBy.
            get
            {
                return _ChangedBy;
            }
            set
            {
                // Same guard as in the other setters. An unchanged value produces no report.
                if (_ChangedBy != value)
                {
                    ChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Accepts null or any string. No length or format checks are applied here.
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    ChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void ChangedByChanging(global::System.String value);
        partial void ChangedByChanged();

        #endregion

        #region AddedOn Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            // Returns a DateTime? that is null until something assigns a date. The factory always
            // assigns one.
            get
            {
                return _AddedOn;
            }
            set
            {
                // This uses lifted comparison on DateTime?. With the field null and the value set
                // to a date, null != date is true and the change runs. With both null, the result
                // is false and nothing happens. Two equal dates also compare false.
                if (_AddedOn != value)
                {
                    AddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    // The nullable DateTime overload passes the value, null included, straight
                    // through to the field.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    AddedOnChanged();
                }
            }
        }
        /// <summary>
        /// Null by default. Only the setter writes it, so a null here means AddedOn was never set
        /// or was set to null.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _AddedOn;
        partial void AddedOnChanging(global::System.Nullable<global::System.DateTime> value);
        partial void AddedOnChanged();

        #endregion

        #region ChangedOn Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ChangedOn
        {
            // Same shape as AddedOn. The value is whatever was last assigned, with no time-zone or
            // kind adjustment done here.
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Nothing in the shown code sets this automatically when other properties change.
                // ChangedOn moves only when it is assigned.
                if (_ChangedOn != value)
                {
                    ChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    // Stores the DateTime? unchanged. The DateTimeKind of the value is kept as
                    // given.
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    ChangedOnChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;
        partial void ChangedOnChanging(global::System.Nullable<global::System.DateTime> value);
        partial void ChangedOnChanged();

        #endregion

        #region Comments Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            // Returns the stored text. It is independent of the Comments property on
            // CusCommunicationInput.
            get
            {
                return _Comments;
            }
            set
            {
                // A change from null to "" counts as a real change here, because the two compare
                // unequal.
                if (_Comments != value)
                {
                    CommentsChanging(value);
                    ReportPropertyChanging("Comments");
                    // Any text, or null, is stored as given.
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                    CommentsChanged();
                }
            }
        }
        private global::System.String _Comments;
        partial void CommentsChanging(global::System.String value);
        partial void CommentsChanged();

        #endregion

        #region ConcurrencyId Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            // Returns an Int64?. Nothing in this class increments it, so it changes only when
            // assigned.
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Example: with the field at 7, assigning 7 compares false and is skipped, while
                // assigning 8 or null compares true and is reported.
                if (_ConcurrencyId != value)
                {
                    ConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    // Stores the value as given, null included.
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    ConcurrencyIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ConcurrencyId;
        partial void ConcurrencyIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void ConcurrencyIdChanged();

        #endregion

        #region EmergencyContactName Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmergencyContactName
        {
            // Returns the stored name as assigned, with no trimming or normalising.
            get
            {
                return _EmergencyContactName;
            }
            set
            {
                // Ordinal comparison, so "Smith" and "Smith " differ by the trailing space and the
                // change is reported.
                if (_EmergencyContactName != value)
                {
                    EmergencyContactNameChanging(value);
                    ReportPropertyChanging("EmergencyContactName");
                    // Null is accepted, so the name can be cleared by assigning null.
                    _EmergencyContactName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactName");
                    EmergencyContactNameChanged();
                }
            }
        }
        private global::System.String _EmergencyContactName;
        partial void EmergencyContactNameChanging(global::System.String value);
        partial void EmergencyContactNameChanged();

        #endregion

        #region EmergencyContactRelationship Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmergencyContactRelationship
        {
            // Free text. No list of allowed relationship values is checked here.
            get
            {
                return _EmergencyContactRelationship;
            }
            set
            {
                // Skips the sequence when the same relationship text is assigned again.
                if (_EmergencyContactRelationship != value)
                {
                    EmergencyContactRelationshipChanging(value);
                    ReportPropertyChanging("EmergencyContactRelationship");
                    _EmergencyContactRelationship = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmergencyContactRelationship");
                    EmergencyContactRelationshipChanged();
                }
            }
        }
        private global::System.String _EmergencyContactRelationship;
        partial void EmergencyContactRelationshipChanging(global::System.String value);
        partial void EmergencyContactRelationshipChanged();

        #endregion

        #region MasterCustomerId Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            // Kept as a string, so leading zeros or letters in the stored identifier are preserved
            // exactly as assigned.
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Content comparison of strings. Reassigning an equal identifier produces no
                // report.
                if (_MasterCustomerId != value)
                {
                    MasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    MasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void MasterCustomerIdChanging(global::System.String value);
        partial void MasterCustomerIdChanged();

        #endregion

        #region PhoneNumber Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneNumber
        {
            // Stored as assigned. No parsing or digit checks are applied.
            get
            {
                return _PhoneNumber;
            }
            set
            {
                // "555 0100" and "5550100" differ here, because formatting characters take part in
                // the comparison.
                if (_PhoneNumber != value)
                {
                    PhoneNumberChanging(value);
                    ReportPropertyChanging("PhoneNumber");
                    _PhoneNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    PhoneNumberChanged();
                }
            }
        }
        private global::System.String _PhoneNumber;
        partial void PhoneNumberChanging(global::System.String value);
        partial void PhoneNumberChanged();

        #endregion

        #region PhoneTypeCodeString Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneTypeCodeString
        {
            // Holds the phone type as text. Nothing here checks it against a code list.
            get
            {
                return _PhoneTypeCodeString;
            }
            set
            {
                if (_PhoneTypeCodeString != value)
                {
                    PhoneTypeCodeStringChanging(value);
                    ReportPropertyChanging("PhoneTypeCodeString");
                    // Any string or null is stored.
                    _PhoneTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneTypeCodeString");
                    PhoneTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _PhoneTypeCodeString;
        partial void PhoneTypeCodeStringChanging(global::System.String value);
        partial void PhoneTypeCodeStringChanged();

        #endregion

        #region PreventRecursion Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PreventRecursion
        {
            // Three states are possible: null, true and false. The factory always leaves true or
            // false.
            get
            {
                return _PreventRecursion;
            }
            set
            {
                // false != null is true under lifted comparison, so moving from unset to false is
                // reported as a change.
                if (_PreventRecursion != value)
                {
                    PreventRecursionChanging(value);
                    ReportPropertyChanging("PreventRecursion");
                    // Stores the bool? as given. Nothing in this class reads it.
                    _PreventRecursion = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreventRecursion");
                    PreventRecursionChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PreventRecursion;
        partial void PreventRecursionChanging(global::System.Nullable<global::System.Boolean> value);
        partial void PreventRecursionChanged();

        #endregion

        #region Priority Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Priority
        {
            // Returns the int? priority. Any int, including zero and negatives, can be held.
            get
            {
                return _Priority;
            }
            set
            {
                // Example: with the field at 1, assigning 2 runs the sequence, while assigning 1
                // again does nothing.
                if (_Priority != value)
                {
                    PriorityChanging(value);
                    ReportPropertyChanging("Priority");
                    // No range check on the priority; the int? overload passes the value straight
                    // through.
                    _Priority = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Priority");
                    PriorityChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Priority;
        partial void PriorityChanging(global::System.Nullable<global::System.Int32> value);
        partial void PriorityChanged();

        #endregion

        #region SubCustomerId Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            // Null until assigned. The factory always sets it, to 0 or another int.
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable int comparison. Null to 0 counts as a change, and 0 to 0 does not.
                if (_SubCustomerId != value)
                {
                    SubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // Stored unchanged. Nothing here checks it against MasterCustomerId.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    SubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void SubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        /// <summary>
        /// This is the last hook of CusCommunicationEmergencyContact. It runs after SubCustomerId
        /// has been stored and reported.
        /// </summary>
        partial void SubCustomerIdChanged();

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusCommunicationInput")]
    public partial class CusCommunicationInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CusCommunicationInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CommTypeCode">Initial value of the CommTypeCode property.</param>
        /// <param name="CommLocationCode">Initial value of the CommLocationCode property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="DoNotCallDate">Initial value of the DoNotCallDate property.</param>
        /// <param name="DoNotCallFlag">Initial value of the DoNotCallFlag property.</param>
        /// <param name="PhoneAreaCode">Initial value of the PhoneAreaCode property.</param>
        /// <param name="PhoneCountryCode">Initial value of the PhoneCountryCode property.</param>
        /// <param name="PhoneExtension">Initial value of the PhoneExtension property.</param>
        /// <param name="PhoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="PrimaryFlag">Initial value of the PrimaryFlag property.</param>
        /// <param name="PublishFlag">Initial value of the PublishFlag property.</param>
        /// <param name="UseForDigitalSubscriptionFlag">Initial value of the UseForDigitalSubscriptionFlag property.</param>
        /// <param name="FormattedPhoneAddress">Initial value of the FormattedPhoneAddress property.</param>
        public static CusCommunicationInput CreateCusCommunicationInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CommTypeCode, global::System.String CommLocationCode, global::System.Boolean ActiveFlag, global::System.String Comments, global::System.String CountryCode, global::System.DateTime DoNotCallDate, global::System.Boolean DoNotCallFlag, global::System.String PhoneAreaCode, global::System.String PhoneCountryCode, global::System.String PhoneExtension, global::System.String PhoneNumber, global::System.Boolean PrimaryFlag, global::System.Boolean PublishFlag, global::System.Boolean UseForDigitalSubscriptionFlag, global::System.String FormattedPhoneAddress)
        {
            // Builds the object through the setters, assigning all seventeen arguments in
            // parameter order. The key is set first, so the later hooks already see it.
            CusCommunicationInput cusCommunicationInput = new CusCommunicationInput();
            // On a fresh instance _InternalKey is null. A null argument therefore skips the
            // setter, including its null check, and leaves the key null without an exception. A
            // non-null key goes through validation.
            cusCommunicationInput.InternalKey = InternalKey;
            cusCommunicationInput.NavigationKey = NavigationKey;
            cusCommunicationInput.CommTypeCode = CommTypeCode;
            cusCommunicationInput.CommLocationCode = CommLocationCode;
            // The non-nullable Boolean widens to bool?, so ActiveFlag and the other flags below
            // always end up true or false after the factory.
            cusCommunicationInput.ActiveFlag = ActiveFlag;
            cusCommunicationInput.Comments = Comments;
            cusCommunicationInput.CountryCode = CountryCode;
            // Widening to DateTime? means the factory always stores a date here, so DoNotCallDate
            // can't be left null through this method.
            cusCommunicationInput.DoNotCallDate = DoNotCallDate;
            cusCommunicationInput.DoNotCallFlag = DoNotCallFlag;
            cusCommunicationInput.PhoneAreaCode = PhoneAreaCode;
            cusCommunicationInput.PhoneCountryCode = PhoneCountryCode;
            cusCommunicationInput.PhoneExtension = PhoneExtension;
            cusCommunicationInput.PhoneNumber = PhoneNumber;
            cusCommunicationInput.PrimaryFlag = PrimaryFlag;
            cusCommunicationInput.PublishFlag = PublishFlag;
            cusCommunicationInput.UseForDigitalSubscriptionFlag = UseForDigitalSubscriptionFlag;
            cusCommunicationInput.FormattedPhoneAddress = FormattedPhoneAddress;
            // The returned object carries all seventeen values. The Communication link is not set
            // by the factory.
            return cusCommunicationInput;
        }
        #endregion

        #region InternalKey Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the key string, which is null on a new instance until a non-null value is
            // assigned.
            get
            {
                return _InternalKey;
            }
            set
            {
                // Ordinal string comparison. Reassigning an equal key is a no-op.
                if (_InternalKey != value)
                {
                    // Runs before any validation, so an implementation sees even a null that the
                    // next steps will reject.
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false as the second argument, SetValidValue throws when given null. So
                    // changing an existing key to null fails after ReportPropertyChanging has
                    // already run, but before the field changes, and ReportPropertyChanged and the
                    // Changed hook never run.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// May stay null on objects that were never given a non-null key, because the guard skips
        /// null-to-null assignments.
        /// </summary>
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();

        #endregion

        #region NavigationKey Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            // An ordinary stored string. Nothing in this class uses it to set up the Communication
            // relationship.
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same content-based guard as the other string properties.
                if (_NavigationKey != value)
                {
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is allowed here.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();

        #endregion

        #region CommTypeCode Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommTypeCode
        {
            // Returns the stored code as assigned.
            get
            {
                return _CommTypeCode;
            }
            set
            {
                if (_CommTypeCode != value)
                {
                    // These hooks use the names OncommTypeCodeChanging and OncommTypeCodeChanged
                    // rather than the plain <Property>Changing form, so any implementation must
                    // use these exact names or it won't be called.
                    OncommTypeCodeChanging(value);
                    ReportPropertyChanging("CommTypeCode");
                    // The setter passes true, so null is stored without an exception, even though
                    // the attribute above marks the property non-nullable.
                    _CommTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommTypeCode");
                    OncommTypeCodeChanged();
                }
            }
        }
        private global::System.String _CommTypeCode;
        partial void OncommTypeCodeChanging(global::System.String value);
        partial void OncommTypeCodeChanged();

        #endregion

        #region CommLocationCode Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommLocationCode
        {
            // Returns the stored location code.
            get
            {
                return _CommLocationCode;
            }
            set
            {
                if (_CommLocationCode != value)
                {
                    // As with CommTypeCode, the hook names begin with Oncomm, and implementations
                    // must match them exactly.
                    OncommLocationCodeChanging(value);
                    ReportPropertyChanging("CommLocationCode");
                    // Passes true here as well, so null is stored despite IsNullable=false on the
                    // attribute.
                    _CommLocationCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommLocationCode");
                    OncommLocationCodeChanged();
                }
            }
        }
        private global::System.String _CommLocationCode;
        partial void OncommLocationCodeChanging(global::System.String value);
        partial void OncommLocationCodeChanged();

        #endregion

        #region ActiveFlag Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            // A bool? flag. The factory always stores true or false, but a later null assignment
            // is allowed.
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Moving from true to null counts as a change and runs the full sequence.
                if (_ActiveFlag != value)
                {
                    ActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    // Stored as given. No other flag is adjusted when this one changes.
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    ActiveFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ActiveFlag;
        partial void ActiveFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void ActiveFlagChanged();

        #endregion

        #region Comments Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            // Separate from the emergency-contact Comments. The two classes share only the member
            // name.
            get
            {
                return _Comments;
            }
            set
            {
                // An empty string and null compare unequal, so switching between them is reported.
                if (_Comments != value)
                {
                    CommentsChanging(value);
                    ReportPropertyChanging("Comments");
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                    CommentsChanged();
                }
            }
        }
        private global::System.String _Comments;
        partial void CommentsChanging(global::System.String value);
        partial void CommentsChanged();

        #endregion

        #region CountryCode Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            // Stored text only. Nothing here derives PhoneCountryCode from it or checks it against
            // that property.
            get
            {
                return _CountryCode;
            }
            set
            {
                // Guarded like the other strings. Equal content is skipped.
                if (_CountryCode != value)
                {
                    CountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    CountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        partial void CountryCodeChanging(global::System.String value);
        partial void CountryCodeChanged();

        #endregion

        #region DoNotCallDate Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> DoNotCallDate
        {
            // Returns the stored date, or null when none has been set.
            get
            {
                return _DoNotCallDate;
            }
            set
            {
                // DoNotCallDate and DoNotCallFlag are set independently. Changing one never
                // updates the other.
                if (_DoNotCallDate != value)
                {
                    DoNotCallDateChanging(value);
                    ReportPropertyChanging("DoNotCallDate");
                    // Stores the value unchanged, null included.
                    _DoNotCallDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotCallDate");
                    DoNotCallDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _DoNotCallDate;
        partial void DoNotCallDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void DoNotCallDateChanged();

        #endregion

        #region DoNotCallFlag Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DoNotCallFlag
        {
            // Holds null, true or false.
            get
            {
                return _DoNotCallFlag;
            }
            set
            {
                // Setting the flag to true does not fill in DoNotCallDate. Callers must set both
                // when both are wanted.
                if (_DoNotCallFlag != value)
                {
                    DoNotCallFlagChanging(value);
                    ReportPropertyChanging("DoNotCallFlag");
                    // Stored as given.
                    _DoNotCallFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotCallFlag");
                    DoNotCallFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DoNotCallFlag;
        partial void DoNotCallFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void DoNotCallFlagChanged();

        #endregion

        #region PhoneAreaCode Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneAreaCode
        {
            // One piece of the phone number, kept apart from the others.
            get
            {
                return _PhoneAreaCode;
            }
            set
            {
                // Area code text is compared by content. "020" and "20" are different values here.
                if (_PhoneAreaCode != value)
                {
                    PhoneAreaCodeChanging(value);
                    ReportPropertyChanging("PhoneAreaCode");
                    // Any string or null.
                    _PhoneAreaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneAreaCode");
                    PhoneAreaCodeChanged();
                }
            }
        }
        private global::System.String _PhoneAreaCode;
        partial void PhoneAreaCodeChanging(global::System.String value);
        partial void PhoneAreaCodeChanged();

        #endregion

        #region PhoneCountryCode Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneCountryCode
        {
            // Independent of CountryCode. No code here keeps the two consistent.
            get
            {
                return _PhoneCountryCode;
            }
            set
            {
                // Equal content skips the change.
                if (_PhoneCountryCode != value)
                {
                    PhoneCountryCodeChanging(value);
                    ReportPropertyChanging("PhoneCountryCode");
                    // Stored unchanged.
                    _PhoneCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneCountryCode");
                    PhoneCountryCodeChanged();
                }
            }
        }
        private global::System.String _PhoneCountryCode;
        partial void PhoneCountryCodeChanging(global::System.String value);
        partial void PhoneCountryCodeChanged();

        #endregion

        #region PhoneExtension Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneExtension
        {
            // The extension is kept as text, so leading zeros are preserved.
            get
            {
                return _PhoneExtension;
            }
            set
            {
                // Same guard as the other strings.
                if (_PhoneExtension != value)
                {
                    PhoneExtensionChanging(value);
                    ReportPropertyChanging("PhoneExtension");
                    _PhoneExtension = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneExtension");
                    PhoneExtensionChanged();
                }
            }
        }
        private global::System.String _PhoneExtension;
        partial void PhoneExtensionChanging(global::System.String value);
        partial void PhoneExtensionChanged();

        #endregion

        #region PhoneNumber Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneNumber
        {
            // Only the local number part. Nothing in this class assembles it with the area code,
            // country code or extension.
            get
            {
                return _PhoneNumber;
            }
            set
            {
                // Reported as changed whenever the text differs, formatting included.
                if (_PhoneNumber != value)
                {
                    PhoneNumberChanging(value);
                    ReportPropertyChanging("PhoneNumber");
                    _PhoneNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    PhoneNumberChanged();
                }
            }
        }
        private global::System.String _PhoneNumber;
        partial void PhoneNumberChanging(global::System.String value);
        partial void PhoneNumberChanged();

        #endregion

        #region PrimaryFlag Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PrimaryFlag
        {
            // A bool? with three states. Nothing in this class stops several records from all
            // being primary.
            get
            {
                return _PrimaryFlag;
            }
            set
            {
                // Example: with the field null, assigning false runs the sequence, and assigning
                // false again does nothing.
                if (_PrimaryFlag != value)
                {
                    PrimaryFlagChanging(value);
                    ReportPropertyChanging("PrimaryFlag");
                    // Stored as given.
                    _PrimaryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryFlag");
                    PrimaryFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PrimaryFlag;
        partial void PrimaryFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void PrimaryFlagChanged();

        #endregion

        #region PublishFlag Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PublishFlag
        {
            // Independent flag, null until assigned.
            get
            {
                return _PublishFlag;
            }
            set
            {
                // Lifted bool? comparison, as with the other flags.
                if (_PublishFlag != value)
                {
                    PublishFlagChanging(value);
                    ReportPropertyChanging("PublishFlag");
                    _PublishFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PublishFlag");
                    PublishFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PublishFlag;
        partial void PublishFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void PublishFlagChanged();

        #endregion

        #region UseForDigitalSubscriptionFlag Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> UseForDigitalSubscriptionFlag
        {
            // Independent flag. Nothing here reads it.
            get
            {
                return _UseForDigitalSubscriptionFlag;
            }
            set
            {
                // null to true, or true to false, is reported. Equal values are skipped.
                if (_UseForDigitalSubscriptionFlag != value)
                {
                    UseForDigitalSubscriptionFlagChanging(value);
                    ReportPropertyChanging("UseForDigitalSubscriptionFlag");
                    _UseForDigitalSubscriptionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseForDigitalSubscriptionFlag");
                    UseForDigitalSubscriptionFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _UseForDigitalSubscriptionFlag;
        partial void UseForDigitalSubscriptionFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void UseForDigitalSubscriptionFlagChanged();

        #endregion

        #region FormattedPhoneAddress Property
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FormattedPhoneAddress
        {
            // Stored separately from the phone parts. Changing PhoneNumber or PhoneAreaCode does
            // not update this value.
            get
            {
                return _FormattedPhoneAddress;
            }
            set
            {
                // Only a content change of the formatted text triggers the sequence.
                if (_FormattedPhoneAddress != value)
                {
                    FormattedPhoneAddressChanging(value);
                    ReportPropertyChanging("FormattedPhoneAddress");
                    // Null is allowed.
                    _FormattedPhoneAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedPhoneAddress");
                    FormattedPhoneAddressChanged();
                }
            }
        }
        /// <summary>
        /// Default null. The factory overwrites it only when its argument is non-null.
        /// </summary>
        private global::System.String _FormattedPhoneAddress;
        partial void FormattedPhoneAddressChanging(global::System.String value);
        partial void FormattedPhoneAddressChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput")]
        public SaveCustomerInput Communication
        {
            // Asks the relationship manager for the reference on each read, identified by the
            // fully qualified relationship name and the SaveCustomerInput role. No field caches it
            // in this class.
            get
            {
                // Value is null when no related SaveCustomerInput is attached or loaded, so
                // callers must allow for null.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput").Value;
            }
            // Assigning Value sets or clears the link through the relationship manager. This
            // setter bypasses the scalar-property notify sequence.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<SaveCustomerInput> CommunicationReference
        {
            // Exposes the EntityReference itself, for example so callers can check or load the
            // relationship explicitly. Browsable(false) hides it from designers, and DataMember
            // includes it in data-contract serialization.
            get
            {
                // Uses the same relationship and role names as Communication, so both properties
                // work on one reference.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place. A
                // non-null one is handed to the relationship manager through
                // InitializeRelatedReference under the same relationship and role names.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<SaveCustomerInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SaveCustomerInputCommunicationToCusCommunicationInput", "SaveCustomerInput", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}

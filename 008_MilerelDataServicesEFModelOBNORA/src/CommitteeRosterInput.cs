/*
 * Holds a committee roster search input as an Entity Framework entity: name, contact and location
 * filters, committee identifiers, membership flags and paging values. CreateCommitteeRosterInput
 * builds an instance by sending every argument through the public property setters, so
 * construction gets the same checks and notifications as any later edit. Each setter first
 * compares the new value with its backing field. Only when they differ does it call
 * ReportPropertyChanging, store the value through StructuralObject.SetValidValue, and then call
 * ReportPropertyChanged. InternalKey is the single entity key and the only property marked
 * non-nullable; all others accept null. Warning 1591, about missing XML comments on public
 * members, stays off until the matching restore at the end.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CommitteeRosterInput")]
    public class CommitteeRosterInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CommitteeRosterInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="lastName">Initial value of the LastName property.</param>
        /// <param name="firstName">Initial value of the FirstName property.</param>
        /// <param name="email">Initial value of the Email property.</param>
        /// <param name="countryCode">Initial value of the CountryCode property.</param>
        /// <param name="city">Initial value of the City property.</param>
        /// <param name="stateCode">Initial value of the StateCode property.</param>
        /// <param name="position">Initial value of the Position property.</param>
        /// <param name="votingStatus">Initial value of the VotingStatus property.</param>
        /// <param name="representType">Initial value of the RepresentType property.</param>
        /// <param name="represent">Initial value of the Represent property.</param>
        /// <param name="committeeMasterCustomerId">Initial value of the CommitteeMasterCustomerId property.</param>
        /// <param name="committeeSubCustomerId">Initial value of the CommitteeSubCustomerId property.</param>
        /// <param name="isCurrentMember">Initial value of the IsCurrentMember property.</param>
        /// <param name="isFutureMember">Initial value of the IsFutureMember property.</param>
        /// <param name="pageSize">Initial value of the PageSize property.</param>
        /// <param name="pageNumber">Initial value of the PageNumber property.</param>
        /// <param name="participationStatus">Initial value of the ParticipationStatus property.</param>
        public static CommitteeRosterInput CreateCommitteeRosterInput(global::System.String internalKey, global::System.String navigationKey, global::System.String lastName, global::System.String firstName, global::System.String email, global::System.String countryCode, global::System.String city, global::System.String stateCode, global::System.String position, global::System.String votingStatus, global::System.String representType, global::System.String represent, global::System.String committeeMasterCustomerId, global::System.Int32 committeeSubCustomerId, global::System.Boolean isCurrentMember, global::System.Boolean isFutureMember, global::System.Int32 pageSize, global::System.Int32 pageNumber, global::System.String participationStatus)
        {
            // A new instance starts with every backing field at its default, which is null for the
            // strings and the nullable numbers and flags. The setters called below compare each
            // argument against that null.
            CommitteeRosterInput committeeRosterInput = new CommitteeRosterInput();
            // InternalKey is assigned through its setter. A non-null key differs from the null
            // field and is stored after the non-null check. A null key equals the null field, so
            // the setter body is skipped and no check runs.
            committeeRosterInput.InternalKey = internalKey;
            // The nullable string properties that follow accept null. A null argument equals the
            // null field, so that property is left unset and no notification is raised.
            committeeRosterInput.NavigationKey = navigationKey;
            committeeRosterInput.LastName = lastName;
            committeeRosterInput.FirstName = firstName;
            committeeRosterInput.Email = email;
            committeeRosterInput.CountryCode = countryCode;
            committeeRosterInput.City = city;
            committeeRosterInput.StateCode = stateCode;
            committeeRosterInput.Position = position;
            committeeRosterInput.VotingStatus = votingStatus;
            committeeRosterInput.RepresentType = representType;
            committeeRosterInput.Represent = represent;
            committeeRosterInput.CommitteeMasterCustomerId = committeeMasterCustomerId;
            // The factory takes a plain int while the property is Nullable<int>, so an instance
            // built here never holds null for CommitteeSubCustomerId. For example, an argument of
            // 0 becomes 0, and because null != 0 the setter raises both notifications.
            committeeRosterInput.CommitteeSubCustomerId = committeeSubCustomerId;
            // The two flags work the same way. Passing false stores false rather than null,
            // because the Boolean argument converts to a non-null Nullable<bool>.
            committeeRosterInput.IsCurrentMember = isCurrentMember;
            committeeRosterInput.IsFutureMember = isFutureMember;
            // PageSize and PageNumber are also always non-null after the factory. Neither this
            // method nor the setters check ranges, so zero or negative values are stored as given.
            committeeRosterInput.PageSize = pageSize;
            committeeRosterInput.PageNumber = pageNumber;
            // Many neighbouring parameters share type String, so swapping two arguments in a call
            // still compiles and simply stores each value in the other property.
            committeeRosterInput.ParticipationStatus = participationStatus;
            // The object is only created and filled here; this method never attaches it to any
            // context.
            return committeeRosterInput;
        }
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // The getter returns the backing field as stored, with no conversion or loading
                // step.
                return _InternalKey;
            }
            set
            {
                // String != compares contents, not references. Assigning an equal string from
                // another instance counts as no change and raises no notification.
                if (_InternalKey != value)
                {
                    // The changing notice runs before the field is overwritten, so the old value
                    // is still in place while it runs. The literal passed is the property's own
                    // name, so renaming the property means renaming this literal and the one below
                    // it too.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable. SetValidValue throws a
                    // ConstraintException for a null string; any other string comes back unchanged
                    // and is stored.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The changed notice comes only after the new value is in the field, so
                    // anything reacting to it reads the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The backing field for the entity key. The shown code writes it only through the setter
        /// above, so it stays null until a differing value is first assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // This passes true, unlike the key, so null is accepted. Changing
                    // NavigationKey from a value back to null raises both notifications and clears
                    // the field.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// The backing field for NavigationKey. It may hold null.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    // SetValidValue does only the null check on strings, with no trimming or case
                    // folding. So "Smith" and "smith" are different values, and switching between
                    // them raises notifications.
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        /// <summary>
        /// The backing field for LastName. It is null until a value is assigned.
        /// </summary>
        private global::System.String _LastName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    // FirstName behaves like LastName. The two are stored and notified separately,
                    // so setting one never touches the other.
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    // No format check is made on Email; any string, or null, is stored as given.
                    _Email = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        /// <summary>
        /// The backing field for Email.
        /// </summary>
        private global::System.String _Email;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
                    // This class treats CountryCode as free text; no length or list check limits
                    // it.
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }
        private global::System.String _CountryCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    ReportPropertyChanging("City");
                    // City is stored as given, independently of the country and state codes around
                    // it.
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StateCode
        {
            get
            {
                return _StateCode;
            }
            set
            {
                if (_StateCode != value)
                {
                    ReportPropertyChanging("StateCode");
                    // StateCode is kept apart from CountryCode, and nothing in this class checks
                    // that the two belong together.
                    _StateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StateCode");
                }
            }
        }
        private global::System.String _StateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Position
        {
            get
            {
                return _Position;
            }
            set
            {
                if (_Position != value)
                {
                    ReportPropertyChanging("Position");
                    // Position is a plain string, so any text is accepted and compared by content
                    // on each assignment.
                    _Position = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Position");
                }
            }
        }
        private global::System.String _Position;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String VotingStatus
        {
            get
            {
                return _VotingStatus;
            }
            set
            {
                if (_VotingStatus != value)
                {
                    ReportPropertyChanging("VotingStatus");
                    // VotingStatus is a string rather than a fixed set of values, so no value is
                    // rejected except through the shared null handling, which allows null here.
                    _VotingStatus = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatus");
                }
            }
        }
        private global::System.String _VotingStatus;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RepresentType
        {
            get
            {
                return _RepresentType;
            }
            set
            {
                if (_RepresentType != value)
                {
                    ReportPropertyChanging("RepresentType");
                    // RepresentType and Represent below are set independently. Nothing here
                    // requires one to be filled when the other is.
                    _RepresentType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentType");
                }
            }
        }
        private global::System.String _RepresentType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Represent
        {
            get
            {
                return _Represent;
            }
            set
            {
                if (_Represent != value)
                {
                    ReportPropertyChanging("Represent");
                    // Represent follows the same nullable string rule as the other filters.
                    _Represent = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Represent");
                }
            }
        }
        private global::System.String _Represent;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommitteeMasterCustomerId
        {
            get
            {
                return _CommitteeMasterCustomerId;
            }
            set
            {
                // CommitteeMasterCustomerId is a string while CommitteeSubCustomerId below is a
                // nullable int, so the two committee identifiers are held in different types.
                if (_CommitteeMasterCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeMasterCustomerId");
                    _CommitteeMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomerId");
                }
            }
        }
        private global::System.String _CommitteeMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> CommitteeSubCustomerId
        {
            get
            {
                return _CommitteeSubCustomerId;
            }
            set
            {
                // The lifted != on Nullable<int> treats two nulls as equal and a null against any
                // number as different. With the field null and value 7 the result is true and
                // notifications fire. With both at 7 the result is false and nothing happens.
                if (_CommitteeSubCustomerId != value)
                {
                    ReportPropertyChanging("CommitteeSubCustomerId");
                    // The Nullable<int> overload of SetValidValue takes no nullability flag and
                    // returns the value it is given, so null is stored without complaint.
                    _CommitteeSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomerId");
                }
            }
        }
        /// <summary>
        /// The backing field for CommitteeSubCustomerId. It can be null when set directly through
        /// the property, though never after the factory.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _CommitteeSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsCurrentMember
        {
            get
            {
                return _IsCurrentMember;
            }
            set
            {
                // Null and false are different values here. Moving from null to false raises
                // notifications, so an unset flag stays distinct from a false one.
                if (_IsCurrentMember != value)
                {
                    ReportPropertyChanging("IsCurrentMember");
                    // The Nullable<bool> overload of SetValidValue passes the value through,
                    // including null.
                    _IsCurrentMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsCurrentMember");
                }
            }
        }
        /// <summary>
        /// The backing field for IsCurrentMember. It holds one of three states: null, true or
        /// false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IsCurrentMember;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsFutureMember
        {
            get
            {
                return _IsFutureMember;
            }
            set
            {
                // IsFutureMember uses the same three-state comparison as IsCurrentMember. The two
                // flags are independent, so both can be true at once.
                if (_IsFutureMember != value)
                {
                    ReportPropertyChanging("IsFutureMember");
                    _IsFutureMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsFutureMember");
                }
            }
        }
        /// <summary>
        /// The backing field for IsFutureMember.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IsFutureMember;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                // PageSize accepts null and any integer. Going from null to 0 counts as a change
                // and raises notifications.
                if (_PageSize != value)
                {
                    ReportPropertyChanging("PageSize");
                    // No bounds are applied on the way in; the number is stored exactly as
                    // assigned.
                    _PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }
        /// <summary>
        /// The backing field for PageSize.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                // PageNumber is compared and stored the same way as PageSize. Nothing here links
                // the two or checks that one is set when the other is.
                if (_PageNumber != value)
                {
                    ReportPropertyChanging("PageNumber");
                    _PageNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                }
            }
        }
        /// <summary>
        /// The backing field for PageNumber.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _PageNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ParticipationStatus
        {
            get
            {
                return _ParticipationStatus;
            }
            set
            {
                // ParticipationStatus is the last property and follows the nullable string
                // pattern: a content comparison, notices around the write, and null accepted.
                if (_ParticipationStatus != value)
                {
                    ReportPropertyChanging("ParticipationStatus");
                    _ParticipationStatus = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParticipationStatus");
                }
            }
        }
        /// <summary>
        /// The backing field for ParticipationStatus. It is null until a differing value is
        /// assigned.
        /// </summary>
        private global::System.String _ParticipationStatus;

        #endregion

    
    }
    
    #endregion
    

}

#pragma warning restore 1591

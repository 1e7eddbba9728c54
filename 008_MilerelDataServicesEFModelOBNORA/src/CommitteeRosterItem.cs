/*
 * Holds one committee roster row as an Entity Framework entity with change tracking. Each scalar
 * property keeps its value in a private field. Its setter acts only when the new value differs
 * from the stored one, and then runs, in order: a partial Changing hook, the inherited change
 * report, the validated field write, a second change report and a partial Changed hook. The static
 * factory fills a new instance by calling those same setters, so the key's null check and the
 * change reports run there too. The Items and ItemsReference pair reach the owning CommitteeRoster
 * through the relationship manager, using relationship and role names that must match the entity
 * model.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Xml.Serialization;
using System.ComponentModel;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CommitteeRosterItem")]
    public partial class CommitteeRosterItem : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CommitteeRosterItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="LastFirstName">Initial value of the LastFirstName property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="PositionDescription">Initial value of the PositionDescription property.</param>
        /// <param name="PositionCode">Initial value of the PositionCode property.</param>
        /// <param name="SubPositionCode">Initial value of the SubPositionCode property.</param>
        /// <param name="SubPositionDescription">Initial value of the SubPositionDescription property.</param>
        /// <param name="VotingStatusCode">Initial value of the VotingStatusCode property.</param>
        /// <param name="VotingStatusDescription">Initial value of the VotingStatusDescription property.</param>
        /// <param name="StatusCode">Initial value of the StatusCode property.</param>
        /// <param name="StatusDescription">Initial value of the StatusDescription property.</param>
        /// <param name="Membership">Initial value of the Membership property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="CommMemberMasterCustomerId">Initial value of the CommMemberMasterCustomerId property.</param>
        /// <param name="CommMemberSubCustomerId">Initial value of the CommMemberSubCustomerId property.</param>
        /// <param name="RepresentsLabel">Initial value of the RepresentsLabel property.</param>
        /// <param name="ComCommitteeMemberId">Initial value of the ComCommitteeMemberId property.</param>
        /// <param name="CommMasterCustomerId">Initial value of the CommMasterCustomerId property.</param>
        /// <param name="CommSubCustomerId">Initial value of the CommSubCustomerId property.</param>
        /// <param name="PrimaryEmail">Initial value of the PrimaryEmail property.</param>
        /// <param name="PrimaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="FormattedAddress">Initial value of the FormattedAddress property.</param>
        public static CommitteeRosterItem CreateCommitteeRosterItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String LastFirstName, global::System.String FirstName, global::System.String LastName, global::System.String PositionDescription, global::System.String PositionCode, global::System.String SubPositionCode, global::System.String SubPositionDescription, global::System.String VotingStatusCode, global::System.String VotingStatusDescription, global::System.String StatusCode, global::System.String StatusDescription, global::System.String Membership, global::System.String City, global::System.String State, global::System.String CommMemberMasterCustomerId, global::System.Int32 CommMemberSubCustomerId, global::System.String RepresentsLabel, global::System.Int64 ComCommitteeMemberId, global::System.String CommMasterCustomerId, global::System.Int32 CommSubCustomerId, global::System.String PrimaryEmail, global::System.String PrimaryPhone, global::System.DateTime BeginDate, global::System.DateTime EndDate, global::System.String FormattedAddress)
        {
            // The parameterless constructor leaves every field at its default: null for strings
            // and for the nullable numbers and dates. Each assignment below then goes through its
            // public setter, not the field. Because every old value is null, any non-null argument
            // counts as a change and raises the change reports.
            CommitteeRosterItem committeeRosterItem = new CommitteeRosterItem();
            // InternalKey is assigned first, and its setter passes false to SetValidValue, so a
            // null InternalKey throws here and no object is returned. An empty string is not null,
            // so it passes this check.
            committeeRosterItem.InternalKey = InternalKey;
            committeeRosterItem.NavigationKey = NavigationKey;
            committeeRosterItem.LastFirstName = LastFirstName;
            committeeRosterItem.FirstName = FirstName;
            committeeRosterItem.LastName = LastName;
            committeeRosterItem.PositionDescription = PositionDescription;
            committeeRosterItem.PositionCode = PositionCode;
            committeeRosterItem.SubPositionCode = SubPositionCode;
            committeeRosterItem.SubPositionDescription = SubPositionDescription;
            committeeRosterItem.VotingStatusCode = VotingStatusCode;
            committeeRosterItem.VotingStatusDescription = VotingStatusDescription;
            committeeRosterItem.StatusCode = StatusCode;
            committeeRosterItem.StatusDescription = StatusDescription;
            committeeRosterItem.Membership = Membership;
            committeeRosterItem.City = City;
            committeeRosterItem.State = State;
            // The member's identifier is split across a string master id and an int sub id. The
            // two are assigned separately, so each reports its own change.
            committeeRosterItem.CommMemberMasterCustomerId = CommMemberMasterCustomerId;
            // The int argument converts implicitly to Nullable<int>, so the factory always leaves
            // CommMemberSubCustomerId holding a number. A caller who needs null must assign it
            // after creation. The same holds for ComCommitteeMemberId, CommSubCustomerId,
            // BeginDate and EndDate below.
            committeeRosterItem.CommMemberSubCustomerId = CommMemberSubCustomerId;
            committeeRosterItem.RepresentsLabel = RepresentsLabel;
            // ComCommitteeMemberId is taken as a long and stored as Nullable<long>, unlike the two
            // customer sub ids, which are int.
            committeeRosterItem.ComCommitteeMemberId = ComCommitteeMemberId;
            committeeRosterItem.CommMasterCustomerId = CommMasterCustomerId;
            committeeRosterItem.CommSubCustomerId = CommSubCustomerId;
            committeeRosterItem.PrimaryEmail = PrimaryEmail;
            committeeRosterItem.PrimaryPhone = PrimaryPhone;
            // Both dates come in as plain DateTime values, so neither can be null at this point.
            // Nothing here relates BeginDate to EndDate.
            committeeRosterItem.BeginDate = BeginDate;
            committeeRosterItem.EndDate = EndDate;
            committeeRosterItem.FormattedAddress = FormattedAddress;
            // The new object has not been added to any object context. It also has no related
            // CommitteeRoster until Items or ItemsReference is set.
            return committeeRosterItem;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// EntityKeyProperty=true marks InternalKey as the entity's key in the model.
        /// IsNullable=false agrees with the false passed to SetValidValue in the setter below.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares the characters, not the references. Assigning "A1" when the
                // field already holds "A1" does nothing at all, with no hooks and no change
                // reports. Assigning "a1" passes the test, because the comparison is
                // case-sensitive.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything else. If an implementation throws,
                    // the field and the change tracking are left exactly as they were. The hook
                    // receives the incoming value while _InternalKey still holds the old one.
                    OnInternalKeyChanging(value);
                    // ReportPropertyChanging has to come before the field write so the original
                    // value can be recorded before it is overwritten. Moving it after the write
                    // would leave the tracker seeing only the new value.
                    ReportPropertyChanging("InternalKey");
                    // The false argument is the nullability flag. With false, SetValidValue throws
                    // a ConstraintException for null instead of returning it. The field then keeps
                    // its old value, even though the changing report has already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // ReportPropertyChanged follows the write, so the property is reported as
                    // modified only once the new value is in place.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last and therefore sees the stored value. It is
                    // skipped if the write or either report throws.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Only the setter writes this field in the code shown. Writing it directly from another
        /// part of the partial class would bypass the null check, the hooks and the change reports.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These are partial method declarations. If no other part of the class supplies a body,
        /// the compiler removes the declarations and every call to them, so the hook calls in the
        /// setter cost nothing. This pair of hooks is repeated for every scalar property below.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// NavigationKey is nullable in the model, and the true passed to SetValidValue in its
        /// setter agrees, so null is stored without an exception.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // If both the field and the value are null, the test is false and nothing happens.
                // Replacing "X" with null passes the test and reports a change.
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
        /// LastFirstName is stored on its own, separate from FirstName and LastName. None of the
        /// three setters updates the others, so changing one leaves the combined value as it was.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LastFirstName
        {
            get
            {
                return _LastFirstName;
            }
            set
            {
                if (_LastFirstName != value)
                {
                    OnLastFirstNameChanging(value);
                    ReportPropertyChanging("LastFirstName");
                    _LastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastFirstName");
                    OnLastFirstNameChanged();
                }
            }
        }
        private global::System.String _LastFirstName;
        partial void OnLastFirstNameChanging(global::System.String value);
        partial void OnLastFirstNameChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                // An empty string and null are different here: replacing null with "" counts as a
                // change and marks FirstName modified.
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        partial void OnFirstNameChanging(global::System.String value);
        partial void OnFirstNameChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        partial void OnLastNameChanging(global::System.String value);
        partial void OnLastNameChanged();
        
        /// <summary>
        /// Each description is held in a separate column from its code; this applies to position,
        /// sub-position, voting status and status. Setting a code does not look up or change the
        /// matching description, so keeping each pair consistent is up to the caller.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PositionDescription
        {
            get
            {
                return _PositionDescription;
            }
            set
            {
                if (_PositionDescription != value)
                {
                    OnPositionDescriptionChanging(value);
                    ReportPropertyChanging("PositionDescription");
                    _PositionDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionDescription");
                    OnPositionDescriptionChanged();
                }
            }
        }
        private global::System.String _PositionDescription;
        partial void OnPositionDescriptionChanging(global::System.String value);
        partial void OnPositionDescriptionChanged();
        
        /// <summary>
        /// PositionCode is an ordinary nullable string, with no list of allowed codes checked in
        /// the setter.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PositionCode
        {
            get
            {
                return _PositionCode;
            }
            set
            {
                if (_PositionCode != value)
                {
                    OnPositionCodeChanging(value);
                    ReportPropertyChanging("PositionCode");
                    _PositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCode");
                    OnPositionCodeChanged();
                }
            }
        }
        private global::System.String _PositionCode;
        partial void OnPositionCodeChanging(global::System.String value);
        partial void OnPositionCodeChanged();
        
        /// <summary>
        /// The sub-position pair follows the same pattern. Its code and description can each be
        /// null on their own.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SubPositionCode
        {
            get
            {
                return _SubPositionCode;
            }
            set
            {
                if (_SubPositionCode != value)
                {
                    OnSubPositionCodeChanging(value);
                    ReportPropertyChanging("SubPositionCode");
                    _SubPositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubPositionCode");
                    OnSubPositionCodeChanged();
                }
            }
        }
        private global::System.String _SubPositionCode;
        partial void OnSubPositionCodeChanging(global::System.String value);
        partial void OnSubPositionCodeChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SubPositionDescription
        {
            get
            {
                return _SubPositionDescription;
            }
            set
            {
                if (_SubPositionDescription != value)
                {
                    OnSubPositionDescriptionChanging(value);
                    ReportPropertyChanging("SubPositionDescription");
                    _SubPositionDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubPositionDescription");
                    OnSubPositionDescriptionChanged();
                }
            }
        }
        private global::System.String _SubPositionDescription;
        partial void OnSubPositionDescriptionChanging(global::System.String value);
        partial void OnSubPositionDescriptionChanged();
        
        /// <summary>
        /// VotingStatusCode and VotingStatusDescription are set independently, like the other code
        /// and description pairs.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String VotingStatusCode
        {
            get
            {
                return _VotingStatusCode;
            }
            set
            {
                if (_VotingStatusCode != value)
                {
                    OnVotingStatusCodeChanging(value);
                    ReportPropertyChanging("VotingStatusCode");
                    _VotingStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatusCode");
                    OnVotingStatusCodeChanged();
                }
            }
        }
        private global::System.String _VotingStatusCode;
        partial void OnVotingStatusCodeChanging(global::System.String value);
        partial void OnVotingStatusCodeChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String VotingStatusDescription
        {
            get
            {
                return _VotingStatusDescription;
            }
            set
            {
                if (_VotingStatusDescription != value)
                {
                    OnVotingStatusDescriptionChanging(value);
                    ReportPropertyChanging("VotingStatusDescription");
                    _VotingStatusDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatusDescription");
                    OnVotingStatusDescriptionChanged();
                }
            }
        }
        private global::System.String _VotingStatusDescription;
        partial void OnVotingStatusDescriptionChanging(global::System.String value);
        partial void OnVotingStatusDescriptionChanged();
        
        /// <summary>
        /// StatusCode is separate from VotingStatusCode. Each has its own field, hooks and change
        /// reports.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String StatusCode
        {
            get
            {
                return _StatusCode;
            }
            set
            {
                if (_StatusCode != value)
                {
                    OnStatusCodeChanging(value);
                    ReportPropertyChanging("StatusCode");
                    _StatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StatusCode");
                    OnStatusCodeChanged();
                }
            }
        }
        private global::System.String _StatusCode;
        partial void OnStatusCodeChanging(global::System.String value);
        partial void OnStatusCodeChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// Membership is stored as free text; the setter applies only the nullability rule.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// City and State are kept apart from FormattedAddress. Changing either one does not
        /// rebuild the formatted text, and setting FormattedAddress does not split it back into
        /// parts.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OnCityChanged();
                }
            }
        }
        private global::System.String _City;
        partial void OnCityChanging(global::System.String value);
        partial void OnCityChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                    OnStateChanged();
                }
            }
        }
        private global::System.String _State;
        partial void OnStateChanging(global::System.String value);
        partial void OnStateChanged();
        
        /// <summary>
        /// CommMemberMasterCustomerId pairs with CommMemberSubCustomerId. Updating both takes two
        /// assignments, so any Changed hook that runs between them sees one old part and one new
        /// part.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CommMemberMasterCustomerId
        {
            get
            {
                return _CommMemberMasterCustomerId;
            }
            set
            {
                if (_CommMemberMasterCustomerId != value)
                {
                    OnCommMemberMasterCustomerIdChanging(value);
                    ReportPropertyChanging("CommMemberMasterCustomerId");
                    _CommMemberMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommMemberMasterCustomerId");
                    OnCommMemberMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _CommMemberMasterCustomerId;
        partial void OnCommMemberMasterCustomerIdChanging(global::System.String value);
        partial void OnCommMemberMasterCustomerIdChanged();
        
        /// <summary>
        /// CommMemberSubCustomerId is Nullable&lt;int&gt;. This nullable type is what lets the
        /// model column hold no value, unlike the plain int taken by the factory.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> CommMemberSubCustomerId
        {
            get
            {
                return _CommMemberSubCustomerId;
            }
            set
            {
                // The != here is the lifted operator on Nullable<int>. Null against null compares
                // equal and is skipped. Null against 0 compares unequal and is reported. 5 against
                // 5 is skipped.
                if (_CommMemberSubCustomerId != value)
                {
                    OnCommMemberSubCustomerIdChanging(value);
                    ReportPropertyChanging("CommMemberSubCustomerId");
                    // This overload of SetValidValue takes no nullability flag. It accepts null,
                    // matching IsNullable=true on the property.
                    _CommMemberSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommMemberSubCustomerId");
                    OnCommMemberSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _CommMemberSubCustomerId;
        partial void OnCommMemberSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnCommMemberSubCustomerIdChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RepresentsLabel
        {
            get
            {
                return _RepresentsLabel;
            }
            set
            {
                if (_RepresentsLabel != value)
                {
                    OnRepresentsLabelChanging(value);
                    ReportPropertyChanging("RepresentsLabel");
                    _RepresentsLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentsLabel");
                    OnRepresentsLabelChanged();
                }
            }
        }
        private global::System.String _RepresentsLabel;
        partial void OnRepresentsLabelChanging(global::System.String value);
        partial void OnRepresentsLabelChanged();
        
        /// <summary>
        /// ComCommitteeMemberId is a Nullable&lt;long&gt;. It is not part of the entity key, which
        /// is InternalKey alone.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ComCommitteeMemberId
        {
            get
            {
                return _ComCommitteeMemberId;
            }
            set
            {
                if (_ComCommitteeMemberId != value)
                {
                    OnComCommitteeMemberIdChanging(value);
                    ReportPropertyChanging("ComCommitteeMemberId");
                    _ComCommitteeMemberId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ComCommitteeMemberId");
                    OnComCommitteeMemberIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ComCommitteeMemberId;
        partial void OnComCommitteeMemberIdChanging(Nullable<global::System.Int64> value);
        partial void OnComCommitteeMemberIdChanged();
        
        /// <summary>
        /// CommMasterCustomerId and CommSubCustomerId form a second master and sub id pair,
        /// parallel to the member pair above, with the same string and int split.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CommMasterCustomerId
        {
            get
            {
                return _CommMasterCustomerId;
            }
            set
            {
                if (_CommMasterCustomerId != value)
                {
                    OnCommMasterCustomerIdChanging(value);
                    ReportPropertyChanging("CommMasterCustomerId");
                    _CommMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommMasterCustomerId");
                    OnCommMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _CommMasterCustomerId;
        partial void OnCommMasterCustomerIdChanging(global::System.String value);
        partial void OnCommMasterCustomerIdChanged();
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> CommSubCustomerId
        {
            get
            {
                return _CommSubCustomerId;
            }
            set
            {
                // Assigning the value the property already holds, including null over null, skips
                // the hooks and leaves the property unmodified.
                if (_CommSubCustomerId != value)
                {
                    OnCommSubCustomerIdChanging(value);
                    ReportPropertyChanging("CommSubCustomerId");
                    _CommSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommSubCustomerId");
                    OnCommSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _CommSubCustomerId;
        partial void OnCommSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnCommSubCustomerIdChanged();
        
        /// <summary>
        /// The setter stores the email exactly as given. It checks nothing about its format.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PrimaryEmail
        {
            get
            {
                return _PrimaryEmail;
            }
            set
            {
                if (_PrimaryEmail != value)
                {
                    OnPrimaryEmailChanging(value);
                    ReportPropertyChanging("PrimaryEmail");
                    _PrimaryEmail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryEmail");
                    OnPrimaryEmailChanged();
                }
            }
        }
        private global::System.String _PrimaryEmail;
        partial void OnPrimaryEmailChanging(global::System.String value);
        partial void OnPrimaryEmailChanged();
        
        /// <summary>
        /// PrimaryPhone is likewise stored as given.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PrimaryPhone
        {
            get
            {
                return _PrimaryPhone;
            }
            set
            {
                if (_PrimaryPhone != value)
                {
                    OnPrimaryPhoneChanging(value);
                    ReportPropertyChanging("PrimaryPhone");
                    _PrimaryPhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                    OnPrimaryPhoneChanged();
                }
            }
        }
        private global::System.String _PrimaryPhone;
        partial void OnPrimaryPhoneChanging(global::System.String value);
        partial void OnPrimaryPhoneChanged();
        
        /// <summary>
        /// BeginDate is a Nullable&lt;DateTime&gt;, so a roster item can carry no start date even
        /// though the factory always supplies one.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. For example, assigning the
                // same instant as stored but marked Utc instead of Local counts as no change, so
                // the stored Kind stays as it was.
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    // Nullable DateTime values go through the flag-less SetValidValue overload, so
                    // null is accepted.
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        partial void OnBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBeginDateChanged();
        
        /// <summary>
        /// EndDate follows the same pattern as BeginDate. Neither date's setter looks at the other.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
        
        /// <summary>
        /// FormattedAddress is independent text, not composed from City and State by this class.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String FormattedAddress
        {
            get
            {
                return _FormattedAddress;
            }
            set
            {
                if (_FormattedAddress != value)
                {
                    OnFormattedAddressChanging(value);
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedAddress");
                    OnFormattedAddressChanged();
                }
            }
        }
        private global::System.String _FormattedAddress;
        partial void OnFormattedAddressChanging(global::System.String value);
        partial void OnFormattedAddressChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// XmlIgnore and SoapIgnore keep the related roster out of XML and SOAP serialization.
        /// DataMember still includes it for the DataContract serializer. Together with
        /// IsReference=true on the class, that serializer writes the link between item and roster
        /// as object references instead of nested copies.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster")]
        public CommitteeRoster Items
        {
            get
            {
                // The getter returns the Value of the reference for role "CommitteeRoster" in the
                // named relationship. It gives null when no roster is currently related to this
                // item. A typo in either string fails only at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster").Value;
            }
            // Setting Value replaces any existing link to a roster; assigning null removes the
            // link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides the reference object from property grids. DataMember lets it
        /// travel with the entity in data-contract serialization.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<CommitteeRoster> ItemsReference
        {
            get
            {
                // This returns the EntityReference object itself rather than the roster. Its
                // members, such as Load, IsLoaded and EntityKey, work without reading Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster");
            }
            set
            {
                // A null value is ignored, so the existing reference stays in place. A non-null
                // one is handed to InitializeRelatedReference, which hooks that existing reference
                // object, such as one produced by a deserializer, into this entity's relationship
                // manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster", value);
                }
            }
        }

        #endregion
    }
}

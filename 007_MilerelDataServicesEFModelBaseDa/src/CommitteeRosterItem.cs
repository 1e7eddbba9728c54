/*
 * Defines an Entity Framework entity for one roster line: name parts, position, sub-position,
 * voting status and status codes with their descriptions, membership, location, two pairs of
 * customer identifiers, contact details, a date range, and a link to a parent CommitteeRoster.
 * Callers either use the static factory, which assigns every scalar in one call, or set properties
 * one at a time. Every scalar setter runs the same sequence: compare with the stored field, report
 * the change as starting, store the checked value, then report it as finished. That sequence lets
 * the tracking ObjectContext see each real edit. The parent link has no field of its own and is
 * read and written through the relationship manager, so its state lives with the entity's
 * relationships, not in this class.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects.DataClasses;
using System.Data.Metadata.Edm;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Serializable allows binary serialization. DataContract with IsReference set makes the
    /// data-contract serializer write a shared object once and refer back to it, so the item and
    /// its parent roster can point at each other without looping. The EdmEntityType attribute ties
    /// the class to the CommitteeRosterItem entity type in the named model namespace, so the class
    /// and that string must stay in step with the model.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CommitteeRosterItem")]
    public class CommitteeRosterItem : BusinessEntity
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
            // Builds the object with the parameterless constructor and then goes through the
            // public setters, so each assignment gets the same null check and change reporting as
            // a later edit would. InternalKey is assigned first, so a null key fails before any
            // other value is set.
            CommitteeRosterItem committeeRosterItem = new CommitteeRosterItem();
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
            committeeRosterItem.CommMemberMasterCustomerId = CommMemberMasterCustomerId;
            // The parameter is a plain Int32 while the property is nullable, so an item made here
            // always has a number in this slot; to leave it empty, assign null to the property
            // after creation.
            committeeRosterItem.CommMemberSubCustomerId = CommMemberSubCustomerId;
            committeeRosterItem.RepresentsLabel = RepresentsLabel;
            // Same as above for this Int64 identifier: the factory cannot store null here.
            committeeRosterItem.ComCommitteeMemberId = ComCommitteeMemberId;
            committeeRosterItem.CommMasterCustomerId = CommMasterCustomerId;
            // Again a plain Int32 parameter feeding a nullable property, so this sub identifier is
            // never null straight after creation.
            committeeRosterItem.CommSubCustomerId = CommSubCustomerId;
            committeeRosterItem.PrimaryEmail = PrimaryEmail;
            committeeRosterItem.PrimaryPhone = PrimaryPhone;
            // BeginDate and EndDate are passed as plain DateTime values, so a created item always
            // has both dates; nothing here checks that BeginDate comes before EndDate.
            committeeRosterItem.BeginDate = BeginDate;
            committeeRosterItem.EndDate = EndDate;
            committeeRosterItem.FormattedAddress = FormattedAddress;
            // The new object is returned without being added to any context; attaching or adding
            // it is left to the caller.
            return committeeRosterItem;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// The only key property and the only non-nullable one, so the model identifies each item
        /// by this string alone; two items with the same InternalKey cannot both be tracked by one
        /// context.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Strings compare by value here, so assigning an equal string raises no
                // notifications and leaves the entity unmodified.
                if (_InternalKey != value)
                {
                    // Must come before the field changes, because the change tracker uses this
                    // call to capture the current value as the original; on a tracked entity,
                    // reporting a change to a key property raises an exception, so the key can't
                    // be edited once attached.
                    ReportPropertyChanging("InternalKey");
                    // The false argument rejects null: SetValidValue throws a ConstraintException
                    // instead of storing it, and the field keeps its old value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported after the store so the tracker and any listeners read the new
                    // value; on a tracked entity this marks the property modified for the next
                    // save.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Read directly by the getter; writing it from anywhere but the setter would skip change
        /// reporting.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Nullable in the model, so the setter passes true and null is stored as given; the other
        /// string properties below follow the same rule.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // A null replacing a null counts as equal and is skipped, while null replacing
                // text, or text replacing null, counts as a change.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Stored exactly as given; nothing here builds it from FirstName and LastName, so the
        /// three can disagree unless the caller keeps them in line.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("LastFirstName");
                    _LastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastFirstName");
                }
            }
        }
        private global::System.String _LastFirstName;
    
        /// <summary>
        /// Independent of LastFirstName; setting it does not update the combined name.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("PositionDescription");
                    _PositionDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionDescription");
                }
            }
        }
        private global::System.String _PositionDescription;
    
        /// <summary>
        /// The code and its description are separate fields; no lookup ties PositionCode to
        /// PositionDescription, so changing one leaves the other as it was.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("PositionCode");
                    _PositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCode");
                }
            }
        }
        private global::System.String _PositionCode;
    
        /// <summary>
        /// Same pairing as the position fields: SubPositionCode and SubPositionDescription are set
        /// and tracked separately.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("SubPositionCode");
                    _SubPositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubPositionCode");
                }
            }
        }
        private global::System.String _SubPositionCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("SubPositionDescription");
                    _SubPositionDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubPositionDescription");
                }
            }
        }
        private global::System.String _SubPositionDescription;
    
        /// <summary>
        /// VotingStatusCode and VotingStatusDescription form another code and description pair with
        /// no link between them in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("VotingStatusCode");
                    _VotingStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatusCode");
                }
            }
        }
        private global::System.String _VotingStatusCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("VotingStatusDescription");
                    _VotingStatusDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatusDescription");
                }
            }
        }
        private global::System.String _VotingStatusDescription;
    
        /// <summary>
        /// StatusCode is kept apart from VotingStatusCode; each has its own field and its own
        /// change notifications.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("StatusCode");
                    _StatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StatusCode");
                }
            }
        }
        private global::System.String _StatusCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("StatusDescription");
                    _StatusDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StatusDescription");
                }
            }
        }
        private global::System.String _StatusDescription;
    
        /// <summary>
        /// A free-form string; the setter checks nothing beyond allowing null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Membership");
                    _Membership = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                }
            }
        }
        private global::System.String _Membership;
    
        /// <summary>
        /// City, State and FormattedAddress are stored separately; none is built from the others,
        /// so a new City does not change FormattedAddress.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;
    
        /// <summary>
        /// A string identifier that pairs with the nullable integer CommMemberSubCustomerId below;
        /// the class never checks one against the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("CommMemberMasterCustomerId");
                    _CommMemberMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommMemberMasterCustomerId");
                }
            }
        }
        private global::System.String _CommMemberMasterCustomerId;
    
        /// <summary>
        /// Nullable in both the model and the CLR type, so this property, unlike the factory
        /// parameter, accepts null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> CommMemberSubCustomerId
        {
            get
            {
                return _CommMemberSubCustomerId;
            }
            set
            {
                // Lifted comparison: null against null is equal and skipped, while null against a
                // number, or two different numbers, counts as a change.
                if (_CommMemberSubCustomerId != value)
                {
                    ReportPropertyChanging("CommMemberSubCustomerId");
                    // The nullable overload of SetValidValue takes no null flag; it accepts null
                    // and returns the value as given.
                    _CommMemberSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommMemberSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _CommMemberSubCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("RepresentsLabel");
                    _RepresentsLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentsLabel");
                }
            }
        }
        private global::System.String _RepresentsLabel;
    
        /// <summary>
        /// A 64-bit nullable identifier with the same comparison and storage rules as the 32-bit
        /// ones.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> ComCommitteeMemberId
        {
            get
            {
                return _ComCommitteeMemberId;
            }
            set
            {
                if (_ComCommitteeMemberId != value)
                {
                    ReportPropertyChanging("ComCommitteeMemberId");
                    _ComCommitteeMemberId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ComCommitteeMemberId");
                }
            }
        }
        private Nullable<global::System.Int64> _ComCommitteeMemberId;
    
        /// <summary>
        /// Separate from CommMemberMasterCustomerId; the class stores both pairs of master and sub
        /// identifiers side by side and doesn't relate them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("CommMasterCustomerId");
                    _CommMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommMasterCustomerId");
                }
            }
        }
        private global::System.String _CommMasterCustomerId;
    
        /// <summary>
        /// The sub identifier for CommMasterCustomerId; a null here is stored even when the master
        /// identifier holds a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> CommSubCustomerId
        {
            get
            {
                return _CommSubCustomerId;
            }
            set
            {
                if (_CommSubCustomerId != value)
                {
                    ReportPropertyChanging("CommSubCustomerId");
                    _CommSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _CommSubCustomerId;
    
        /// <summary>
        /// Only the null rule applies, so any text, including an empty string, is stored without
        /// format checks.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("PrimaryEmail");
                    _PrimaryEmail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryEmail");
                }
            }
        }
        private global::System.String _PrimaryEmail;
    
        /// <summary>
        /// Like PrimaryEmail, stored as given with no format checks.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("PrimaryPhone");
                    _PrimaryPhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                }
            }
        }
        private global::System.String _PrimaryPhone;
    
        /// <summary>
        /// Nullable in the model, so this property holds null for an item without a start date even
        /// though the factory never passes one.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value with the same instant but a
                // different DateTimeKind counts as equal, is skipped, and the new Kind is not
                // stored.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
    
        /// <summary>
        /// No rule ties EndDate to BeginDate here; an EndDate earlier than BeginDate is stored as
        /// given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Same tick-only comparison as BeginDate, with null against a date counting as a
                // change.
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
    
        /// <summary>
        /// Held as one string apart from City and State; nothing here composes it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedAddress");
                }
            }
        }
        private global::System.String _FormattedAddress;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// XmlIgnore and SoapIgnore keep the parent out of XML and SOAP serialization, while
        /// DataMember keeps it in data-contract output, where IsReference on the class handles the
        /// item-to-roster cycle.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster")]
        public CommitteeRoster Items
        {
            get
            {
                // Looks up the CommitteeRoster end of the association and returns the entity that
                // reference currently holds, which is null when no parent is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster").Value;
            }
            // Assigning sets the relationship through the relationship manager, not a field; on a
            // tracked entity the context records the change, and assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster").Value = value;
            }
        }
        /// <summary>
        /// Exposes the same relationship end as an EntityReference, so callers can load it, check
        /// whether it is loaded, or use its EntityKey; Browsable false hides it from designer
        /// property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CommitteeRoster> ItemsReference
        {
            get
            {
                // Returns the reference object itself, so setting its Value changes what Items
                // returns.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster");
            }
            set
            {
                // Null assignments are ignored: a null, for example from a deserializer with no
                // value for this member, leaves the current reference in place, and only a
                // non-null reference is installed as this entity's end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CommitteeRoster>("Milerel.DataServices.EF.Model.Base.DataModel.CommitteeRosterItemsToCommitteeRosterItem", "CommitteeRoster", value);
                }
            }
        }

        #endregion
    }
}

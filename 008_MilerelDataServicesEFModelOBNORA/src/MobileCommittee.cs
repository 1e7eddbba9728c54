/*
 * Models one committee record as a change-tracked entity, with a key, committee identifiers and
 * name, a position, start and end dates, a voting status, and two links to a participation output
 * object. Each scalar setter compares the new value with its backing field and, only when they
 * differ, raises the inherited changing and changed notifications around the store. The stored
 * value passes through StructuralObject.SetValidValue, which rejects null only where the property
 * is not nullable. The navigation properties read and write through the relationship manager, so
 * one committee can hang off an output either as a current entry or as a past entry.
 * CreateMobileCommittee fills an instance by running the nine scalar setters in turn.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using System.ComponentModel;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileCommittee")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileCommittee : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileCommittee object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CommitteeMcid">Initial value of the CommitteeMcid property.</param>
        /// <param name="CommitteeName">Initial value of the CommitteeName property.</param>
        /// <param name="CommitteeScid">Initial value of the CommitteeScid property.</param>
        /// <param name="Position">Initial value of the Position property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="VotingStatus">Initial value of the VotingStatus property.</param>
        public static MobileCommittee CreateMobileCommittee(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CommitteeMcid, global::System.String CommitteeName, global::System.Int32 CommitteeScid, global::System.String Position, global::System.DateTime StartDate, global::System.DateTime EndDate, global::System.String VotingStatus)
        {
            // The new instance has every field at its default, so each setter call below raises
            // notifications only when its argument differs from that default.
            MobileCommittee mobileCommittee = new MobileCommittee();
            // A null InternalKey here raises no exception: the setter sees null equal to the
            // starting null and never reaches SetValidValue, so the key stays null.
            mobileCommittee.InternalKey = InternalKey;
            mobileCommittee.NavigationKey = NavigationKey;
            mobileCommittee.CommitteeMcid = CommitteeMcid;
            mobileCommittee.CommitteeName = CommitteeName;
            // The parameters are non-nullable but the properties are nullable, so after the
            // factory these three always hold a value; passing 0 stores 0, not null.
            mobileCommittee.CommitteeScid = CommitteeScid;
            mobileCommittee.Position = Position;
            // A default DateTime argument is stored as DateTime.MinValue rather than as an empty
            // date.
            mobileCommittee.StartDate = StartDate;
            mobileCommittee.EndDate = EndDate;
            mobileCommittee.VotingStatus = VotingStatus;
            return mobileCommittee;
        }

        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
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
                // String inequality compares content, so assigning "A1" over "A1" raises no events
                // and keeps the existing string instance.
                if (_InternalKey != value)
                {
                    // Changing fires while the field still holds the old value and Changed fires
                    // after the new one is stored, so the two must stay on either side of the
                    // write.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable: setting null over a non-null
                    // key makes SetValidValue throw, so the field keeps its old value and Changed
                    // is not raised, though Changing already was.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key, null until first assigned.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows NavigationKey to be cleared to null; the value is
                    // returned as given.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CommitteeMcid
        {
            get
            {
                return _CommitteeMcid;
            }
            set
            {
                if (_CommitteeMcid != value)
                {
                    ReportPropertyChanging("CommitteeMcid");
                    // The name passed to the notifications must match the property name exactly,
                    // or listeners keyed on that name see the wrong member.
                    _CommitteeMcid = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMcid");
                }
            }
        }
        private global::System.String _CommitteeMcid;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CommitteeName
        {
            get
            {
                return _CommitteeName;
            }
            set
            {
                if (_CommitteeName != value)
                {
                    ReportPropertyChanging("CommitteeName");
                    _CommitteeName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeName");
                }
            }
        }
        private global::System.String _CommitteeName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> CommitteeScid
        {
            get
            {
                return _CommitteeScid;
            }
            set
            {
                // Nullable comparison treats null against 5 as different and null against null as
                // equal, so clearing an already empty value raises nothing.
                if (_CommitteeScid != value)
                {
                    ReportPropertyChanging("CommitteeScid");
                    // The nullable overload performs no null check and stores the value as it is.
                    _CommitteeScid = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeScid");
                }
            }
        }
        private Nullable<global::System.Int32> _CommitteeScid;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _Position = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Position");
                }
            }
        }
        private global::System.String _Position;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so a UTC value replacing a
                // local value with the same ticks counts as unchanged and raises no events.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("EndDate");
                    // Nothing ties EndDate to StartDate here; an end earlier than the start is
                    // stored as given.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Any text, including an empty string, is accepted; only null is let through
                    // specially, because the flag is true.
                    _VotingStatus = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatus");
                }
            }
        }
        private global::System.String _VotingStatus;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput")]
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        public MobileGetParticipationInfoOutput CommitteeList
        {
            get
            {
                // The relationship name and target role strings must match those in the navigation
                // attribute above, since the relationship manager looks the reference up by them;
                // Value is null when no output is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value;
            }
            // Assigning an output links this committee to it as a current entry, and assigning
            // null removes that link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileGetParticipationInfoOutput> CommitteeListReference
        {
            get
            {
                // Returns the reference object itself rather than its Value, so callers can work
                // with the related end and its key without reading the related entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput");
            }
            set
            {
                // A null reference is ignored and the current one stays, so only a real reference
                // object is handed to the relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput")]
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        public MobileGetParticipationInfoOutput PastCommitteeList
        {
            get
            {
                // Uses the same target type as CommitteeList but its own relationship name, so the
                // past link is tracked separately from the current one.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileGetParticipationInfoOutput> PastCommitteeListReference
        {
            get
            {
                // Shares its strings with PastCommitteeList, so both members see the same
                // underlying reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput");
            }
            set
            {
                // As with CommitteeListReference, a null value leaves the existing past reference
                // unchanged.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput", value);
                }
            }
        }

        #endregion
    }
}

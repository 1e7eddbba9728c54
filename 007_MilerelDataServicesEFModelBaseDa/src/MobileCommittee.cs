/*
 * Defines an Entity Framework entity for one committee row: its key, a navigation key, committee
 * identifiers and name, the position held, start and end dates and a voting status. Every scalar
 * property keeps its value in a private backing field, and its setter runs the same sequence: skip
 * if unchanged, report the coming change, store through StructuralObject.SetValidValue, then
 * report the finished change, so the framework's change tracking sees each edit. Two references
 * tie the row to a MobileGetParticipationInfoOutput, one through the current committee list and
 * one through the past committee list. Both are resolved through the relationship manager rather
 * than kept in fields. CreateMobileCommittee builds a filled instance through the same setters.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileCommittee")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileCommittee : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The string != is an ordinal value comparison, so assigning an equal key raises
                // no notifications and leaves the tracked state alone; only a real change goes on
                // to the three steps below.
                if (_InternalKey != value)
                {
                    // ReportPropertyChanging must run before the field is written so the framework
                    // can capture the old value. Because this is the entity key, the framework
                    // rejects the change at this call for a tracked entity that is not in the
                    // Added state.
                    ReportPropertyChanging("InternalKey");
                    // The false flag marks the key as non-nullable, so SetValidValue throws on a
                    // null string and a null key never reaches the field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only after the field holds the new value, so a handler that reads
                    // InternalKey sees the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Starts null on a new instance and stays null until the setter or the factory assigns a
        /// key.
        /// </summary>
        private string _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same compare-then-notify steps as InternalKey, but this column is nullable: the
                // true flag lets null through, so clearing the value is an ordinary tracked
                // change.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string CommitteeMcid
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
                    // Kept as given: nothing here trims the text or checks its format.
                    _CommitteeMcid = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMcid");
                }
            }
        }
        private string _CommitteeMcid;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string CommitteeName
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
        private string _CommitteeName;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> CommitteeScid
        {
            get
            {
                return _CommitteeScid;
            }
            set
            {
                // Lifted != on Nullable<int> treats null and null as equal but null and 0 as
                // different. Setting 0 on a fresh instance, whose field is null, therefore counts
                // as a change and fires both notifications.
                if (_CommitteeScid != value)
                {
                    ReportPropertyChanging("CommitteeScid");
                    // This value-type overload has no nullability flag; a null is storable because
                    // the declared type is Nullable<int>.
                    _CommitteeScid = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeScid");
                }
            }
        }
        private Nullable<int> _CommitteeScid;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Position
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
        private string _Position;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime equality compares ticks only, so the same instant assigned with a
                // different Kind is treated as unchanged and fires no notifications.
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
        [DataMemberAttribute()]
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
                    // Nothing ties EndDate to StartDate: an end earlier than the start, or an end
                    // with no start, is stored as given.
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
        [DataMemberAttribute()]
        public string VotingStatus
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
                    // Free text. Any string, including empty or null, is accepted.
                    _VotingStatus = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatus");
                }
            }
        }
        private string _VotingStatus;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput")]
        public MobileGetParticipationInfoOutput CommitteeList
        {
            get
            {
                // The reference is found by full relationship name and target role name. Value is
                // the related MobileGetParticipationInfoOutput, or null when no object is attached
                // to this reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value;
            }
            // Assigning Value sets this end of the current-list relationship; assigning null
            // detaches the current parent from this committee.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetParticipationInfoOutput> CommitteeListReference
        {
            get
            {
                // Returns the EntityReference itself rather than its target, which gives callers
                // Load, IsLoaded and EntityKey for this relationship without touching the related
                // object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput");
            }
            set
            {
                // A null assignment is skipped and the existing reference stays. A non-null
                // reference, such as one rebuilt by data-contract deserialization, is attached
                // through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput")]
        public MobileGetParticipationInfoOutput PastCommitteeList
        {
            get
            {
                // Uses a different relationship name from CommitteeList, so the past-list parent
                // is tracked separately. A committee can point to one output here and to another,
                // or none, through CommitteeList.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetParticipationInfoOutput> PastCommitteeListReference
        {
            get
            {
                // These relationship and role strings must match the model exactly; an unknown
                // name makes the lookup throw instead of returning a reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput");
            }
            set
            {
                // As with CommitteeListReference, null is ignored and only a non-null reference is
                // initialized.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileGetParticipationInfoOutput", value);
                }
            }
        }

        #endregion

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
            // The constructor sets nothing, so every field starts null. Each assignment below
            // therefore differs and fires both notifications, except a null string for a nullable
            // column, which equals the null field and is skipped.
            MobileCommittee mobileCommittee = new MobileCommittee();
            // A null InternalKey throws here through SetValidValue, so the factory never returns a
            // keyless committee.
            mobileCommittee.InternalKey = InternalKey;
            mobileCommittee.NavigationKey = NavigationKey;
            mobileCommittee.CommitteeMcid = CommitteeMcid;
            mobileCommittee.CommitteeName = CommitteeName;
            // The parameter is a plain int, so a factory-built instance always has a
            // CommitteeScid. For example, passing 12 stores 12 with HasValue true; to leave it
            // null, construct with new and skip this property.
            mobileCommittee.CommitteeScid = CommitteeScid;
            mobileCommittee.Position = Position;
            // StartDate and EndDate are plain DateTime parameters as well, so an unset date passed
            // in arrives as default(DateTime), not null.
            mobileCommittee.StartDate = StartDate;
            mobileCommittee.EndDate = EndDate;
            mobileCommittee.VotingStatus = VotingStatus;
            // No reference is set here; the returned entity has no parent output until
            // CommitteeList or PastCommitteeList is assigned.
            return mobileCommittee;
        }

        #endregion

    }
    
    #endregion
    
}

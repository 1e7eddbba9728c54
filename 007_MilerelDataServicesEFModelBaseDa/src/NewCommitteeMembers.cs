// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="NewCommitteeMembers")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class NewCommitteeMembers : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new NewCommitteeMembers object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="PositionCode">Initial value of the PositionCode property.</param>
        /// <param name="SubPositionCode">Initial value of the SubPositionCode property.</param>
        /// <param name="ParticipationStatusCode">Initial value of the ParticipationStatusCode property.</param>
        /// <param name="VotingStatusCode">Initial value of the VotingStatusCode property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="RepresentsMasterCustomerId">Initial value of the RepresentsMasterCustomerId property.</param>
        /// <param name="RepresentsSubCustomerId">Initial value of the RepresentsSubCustomerId property.</param>
        public static NewCommitteeMembers CreateNewCommitteeMembers(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId, string PositionCode, string SubPositionCode, string ParticipationStatusCode, string VotingStatusCode, global::System.DateTime BeginDate, global::System.DateTime EndDate, string RepresentsMasterCustomerId, int RepresentsSubCustomerId)
        {
            // Each value goes through its public setter rather than the backing field, so every
            // assignment runs the same equality check, hooks and change reporting as a later edit
            // would. A new object starts with all fields at their defaults, so an argument equal
            // to that default skips the setter body and raises nothing.
            NewCommitteeMembers newCommitteeMembers = new NewCommitteeMembers();
            // On a fresh object _InternalKey is null, so passing null here fails the inequality
            // test in the setter and never reaches SetValidValue. That null key is not rejected at
            // this point.
            newCommitteeMembers.InternalKey = InternalKey;
            newCommitteeMembers.NavigationKey = NavigationKey;
            newCommitteeMembers.MasterCustomerId = MasterCustomerId;
            // SubCustomerId starts at 0. For example, passing 0 leaves the setter's condition
            // false and no change notification is sent, while passing 5 reports one change.
            newCommitteeMembers.SubCustomerId = SubCustomerId;
            newCommitteeMembers.PositionCode = PositionCode;
            newCommitteeMembers.SubPositionCode = SubPositionCode;
            newCommitteeMembers.ParticipationStatusCode = ParticipationStatusCode;
            newCommitteeMembers.VotingStatusCode = VotingStatusCode;
            // BeginDate starts at DateTime.MinValue, so passing MinValue is treated as no change.
            newCommitteeMembers.BeginDate = BeginDate;
            // The DateTime argument converts implicitly to the Nullable EndDate property, so the
            // factory always leaves EndDate holding a value. Clearing it needs a later assignment
            // of null.
            newCommitteeMembers.EndDate = EndDate;
            newCommitteeMembers.RepresentsMasterCustomerId = RepresentsMasterCustomerId;
            // The int argument becomes a Nullable<int> with a value. A freshly created object
            // therefore never has a null RepresentsSubCustomerId.
            newCommitteeMembers.RepresentsSubCustomerId = RepresentsSubCustomerId;
            return newCommitteeMembers;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            // The getter only reads the backing field. It neither loads from the store nor
            // validates anything.
            get
            {
                return _InternalKey;
            }
            set
            {
                // The setter does nothing when the new key equals the stored one. Without this
                // guard, assigning the same value would still report a change to the tracker.
                if (_InternalKey != value)
                {
                    // The partial hook runs first, so an implementation that throws leaves both
                    // the field and the tracker unchanged. If no implementation exists, the
                    // language drops the call.
                    OninternalKeyChanging(value);
                    // The tracker must hear of the change before the field is written so it can
                    // keep the original value. For an attached entity whose state is not Added, a
                    // change to a key property is refused here.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null for this key property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The tracker is told the write is complete before the partial hook runs. Code
                    // in OninternalKeyChanged therefore sees the new value already recorded.
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This holds the entity key, as EntityKeyProperty=true marks it. Only the setter above
        /// writes it.
        /// </summary>
        private string _InternalKey;
        partial void OninternalKeyChanging(string value);
        partial void OninternalKeyChanged();
    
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
                // String inequality is ordinal and case-sensitive. Replacing "k1" with "K1" is
                // reported, while assigning an equal string is not.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets this column be cleared to null without an exception.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string MasterCustomerId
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
        private string _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public int SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Int comparison is by value, so only a different number passes this test.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The int overload of SetValidValue takes no nullability flag, because an int
                    // cannot be null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Default 0 until set.
        /// </summary>
        private int _SubCustomerId;
        partial void OnSubCustomerIdChanging(int value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PositionCode
        {
            get
            {
                return _PositionCode;
            }
            set
            {
                // Like the other string columns, a change from null to "" counts as a change and
                // is reported.
                if (_PositionCode != value)
                {
                    OnPositionCodeChanging(value);
                    ReportPropertyChanging("PositionCode");
                    // Null is accepted here, matching IsNullable=true on the attribute above.
                    _PositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCode");
                    OnPositionCodeChanged();
                }
            }
        }
        private string _PositionCode;
        partial void OnPositionCodeChanging(string value);
        partial void OnPositionCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SubPositionCode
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
                    // Null is accepted, so clearing the sub-position stores null.
                    _SubPositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubPositionCode");
                    OnSubPositionCodeChanged();
                }
            }
        }
        private string _SubPositionCode;
        partial void OnSubPositionCodeChanging(string value);
        partial void OnSubPositionCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string ParticipationStatusCode
        {
            get
            {
                return _ParticipationStatusCode;
            }
            set
            {
                if (_ParticipationStatusCode != value)
                {
                    OnParticipationStatusCodeChanging(value);
                    ReportPropertyChanging("ParticipationStatusCode");
                    _ParticipationStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParticipationStatusCode");
                    OnParticipationStatusCodeChanged();
                }
            }
        }
        private string _ParticipationStatusCode;
        partial void OnParticipationStatusCodeChanging(string value);
        partial void OnParticipationStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string VotingStatusCode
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
        private string _VotingStatusCode;
        partial void OnVotingStatusCodeChanging(string value);
        partial void OnVotingStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.DateTime BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // DateTime equality compares ticks only. Two values with equal ticks but a
                // different Kind compare equal, so no change is reported and the old Kind stays.
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        /// <summary>
        /// Holds DateTime.MinValue until the factory or a caller assigns a date.
        /// </summary>
        private global::System.DateTime _BeginDate;
        partial void OnBeginDateChanging(global::System.DateTime value);
        partial void OnBeginDateChanged();
    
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
                // Comparing Nullable values treats null and null as equal and null and any date as
                // different. Setting an end date on a row that had none, or clearing it, is always
                // reported.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    // The Nullable overload of SetValidValue accepts null. This is how the column
                    // is cleared after the factory has filled it.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        /// <summary>
        /// Null by default when the object is built with the constructor instead of the factory.
        /// </summary>
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RepresentsMasterCustomerId
        {
            get
            {
                return _RepresentsMasterCustomerId;
            }
            set
            {
                // For example, a change from "A1" to "a1" passes this test and is reported as a
                // modification.
                if (_RepresentsMasterCustomerId != value)
                {
                    OnRepresentsMasterCustomerIdChanging(value);
                    ReportPropertyChanging("RepresentsMasterCustomerId");
                    // True permits null, so the represented customer can be removed by assigning
                    // null.
                    _RepresentsMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentsMasterCustomerId");
                    OnRepresentsMasterCustomerIdChanged();
                }
            }
        }
        private string _RepresentsMasterCustomerId;
        partial void OnRepresentsMasterCustomerIdChanging(string value);
        partial void OnRepresentsMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> RepresentsSubCustomerId
        {
            get
            {
                return _RepresentsSubCustomerId;
            }
            set
            {
                // Null and 0 are different states here. Moving from null to 0 reports a change,
                // but assigning null twice reports nothing the second time.
                if (_RepresentsSubCustomerId != value)
                {
                    OnRepresentsSubCustomerIdChanging(value);
                    ReportPropertyChanging("RepresentsSubCustomerId");
                    // This overload of SetValidValue accepts null, in line with IsNullable=true on
                    // the attribute.
                    _RepresentsSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RepresentsSubCustomerId");
                    OnRepresentsSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Starts as null, unlike the int argument the factory passes for it.
        /// </summary>
        private Nullable<int> _RepresentsSubCustomerId;
        partial void OnRepresentsSubCustomerIdChanging(Nullable<int> value);
        partial void OnRepresentsSubCustomerIdChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [DataMemberAttribute()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput")]
        public AddCommitteeMembersInput CommitteeMembers
        {
            get
            {
                // This returns the related AddCommitteeMembersInput only if the relationship
                // manager already holds it. The result is null when nothing is attached or the
                // reference was never loaded, because reading it does not load anything.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput").Value;
            }
            // Assigning an input links this member to it, and assigning null removes the link. The
            // change is tracked through the relationship manager, not through a scalar field with
            // the equality guard used above.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AddCommitteeMembersInput> CommitteeMembersReference
        {
            get
            {
                // The EntityReference itself is exposed so callers can load or inspect the
                // relationship explicitly. The relationship and role strings must match the model
                // and the getter above exactly, or the lookup fails.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput");
            }
            set
            {
                // A null value is skipped, so an empty serialized member cannot clear an existing
                // reference. Only a non-null reference initializes the relationship for this
                // entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput", value);
                }
            }
        }

        #endregion
    
    }
}

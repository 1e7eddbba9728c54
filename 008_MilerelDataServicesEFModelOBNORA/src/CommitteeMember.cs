/*
 * Defines an Entity Framework entity that holds one committee member row as a set of scalar
 * properties, all exposed for data-contract and binary serialization. The static factory builds an
 * instance and sends every argument through the public setters, so construction takes the same
 * path as later edits. Each setter compares the incoming value with its private backing field.
 * Only on a real change does it wrap the assignment in ReportPropertyChanging and
 * ReportPropertyChanged, which lets change tracking record the edit. CommitteeMemberId is the only
 * entity key and the only non-nullable property; every other column accepts null.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
[assembly: EdmSchemaAttribute()]
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CommitteeMember")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CommitteeMember : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CommitteeMember object.
        /// </summary>
        /// <param name="CommitteeMemberId">Initial value of the CommitteeMemberId property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="CommitteeMasterCustomer">Initial value of the CommitteeMasterCustomer property.</param>
        /// <param name="CommitteeMemberLabelName">Initial value of the CommitteeMemberLabelName property.</param>
        /// <param name="CommitteeMemberLastFirstName">Initial value of the CommitteeMemberLastFirstName property.</param>
        /// <param name="CommitteeSubCustomer">Initial value of the CommitteeSubCustomer property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="MemberAddressId">Initial value of the MemberAddressId property.</param>
        /// <param name="MemberAddressTypeCodeString">Initial value of the MemberAddressTypeCodeString property.</param>
        /// <param name="MemberMasterCustomer">Initial value of the MemberMasterCustomer property.</param>
        /// <param name="MemberSubCustomer">Initial value of the MemberSubCustomer property.</param>
        /// <param name="ParticipationStatusCodeString">Initial value of the ParticipationStatusCodeString property.</param>
        /// <param name="PositionCodeDescriptionDisplay">Initial value of the PositionCodeDescriptionDisplay property.</param>
        /// <param name="PositionCodeString">Initial value of the PositionCodeString property.</param>
        /// <param name="PositionSubcodeString">Initial value of the PositionSubcodeString property.</param>
        /// <param name="RepresentingMasterCustomer">Initial value of the RepresentingMasterCustomer property.</param>
        /// <param name="RepresentingSubCustomer">Initial value of the RepresentingSubCustomer property.</param>
        /// <param name="SelectMember">Initial value of the SelectMember property.</param>
        /// <param name="VotingStatusCodeString">Initial value of the VotingStatusCodeString property.</param>
        /// <param name="RepresentingLastFirstName">Initial value of the RepresentingLastFirstName property.</param>
        /// <param name="CommitteeLastFirstName">Initial value of the CommitteeLastFirstName property.</param>
        /// <param name="CommitteeLabelName">Initial value of the CommitteeLabelName property.</param>
        /// <param name="RepresentingLabelName">Initial value of the RepresentingLabelName property.</param>
        public static CommitteeMember CreateCommitteeMember(global::System.Int64 CommitteeMemberId, global::System.DateTime BeginDate, global::System.String Comments, global::System.String CommitteeMasterCustomer, global::System.String CommitteeMemberLabelName, global::System.String CommitteeMemberLastFirstName, global::System.Int32 CommitteeSubCustomer, global::System.DateTime EndDate, global::System.Int64 MemberAddressId, global::System.String MemberAddressTypeCodeString, global::System.String MemberMasterCustomer, global::System.Int32 MemberSubCustomer, global::System.String ParticipationStatusCodeString, global::System.String PositionCodeDescriptionDisplay, global::System.String PositionCodeString, global::System.String PositionSubcodeString, global::System.String RepresentingMasterCustomer, global::System.Int32 RepresentingSubCustomer, global::System.Boolean SelectMember, global::System.String VotingStatusCodeString, global::System.String RepresentingLastFirstName, global::System.String CommitteeLastFirstName, global::System.String CommitteeLabelName, global::System.String RepresentingLabelName)
        {
            // The parameterless constructor leaves every backing field at its default: 0 for the
            // key and null for each nullable or string field. That starting state decides which of
            // the assignments below raise change notifications.
            CommitteeMember committeeMember = new CommitteeMember();
            // Assigning 0 matches the default field value, so the setter's equality check skips
            // both notifications. Any other id, say 42, passes the check and is reported.
            committeeMember.CommitteeMemberId = CommitteeMemberId;
            // The parameter is a plain DateTime, so it is implicitly wrapped into a Nullable that
            // has a value. An entity built by this factory therefore always has a non-null
            // BeginDate, even when DateTime.MinValue is passed.
            committeeMember.BeginDate = BeginDate;
            // String arguments may be null. A null matches the null default field, so no
            // notification fires, while any non-null text, even an empty string, is stored and
            // reported.
            committeeMember.Comments = Comments;
            committeeMember.CommitteeMasterCustomer = CommitteeMasterCustomer;
            committeeMember.CommitteeMemberLabelName = CommitteeMemberLabelName;
            committeeMember.CommitteeMemberLastFirstName = CommitteeMemberLastFirstName;
            // Like the other Int32, Int64 and Boolean parameters, this converts to a Nullable
            // holding a value. The factory therefore cannot leave CommitteeSubCustomer,
            // MemberAddressId, MemberSubCustomer, RepresentingSubCustomer or SelectMember null;
            // callers that need null must set the property afterwards.
            committeeMember.CommitteeSubCustomer = CommitteeSubCustomer;
            // EndDate is assigned on its own, and no order between it and BeginDate is checked
            // here, so an EndDate earlier than BeginDate is stored as given.
            committeeMember.EndDate = EndDate;
            committeeMember.MemberAddressId = MemberAddressId;
            committeeMember.MemberAddressTypeCodeString = MemberAddressTypeCodeString;
            committeeMember.MemberMasterCustomer = MemberMasterCustomer;
            committeeMember.MemberSubCustomer = MemberSubCustomer;
            committeeMember.ParticipationStatusCodeString = ParticipationStatusCodeString;
            committeeMember.PositionCodeDescriptionDisplay = PositionCodeDescriptionDisplay;
            committeeMember.PositionCodeString = PositionCodeString;
            committeeMember.PositionSubcodeString = PositionSubcodeString;
            committeeMember.RepresentingMasterCustomer = RepresentingMasterCustomer;
            committeeMember.RepresentingSubCustomer = RepresentingSubCustomer;
            // Passing false still yields a stored value. The field starts as null and false
            // differs from null under the lifted comparison, so SelectMember becomes false rather
            // than staying unset.
            committeeMember.SelectMember = SelectMember;
            committeeMember.VotingStatusCodeString = VotingStatusCodeString;
            committeeMember.RepresentingLastFirstName = RepresentingLastFirstName;
            committeeMember.CommitteeLastFirstName = CommitteeLastFirstName;
            committeeMember.CommitteeLabelName = CommitteeLabelName;
            committeeMember.RepresentingLabelName = RepresentingLabelName;
            // Nothing in this method adds the instance to an object context, so tracking of these
            // values through a context starts only once the caller attaches or adds it.
            return committeeMember;
        }

        #endregion
        #region Simple Properties
        
        /// <summary>
        /// This is the only property marked as entity key and non-nullable. Its Int64 type has no
        /// null state, so an instance whose key was never assigned carries 0.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CommitteeMemberId
        {
            // Getters only return the backing field and make no reporting call, so reading a
            // property never changes entity state.
            get
            {
                return _CommitteeMemberId;
            }
            set
            {
                // Skipping equal values keeps change tracking from marking the entity modified
                // when the same id is written again.
                if (_CommitteeMemberId != value)
                {
                    // The changing report comes before the field write and the changed report
                    // after it, so tracking can take the value before the write and then learn of
                    // the new one. Reordering them would hand it the new value in place of the
                    // old.
                    ReportPropertyChanging("CommitteeMemberId");
                    // For a non-nullable Int64, SetValidValue returns the value as passed; no
                    // range check applies to it.
                    _CommitteeMemberId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeMemberId");
                }
            }
        }
        /// <summary>
        /// Backing store for the key, read by the getter and written only by the setter shown here,
        /// so every change to it passes through the reporting pair.
        /// </summary>
        private global::System.Int64 _CommitteeMemberId;
        
        /// <summary>
        /// Nullable DateTime column. The lifted != operator in the setter treats two nulls as equal
        /// and a null against any date as different, so both clearing a date and setting the first
        /// one are reported.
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
                // A stored date assigned again with the same value skips the reports. Assigning
                // null while a date is stored is reported, and so is assigning a date while the
                // field is null.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    // SetValidValue on a nullable value type returns the value unchanged, null
                    // included; nothing here clamps or validates the date.
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        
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
                // String != compares content, ordinally and case-sensitively. Writing the same
                // text from a different string instance is skipped, while "abc" replacing "ABC" is
                // reported as a change.
                if (_Comments != value)
                {
                    ReportPropertyChanging("Comments");
                    // The second argument true marks the column nullable, so SetValidValue accepts
                    // null here; with false, a null assignment would throw a ConstraintException.
                    // The call neither trims the text nor checks its length.
                    _Comments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }
        /// <summary>
        /// Holds Comments as given; no length limit is applied anywhere in this class.
        /// </summary>
        private global::System.String _Comments;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CommitteeMasterCustomer
        {
            get
            {
                return _CommitteeMasterCustomer;
            }
            set
            {
                // Uses the same content-equality guard as the other string setters. An empty
                // string and null are different values, so replacing null with "" raises both
                // reports.
                if (_CommitteeMasterCustomer != value)
                {
                    ReportPropertyChanging("CommitteeMasterCustomer");
                    _CommitteeMasterCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomer");
                }
            }
        }
        private global::System.String _CommitteeMasterCustomer;
        
        /// <summary>
        /// CommitteeMemberLabelName and CommitteeMemberLastFirstName are stored exactly as given;
        /// neither is derived from the other or from any other property in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CommitteeMemberLabelName
        {
            get
            {
                return _CommitteeMemberLabelName;
            }
            set
            {
                if (_CommitteeMemberLabelName != value)
                {
                    ReportPropertyChanging("CommitteeMemberLabelName");
                    _CommitteeMemberLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMemberLabelName");
                }
            }
        }
        private global::System.String _CommitteeMemberLabelName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CommitteeMemberLastFirstName
        {
            get
            {
                return _CommitteeMemberLastFirstName;
            }
            set
            {
                if (_CommitteeMemberLastFirstName != value)
                {
                    ReportPropertyChanging("CommitteeMemberLastFirstName");
                    _CommitteeMemberLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMemberLastFirstName");
                }
            }
        }
        private global::System.String _CommitteeMemberLastFirstName;
        
        /// <summary>
        /// Nullable Int32 column. The factory always supplies a value, but setting it to null later
        /// is allowed and reported as a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> CommitteeSubCustomer
        {
            get
            {
                return _CommitteeSubCustomer;
            }
            set
            {
                // Lifted comparison: 5 against null is unequal, so the first assignment after
                // construction reports, while 5 against 5 skips.
                if (_CommitteeSubCustomer != value)
                {
                    ReportPropertyChanging("CommitteeSubCustomer");
                    _CommitteeSubCustomer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomer");
                }
            }
        }
        private Nullable<global::System.Int32> _CommitteeSubCustomer;
        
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
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        
        /// <summary>
        /// Nullable Int64 column. As with the key, SetValidValue performs no range check, so any
        /// long, including 0 and negative numbers, is stored.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MemberAddressId
        {
            get
            {
                return _MemberAddressId;
            }
            set
            {
                if (_MemberAddressId != value)
                {
                    ReportPropertyChanging("MemberAddressId");
                    _MemberAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberAddressId");
                }
            }
        }
        private Nullable<global::System.Int64> _MemberAddressId;
        
        /// <summary>
        /// Stored verbatim; this class does not check the text against any list of codes.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MemberAddressTypeCodeString
        {
            get
            {
                return _MemberAddressTypeCodeString;
            }
            set
            {
                if (_MemberAddressTypeCodeString != value)
                {
                    ReportPropertyChanging("MemberAddressTypeCodeString");
                    _MemberAddressTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberAddressTypeCodeString");
                }
            }
        }
        private global::System.String _MemberAddressTypeCodeString;
        
        /// <summary>
        /// Member, Committee and Representing each pair a string MasterCustomer with a nullable
        /// Int32 SubCustomer. The two halves are separate properties with separate notifications,
        /// so setting one leaves the other untouched.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MemberMasterCustomer
        {
            get
            {
                return _MemberMasterCustomer;
            }
            set
            {
                if (_MemberMasterCustomer != value)
                {
                    ReportPropertyChanging("MemberMasterCustomer");
                    _MemberMasterCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberMasterCustomer");
                }
            }
        }
        private global::System.String _MemberMasterCustomer;
        
        /// <summary>
        /// SubCustomer setters compare as nullable ints, so replacing null with 0 counts as a
        /// change even though 0 is the default of a plain Int32.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MemberSubCustomer
        {
            get
            {
                return _MemberSubCustomer;
            }
            set
            {
                if (_MemberSubCustomer != value)
                {
                    ReportPropertyChanging("MemberSubCustomer");
                    _MemberSubCustomer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSubCustomer");
                }
            }
        }
        private Nullable<global::System.Int32> _MemberSubCustomer;
        
        /// <summary>
        /// ParticipationStatusCodeString, like VotingStatusCodeString and PositionCodeString, holds
        /// raw code text with no conversion or validation in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParticipationStatusCodeString
        {
            get
            {
                return _ParticipationStatusCodeString;
            }
            set
            {
                if (_ParticipationStatusCodeString != value)
                {
                    ReportPropertyChanging("ParticipationStatusCodeString");
                    _ParticipationStatusCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParticipationStatusCodeString");
                }
            }
        }
        private global::System.String _ParticipationStatusCodeString;
        
        /// <summary>
        /// PositionCodeDescriptionDisplay is a plain stored column. Nothing here keeps it in step
        /// with PositionCodeString or PositionSubcodeString, so changing a code leaves this text as
        /// it was.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PositionCodeDescriptionDisplay
        {
            get
            {
                return _PositionCodeDescriptionDisplay;
            }
            set
            {
                if (_PositionCodeDescriptionDisplay != value)
                {
                    ReportPropertyChanging("PositionCodeDescriptionDisplay");
                    _PositionCodeDescriptionDisplay = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCodeDescriptionDisplay");
                }
            }
        }
        private global::System.String _PositionCodeDescriptionDisplay;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PositionCodeString
        {
            get
            {
                return _PositionCodeString;
            }
            set
            {
                if (_PositionCodeString != value)
                {
                    ReportPropertyChanging("PositionCodeString");
                    _PositionCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCodeString");
                }
            }
        }
        private global::System.String _PositionCodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PositionSubcodeString
        {
            get
            {
                return _PositionSubcodeString;
            }
            set
            {
                if (_PositionSubcodeString != value)
                {
                    ReportPropertyChanging("PositionSubcodeString");
                    _PositionSubcodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionSubcodeString");
                }
            }
        }
        private global::System.String _PositionSubcodeString;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RepresentingMasterCustomer
        {
            get
            {
                return _RepresentingMasterCustomer;
            }
            set
            {
                if (_RepresentingMasterCustomer != value)
                {
                    ReportPropertyChanging("RepresentingMasterCustomer");
                    _RepresentingMasterCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentingMasterCustomer");
                }
            }
        }
        private global::System.String _RepresentingMasterCustomer;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> RepresentingSubCustomer
        {
            get
            {
                return _RepresentingSubCustomer;
            }
            set
            {
                if (_RepresentingSubCustomer != value)
                {
                    ReportPropertyChanging("RepresentingSubCustomer");
                    _RepresentingSubCustomer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RepresentingSubCustomer");
                }
            }
        }
        private Nullable<global::System.Int32> _RepresentingSubCustomer;
        
        /// <summary>
        /// A nullable Boolean gives three states: null, false and true. The setter reports each
        /// transition between them, including true to null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SelectMember
        {
            get
            {
                return _SelectMember;
            }
            set
            {
                // With _SelectMember null, assigning false is a change under the lifted operator,
                // while assigning null again is not.
                if (_SelectMember != value)
                {
                    ReportPropertyChanging("SelectMember");
                    _SelectMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SelectMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _SelectMember;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VotingStatusCodeString
        {
            get
            {
                return _VotingStatusCodeString;
            }
            set
            {
                if (_VotingStatusCodeString != value)
                {
                    ReportPropertyChanging("VotingStatusCodeString");
                    _VotingStatusCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatusCodeString");
                }
            }
        }
        private global::System.String _VotingStatusCodeString;
        
        /// <summary>
        /// The name columns CommitteeLastFirstName, CommitteeLabelName, RepresentingLastFirstName
        /// and RepresentingLabelName are held as given; none is computed from another or from the
        /// customer fields.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RepresentingLastFirstName
        {
            get
            {
                return _RepresentingLastFirstName;
            }
            set
            {
                if (_RepresentingLastFirstName != value)
                {
                    ReportPropertyChanging("RepresentingLastFirstName");
                    _RepresentingLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentingLastFirstName");
                }
            }
        }
        private global::System.String _RepresentingLastFirstName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CommitteeLastFirstName
        {
            get
            {
                return _CommitteeLastFirstName;
            }
            set
            {
                if (_CommitteeLastFirstName != value)
                {
                    ReportPropertyChanging("CommitteeLastFirstName");
                    _CommitteeLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeLastFirstName");
                }
            }
        }
        private global::System.String _CommitteeLastFirstName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CommitteeLabelName
        {
            get
            {
                return _CommitteeLabelName;
            }
            set
            {
                if (_CommitteeLabelName != value)
                {
                    // The string passed to both reports must stay identical to the property name,
                    // because change tracking resolves the member by that string.
                    ReportPropertyChanging("CommitteeLabelName");
                    _CommitteeLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeLabelName");
                }
            }
        }
        private global::System.String _CommitteeLabelName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RepresentingLabelName
        {
            get
            {
                return _RepresentingLabelName;
            }
            set
            {
                if (_RepresentingLabelName != value)
                {
                    ReportPropertyChanging("RepresentingLabelName");
                    _RepresentingLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentingLabelName");
                }
            }
        }
        /// <summary>
        /// Binary serialization under [Serializable] copies these private fields directly.
        /// Data-contract serialization instead goes through the DataMember properties and so
        /// through the setters and their reporting calls.
        /// </summary>
        private global::System.String _RepresentingLabelName;

        #endregion
    
    }

    #endregion
    
}

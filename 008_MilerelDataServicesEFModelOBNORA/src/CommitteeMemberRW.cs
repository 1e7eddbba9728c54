/*
 * Holds one committee-member record as a change-tracked entity. A static factory builds an
 * instance by pushing every value through the public setters. Each setter compares the new value
 * with its private backing field and, only when they differ, brackets the store with a change
 * report before and after it. CommitteeMemberId is the only member marked as the entity key; every
 * other scalar is marked nullable, and the strings pass through SetValidValue with nulls allowed.
 * The class attributes expose it to the model under the name CommitteeMemberRW and to DataContract
 * serialization with reference preservation, so an instance reachable from several places is
 * written once and then referred to.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CommitteeMemberRW")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    public partial class CommitteeMemberRW : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
        /// <summary>
        /// Builds an instance and fills all twenty-two values in parameter order, so each
        /// assignment runs the matching setter and its change reports. The DateTime, Int32 and
        /// Int64 parameters are non-nullable although most of their properties are Nullable, so the
        /// factory can never leave those properties null. For example, passing 0 for
        /// CommitteeSubCustomer stores 0, not null, and a caller that wants null must assign it
        /// after creation.
        /// </summary>
        public static CommitteeMemberRW CreateCommitteeMemberRW(
            global::System.String EntityGUID,
            global::System.Int64 CommitteeMemberId,
            global::System.String AddedBy,
            global::System.String ChangedBy,
            global::System.DateTime AddedOn,
            global::System.DateTime BeginDate,
            global::System.DateTime ChangedOn,
            global::System.String Comments,
            global::System.String CommitteeMasterCustomer,
            global::System.Int32 CommitteeSubCustomer,
            global::System.Int64 ConcurrencyId,
            global::System.DateTime EndDate,
            global::System.Int64 MemberAddressId,
            global::System.String MemberAddressTypeCodeString,
            global::System.String MemberMasterCustomer,
            global::System.Int32 MemberSubCustomer,
            global::System.String ParticipationStatusCodeString,
            global::System.String PositionCodeString,
            global::System.String PositionSubcodeString,
            global::System.String RepresentingMasterCustomer,
            global::System.Int32 RepresentingSubCustomer,
            global::System.String VotingStatusCodeString
        )
        {
            // The new instance starts with every backing field at its default: null strings, null
            // Nullable values and 0 for the key. Those defaults decide which of the following
            // assignments actually raise change reports.
            CommitteeMemberRW CommitteeMemberRW = new CommitteeMemberRW();
            // Because the field starts null, passing null here fails the inequality test in the
            // setter and skips both reports and SetValidValue; any non-null string, even an empty
            // one, is stored and reported.
            CommitteeMemberRW.EntityGUID = EntityGUID;
            // A key of 0 equals the field's default, so it is stored silently; any other value,
            // such as 42, is reported as a change from 0 to 42.
            CommitteeMemberRW.CommitteeMemberId = CommitteeMemberId;
            CommitteeMemberRW.AddedBy = AddedBy;
            CommitteeMemberRW.ChangedBy = ChangedBy;
            // Each DateTime argument is converted implicitly to a non-null Nullable value, which
            // always differs from the null field, so every date property raises both reports
            // during construction.
            CommitteeMemberRW.AddedOn = AddedOn;
            CommitteeMemberRW.BeginDate = BeginDate;
            CommitteeMemberRW.ChangedOn = ChangedOn;
            CommitteeMemberRW.Comments = Comments;
            CommitteeMemberRW.CommitteeMasterCustomer = CommitteeMasterCustomer;
            // The Int32 converts to a non-null Nullable<Int32>, so even 0 is reported here, unlike
            // the key above, whose non-nullable field already holds 0.
            CommitteeMemberRW.CommitteeSubCustomer = CommitteeSubCustomer;
            CommitteeMemberRW.ConcurrencyId = ConcurrencyId;
            CommitteeMemberRW.EndDate = EndDate;
            CommitteeMemberRW.MemberAddressId = MemberAddressId;
            CommitteeMemberRW.MemberAddressTypeCodeString = MemberAddressTypeCodeString;
            CommitteeMemberRW.MemberMasterCustomer = MemberMasterCustomer;
            CommitteeMemberRW.MemberSubCustomer = MemberSubCustomer;
            CommitteeMemberRW.ParticipationStatusCodeString = ParticipationStatusCodeString;
            CommitteeMemberRW.PositionCodeString = PositionCodeString;
            CommitteeMemberRW.PositionSubcodeString = PositionSubcodeString;
            CommitteeMemberRW.RepresentingMasterCustomer = RepresentingMasterCustomer;
            CommitteeMemberRW.RepresentingSubCustomer = RepresentingSubCustomer;
            CommitteeMemberRW.VotingStatusCodeString = VotingStatusCodeString;
            // The instance is returned without being attached to any object context; that step is
            // left to the caller.
            return CommitteeMemberRW;
        }

        /// <summary>
        /// Although named like an identifier, EntityGUID is not part of the entity key
        /// (EntityKeyProperty is false) and accepts null; among these properties only
        /// CommitteeMemberId carries the key flag.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String comparison with != is by value, so assigning an equal but separately
                // built string raises no reports and leaves the field as it was.
                if (_EntityGUID != value)
                {
                    // Reporting before the store lets listeners still read the old value, and
                    // reporting after lets them read the new one, so the two calls must stay on
                    // either side of the assignment in this order.
                    ReportPropertyChanging("EntityGUID");
                    // The true argument allows null, so SetValidValue hands back the value
                    // unchanged, null included, and does not throw.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;

        /// <summary>
        /// The key is a plain Int64, so it cannot hold null, matching IsNullable = false in the
        /// attribute.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CommitteeMemberId
        {
            get
            {
                return _CommitteeMemberId;
            }
            set
            {
                // Comparison is numeric, so setting the same number again, for example 42 twice,
                // reports only the first time.
                if (_CommitteeMemberId != value)
                {
                    ReportPropertyChanging("CommitteeMemberId");
                    // The Int64 overload of SetValidValue has no null case to check and returns
                    // the value as given.
                    _CommitteeMemberId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeMemberId");
                }
            }
        }
        private global::System.Int64 _CommitteeMemberId;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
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
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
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
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;

        /// <summary>
        /// The factory takes a plain DateTime here, but the property is Nullable, so null can only
        /// come from a later assignment.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // Nullable comparison is lifted: null against a date counts as different, two
                // nulls count as equal, and two dates compare by their ticks, so setting null
                // twice in a row reports only once.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // For Nullable<DateTime>, SetValidValue accepts null and returns the value
                    // unchanged.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AddedOn;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _BeginDate;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                // A null and an empty string are different values here, so switching between them
                // raises the report pair.
                if (_Comments != value)
                {
                    ReportPropertyChanging("Comments");
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }
        private global::System.String _Comments;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommitteeMasterCustomer
        {
            get
            {
                return _CommitteeMasterCustomer;
            }
            set
            {
                // CommitteeMasterCustomer and CommitteeSubCustomer are separate properties with
                // their own report pairs, so when both change a listener sees one updated before
                // the other.
                if (_CommitteeMasterCustomer != value)
                {
                    ReportPropertyChanging("CommitteeMasterCustomer");
                    _CommitteeMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommitteeMasterCustomer");
                }
            }
        }
        private global::System.String _CommitteeMasterCustomer;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> CommitteeSubCustomer
        {
            get
            {
                return _CommitteeSubCustomer;
            }
            set
            {
                if (_CommitteeSubCustomer != value)
                {
                    ReportPropertyChanging("CommitteeSubCustomer");
                    _CommitteeSubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CommitteeSubCustomer");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _CommitteeSubCustomer;

        /// <summary>
        /// Stored and reported like any other nullable Int64; its attributes do not make it part of
        /// the key.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ConcurrencyId;

        /// <summary>
        /// No check relates EndDate to BeginDate in the setter, so any pair of dates, or a null, is
        /// stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> EndDate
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
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _EndDate;

        /// <summary>
        /// A nullable Int64: the factory always sets a number, while a later assignment may clear
        /// it to null, which is reported as a change.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> MemberAddressId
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
                    _MemberAddressId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberAddressId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MemberAddressId;

        /// <summary>
        /// The properties ending in CodeString hold raw strings with no check against any list of
        /// codes, so any text, including null or empty, is stored.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MemberAddressTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberAddressTypeCodeString");
                }
            }
        }
        private global::System.String _MemberAddressTypeCodeString;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MemberMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberMasterCustomer");
                }
            }
        }
        private global::System.String _MemberMasterCustomer;

        /// <summary>
        /// The Int32 sub-customer values are compared with lifted equality: changing 1 to null or
        /// null to 1 reports, and null to null does not.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MemberSubCustomer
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
                    _MemberSubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSubCustomer");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MemberSubCustomer;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // The literal passed to each report call is the property's own name; it has to
                    // be kept in step with the property if either is renamed.
                    ReportPropertyChanging("ParticipationStatusCodeString");
                    _ParticipationStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParticipationStatusCodeString");
                }
            }
        }
        private global::System.String _ParticipationStatusCodeString;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _PositionCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCodeString");
                }
            }
        }
        private global::System.String _PositionCodeString;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _PositionSubcodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionSubcodeString");
                }
            }
        }
        private global::System.String _PositionSubcodeString;

        /// <summary>
        /// RepresentingMasterCustomer and RepresentingSubCustomer follow the same split as the
        /// committee and member pairs: a string property and an Int32 property, each set and
        /// reported on its own.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _RepresentingMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentingMasterCustomer");
                }
            }
        }
        private global::System.String _RepresentingMasterCustomer;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RepresentingSubCustomer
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
                    _RepresentingSubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RepresentingSubCustomer");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _RepresentingSubCustomer;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String VotingStatusCodeString
        {
            get
            {
                return _VotingStatusCodeString;
            }
            set
            {
                // Like every setter in this class, an unchanged value returns without touching the
                // field or raising any report.
                if (_VotingStatusCodeString != value)
                {
                    ReportPropertyChanging("VotingStatusCodeString");
                    // Passing true keeps null valid, matching IsNullable = true in the attribute
                    // above.
                    _VotingStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatusCodeString");
                }
            }
        }
        private global::System.String _VotingStatusCodeString;

        #endregion
    }
    #endregion
}

/*
 * Carries one row of a customer lookup result as a change-tracked entity whose key is the pair of
 * MasterCustomerId and SubCustomerId strings. A static factory fills all eleven values through the
 * public setters. Each setter compares with its backing field and, only on a difference, reports
 * the change, validates the value through SetValidValue and reports again. The two key setters
 * pass false to SetValidValue, which throws ConstraintException for null, while the other nine
 * accept null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CommitteeRepresentingSearch")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    public partial class CommitteeRepresentingSearch : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
        /// <summary>
        /// Every parameter is a string, so nothing is converted on the way in. A null key argument
        /// does not throw here: the new instance's key fields are already null, so the setter's
        /// inequality test fails and validation is skipped, leaving a null key on the returned
        /// object.
        /// </summary>
        public static CommitteeRepresentingSearch CreateCommitteeRepresentingSearch(
            global::System.String MasterCustomerId,
            global::System.String SubCustomerId,
            global::System.String LabelName,
            global::System.String LastFirstName,
            global::System.String RecordType,
            global::System.String CustomerClassCodeString,
            global::System.String ClassCodeDescription,
            global::System.String PrimaryEmailAddress,
            global::System.String SearchName,
            global::System.String City,
            global::System.String State
        )
        {
            // All backing fields start null, so only the non-null arguments below raise change
            // reports.
            CommitteeRepresentingSearch CommitteeRepresentingSearch = new CommitteeRepresentingSearch();
            // The key pair is assigned first, before any descriptive property reports a change.
            CommitteeRepresentingSearch.MasterCustomerId = MasterCustomerId;
            CommitteeRepresentingSearch.SubCustomerId = SubCustomerId;
            CommitteeRepresentingSearch.LabelName = LabelName;
            CommitteeRepresentingSearch.LastFirstName = LastFirstName;
            CommitteeRepresentingSearch.RecordType = RecordType;
            CommitteeRepresentingSearch.CustomerClassCodeString = CustomerClassCodeString;
            CommitteeRepresentingSearch.ClassCodeDescription = ClassCodeDescription;
            CommitteeRepresentingSearch.PrimaryEmailAddress = PrimaryEmailAddress;
            CommitteeRepresentingSearch.SearchName = SearchName;
            CommitteeRepresentingSearch.City = City;
            CommitteeRepresentingSearch.State = State;
            // The instance is returned without being attached to any object context.
            return CommitteeRepresentingSearch;
        }

        /// <summary>
        /// One half of a two-string composite key; the model marks it non-nullable, and the setter
        /// enforces that only when the value actually changes.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Only a changing value reaches SetValidValue, so reassigning the same string, or
                // assigning null to a field that is still null, neither validates nor reports.
                if (_MasterCustomerId != value)
                {
                    // If the value is null and the field is not, ReportPropertyChanging has
                    // already run when SetValidValue throws ConstraintException. The field keeps
                    // its old value and ReportPropertyChanged is never reached, so listeners get a
                    // changing report with no matching changed report.
                    ReportPropertyChanging("MasterCustomerId");
                    // The false flag is what makes null invalid, mirroring IsNullable = false in
                    // the attribute.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// Held as a string, whereas CommitteeMemberRW keeps its sub-customer values as Int32; no
        /// conversion happens, so "1" and "01" count as different keys.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.String _SubCustomerId;

        /// <summary>
        /// From here down the properties pass true to SetValidValue, so null and empty strings are
        /// both stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    ReportPropertyChanging("LabelName");
                    _LabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                }
            }
        }
        private global::System.String _LabelName;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _LastFirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastFirstName");
                }
            }
        }
        private global::System.String _LastFirstName;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RecordType
        {
            get
            {
                return _RecordType;
            }
            set
            {
                if (_RecordType != value)
                {
                    ReportPropertyChanging("RecordType");
                    _RecordType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordType");
                }
            }
        }
        private global::System.String _RecordType;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerClassCodeString
        {
            get
            {
                return _CustomerClassCodeString;
            }
            set
            {
                if (_CustomerClassCodeString != value)
                {
                    ReportPropertyChanging("CustomerClassCodeString");
                    _CustomerClassCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerClassCodeString");
                }
            }
        }
        private global::System.String _CustomerClassCodeString;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ClassCodeDescription
        {
            get
            {
                return _ClassCodeDescription;
            }
            set
            {
                if (_ClassCodeDescription != value)
                {
                    ReportPropertyChanging("ClassCodeDescription");
                    _ClassCodeDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ClassCodeDescription");
                }
            }
        }
        private global::System.String _ClassCodeDescription;

        /// <summary>
        /// No format check is made on this value; any string, or null, is stored.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryEmailAddress
        {
            get
            {
                return _PrimaryEmailAddress;
            }
            set
            {
                if (_PrimaryEmailAddress != value)
                {
                    ReportPropertyChanging("PrimaryEmailAddress");
                    _PrimaryEmailAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryEmailAddress");
                }
            }
        }
        private global::System.String _PrimaryEmailAddress;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SearchName
        {
            get
            {
                return _SearchName;
            }
            set
            {
                if (_SearchName != value)
                {
                    ReportPropertyChanging("SearchName");
                    _SearchName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchName");
                }
            }
        }
        private global::System.String _SearchName;

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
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
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;

        /// <summary>
        /// A change raises the report pair under the literal name "State", which must keep matching
        /// the property name.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _State = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;

        #endregion
    }
    #endregion
}

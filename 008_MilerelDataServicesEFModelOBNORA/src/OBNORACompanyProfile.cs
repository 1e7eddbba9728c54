/*
 * Defines the OBNORACompanyProfile entity for an Entity Framework ObjectContext model: a company
 * record identified by the pair MasterCustomerId and SubCustomerId, with audit-name strings and
 * nullable employee counts, flags and a census date. It has no navigation properties. Every setter
 * runs the same sequence: compare with the stored field, partial Changing hook, change report,
 * validate and store, change report, partial Changed hook. The factory builds an instance by
 * assigning each property through those setters.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORACompanyProfile")]
    public partial class OBNORACompanyProfile : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OBNORACompanyProfile object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="UserDefinedNumberOfEmployeesNationwide">Initial value of the UserDefinedNumberOfEmployeesNationwide property.</param>
        /// <param name="UserDefinedNumberOfObnoraCoveredEmployees">Initial value of the UserDefinedNumberOfObnoraCoveredEmployees property.</param>
        /// <param name="UserDefinedAnyEmployeesReprByUnion">Initial value of the UserDefinedAnyEmployeesReprByUnion property.</param>
        /// <param name="UserDefinedHaveMoreThanFiftyEmp">Initial value of the UserDefinedHaveMoreThanFiftyEmp property.</param>
        /// <param name="UserDefinedLastCensusUpdateDate">Initial value of the UserDefinedLastCensusUpdateDate property.</param>
        public static OBNORACompanyProfile CreateOBNORACompanyProfile(global::System.String EntityGUID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String AddedBy, global::System.String ChangedBy, global::System.Int64 UserDefinedNumberOfEmployeesNationwide, global::System.Int64 UserDefinedNumberOfObnoraCoveredEmployees, global::System.Boolean UserDefinedAnyEmployeesReprByUnion, global::System.Boolean UserDefinedHaveMoreThanFiftyEmp, global::System.DateTime UserDefinedLastCensusUpdateDate)
        {
            // All ten values go through the setters. On a new object _SubCustomerId is already 0,
            // so passing 0 fails the != check and raises no notifications for that key part. A
            // null MasterCustomerId likewise matches the null field and skips validation. The
            // counts, flags and date arrive as non-nullable arguments, so the factory never leaves
            // those nullable properties null.
            OBNORACompanyProfile obnoRaCompanyProfile = new OBNORACompanyProfile();
            obnoRaCompanyProfile.EntityGUID = EntityGUID;
            obnoRaCompanyProfile.MasterCustomerId = MasterCustomerId;
            obnoRaCompanyProfile.SubCustomerId = SubCustomerId;
            obnoRaCompanyProfile.AddedBy = AddedBy;
            obnoRaCompanyProfile.ChangedBy = ChangedBy;
            obnoRaCompanyProfile.UserDefinedNumberOfEmployeesNationwide = UserDefinedNumberOfEmployeesNationwide;
            obnoRaCompanyProfile.UserDefinedNumberOfObnoraCoveredEmployees = UserDefinedNumberOfObnoraCoveredEmployees;
            obnoRaCompanyProfile.UserDefinedAnyEmployeesReprByUnion = UserDefinedAnyEmployeesReprByUnion;
            obnoRaCompanyProfile.UserDefinedHaveMoreThanFiftyEmp = UserDefinedHaveMoreThanFiftyEmp;
            obnoRaCompanyProfile.UserDefinedLastCensusUpdateDate = UserDefinedLastCensusUpdateDate;
            return obnoRaCompanyProfile;
        }

        #endregion

        /// <summary>
        /// EntityGUID is an ordinary nullable string, not a key property. The setter applies no
        /// format check, so any text, including null, is stored.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                if (_EntityGUID != value)
                {
                    OnEntityGUIDChanging(value);
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();

        /// <summary>
        /// MasterCustomerId is one half of the composite entity key. Both it and SubCustomerId
        /// carry EntityKeyProperty=true, so two profiles with the same master ID but different sub
        /// IDs are distinct entities.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String MasterCustomerId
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
                    // Passing false makes SetValidValue throw on null, and the assignment does not
                    // happen.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// SubCustomerId is the other half of the key. Being Int32, it cannot hold null, so
        /// IsNullable=false is enforced by the type itself.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // An int field defaults to 0, so assigning 0 to a fresh instance is a no-op. Any
                // other value, such as 1, runs the full sequence.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Int32 overload of SetValidValue has no nullability flag to check.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// AddedBy and ChangedBy are plain nullable strings. Nothing in this class fills them in or
        /// updates ChangedBy when other properties change, so callers must set them.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // The hook runs before the change report, as in every setter, so an
                    // implementation of OnChangedByChanging sees the old value still in the field.
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();

        /// <summary>
        /// UserDefinedNumberOfEmployeesNationwide is Int64? with no range check, so negative counts
        /// and null are both stored as given.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Int64? UserDefinedNumberOfEmployeesNationwide
        {
            get
            {
                return _UserDefinedNumberOfEmployeesNationwide;
            }
            set
            {
                // The lifted != treats null and a number as different. Going from 40 to null
                // reports a change, but null to null does not.
                if (_UserDefinedNumberOfEmployeesNationwide != value)
                {
                    OnUserDefinedNumberOfEmployeesNationwideChanging(value);
                    ReportPropertyChanging("UserDefinedNumberOfEmployeesNationwide");
                    _UserDefinedNumberOfEmployeesNationwide = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedNumberOfEmployeesNationwide");
                    OnUserDefinedNumberOfEmployeesNationwideChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _UserDefinedNumberOfEmployeesNationwide;
        partial void OnUserDefinedNumberOfEmployeesNationwideChanging(Nullable<global::System.Int64> value);
        partial void OnUserDefinedNumberOfEmployeesNationwideChanged();

        /// <summary>
        /// UserDefinedNumberOfObnoraCoveredEmployees is checked against nothing. A covered count of
        /// 80 with a nationwide count of 50 is accepted, because the two setters never read each
        /// other.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Int64? UserDefinedNumberOfObnoraCoveredEmployees
        {
            get
            {
                return _UserDefinedNumberOfObnoraCoveredEmployees;
            }
            set
            {
                if (_UserDefinedNumberOfObnoraCoveredEmployees != value)
                {
                    OnUserDefinedNumberOfObnoraCoveredEmployeesChanging(value);
                    ReportPropertyChanging("UserDefinedNumberOfObnoraCoveredEmployees");
                    _UserDefinedNumberOfObnoraCoveredEmployees = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedNumberOfObnoraCoveredEmployees");
                    OnUserDefinedNumberOfObnoraCoveredEmployeesChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _UserDefinedNumberOfObnoraCoveredEmployees;
        partial void OnUserDefinedNumberOfObnoraCoveredEmployeesChanging(Nullable<global::System.Int64> value);
        partial void OnUserDefinedNumberOfObnoraCoveredEmployeesChanged();

        /// <summary>
        /// Boolean? gives three states (true, false and null), and null is a distinct value in the
        /// != check.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Boolean? UserDefinedAnyEmployeesReprByUnion
        {
            get
            {
                return _UserDefinedAnyEmployeesReprByUnion;
            }
            set
            {
                if (_UserDefinedAnyEmployeesReprByUnion != value)
                {
                    OnUserDefinedAnyEmployeesReprByUnionChanging(value);
                    ReportPropertyChanging("UserDefinedAnyEmployeesReprByUnion");
                    _UserDefinedAnyEmployeesReprByUnion = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedAnyEmployeesReprByUnion");
                    OnUserDefinedAnyEmployeesReprByUnionChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _UserDefinedAnyEmployeesReprByUnion;
        partial void OnUserDefinedAnyEmployeesReprByUnionChanging(Nullable<global::System.Boolean> value);
        partial void OnUserDefinedAnyEmployeesReprByUnionChanged();

        /// <summary>
        /// UserDefinedHaveMoreThanFiftyEmp is stored separately and never derived from the counts.
        /// Setting UserDefinedNumberOfEmployeesNationwide to 60 leaves this flag at whatever it
        /// was.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Boolean? UserDefinedHaveMoreThanFiftyEmp
        {
            get
            {
                return _UserDefinedHaveMoreThanFiftyEmp;
            }
            set
            {
                if (_UserDefinedHaveMoreThanFiftyEmp != value)
                {
                    OnUserDefinedHaveMoreThanFiftyEmpChanging(value);
                    ReportPropertyChanging("UserDefinedHaveMoreThanFiftyEmp");
                    _UserDefinedHaveMoreThanFiftyEmp = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedHaveMoreThanFiftyEmp");
                    OnUserDefinedHaveMoreThanFiftyEmpChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _UserDefinedHaveMoreThanFiftyEmp;
        partial void OnUserDefinedHaveMoreThanFiftyEmpChanging(Nullable<global::System.Boolean> value);
        partial void OnUserDefinedHaveMoreThanFiftyEmpChanged();

        /// <summary>
        /// UserDefinedLastCensusUpdateDate is a nullable DateTime with no range or ordering check.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.DateTime? UserDefinedLastCensusUpdateDate
        {
            get
            {
                return _UserDefinedLastCensusUpdateDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. A value with the same ticks
                // but a different Kind counts as unchanged, so the stored Kind is kept.
                if (_UserDefinedLastCensusUpdateDate != value)
                {
                    OnUserDefinedLastCensusUpdateDateChanging(value);
                    ReportPropertyChanging("UserDefinedLastCensusUpdateDate");
                    _UserDefinedLastCensusUpdateDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedLastCensusUpdateDate");
                    OnUserDefinedLastCensusUpdateDateChanged();
                }
            }
        }
        /// <summary>
        /// The field is Nullable&lt;DateTime&gt; even though the factory takes a non-nullable
        /// DateTime, so only a direct null assignment can empty it.
        /// </summary>
        private Nullable<global::System.DateTime> _UserDefinedLastCensusUpdateDate;
        partial void OnUserDefinedLastCensusUpdateDateChanging(Nullable<global::System.DateTime> value);
        partial void OnUserDefinedLastCensusUpdateDateChanged();
    }
}

/*
 * Defines an Entity Framework entity for one marketing list detail record, mapped to the model by
 * EDM attributes and serializable with the DataContract, XML and binary serializers. A static
 * factory builds an instance by assigning its scalar properties one at a time through their public
 * setters. Each scalar property keeps its value in a private backing field, and its setter writes
 * that field only between two inherited change-report calls. The key is a non-null 64-bit id,
 * while every other scalar is a string or a Nullable value type. Two navigation properties reach
 * the single related MarketingList through the relationship manager: one returns the related
 * object, and the other returns the EntityReference that holds it.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MarketingListDetail")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MarketingListDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MarketingListDetail object.
        /// </summary>
        /// <param name="MarketingListDetailId">Initial value of the MarketingListDetailId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="CombinedUseFlag">Initial value of the CombinedUseFlag property.</param>
        /// <param name="CombinedUseNumber">Initial value of the CombinedUseNumber property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="CustomerProspectAddress">Initial value of the CustomerProspectAddress property.</param>
        /// <param name="EmailUseFlag">Initial value of the EmailUseFlag property.</param>
        /// <param name="EmailUseNumber">Initial value of the EmailUseNumber property.</param>
        /// <param name="FaxUseFlag">Initial value of the FaxUseFlag property.</param>
        /// <param name="FaxUseNumber">Initial value of the FaxUseNumber property.</param>
        /// <param name="ListCode">Initial value of the ListCode property.</param>
        /// <param name="ListServDeleteFlag">Initial value of the ListServDeleteFlag property.</param>
        /// <param name="MailUseFlag">Initial value of the MailUseFlag property.</param>
        /// <param name="MailUseNumber">Initial value of the MailUseNumber property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="OriginalListCode">Initial value of the OriginalListCode property.</param>
        /// <param name="OriginalSourceCode">Initial value of the OriginalSourceCode property.</param>
        /// <param name="PhoneUseFlag">Initial value of the PhoneUseFlag property.</param>
        /// <param name="PhoneUseNumber">Initial value of the PhoneUseNumber property.</param>
        /// <param name="ProspectId">Initial value of the ProspectId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="UnlimitedUseFlag">Initial value of the UnlimitedUseFlag property.</param>
        public static MarketingListDetail CreateMarketingListDetail(global::System.Int64 MarketingListDetailId, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.Boolean CombinedUseFlag, global::System.Int32 CombinedUseNumber, global::System.Int64 ConcurrencyId, global::System.String CustomerProspectAddress, global::System.Boolean EmailUseFlag, global::System.Int32 EmailUseNumber, global::System.Boolean FaxUseFlag, global::System.Int32 FaxUseNumber, global::System.String ListCode, global::System.Boolean ListServDeleteFlag, global::System.Boolean MailUseFlag, global::System.Int32 MailUseNumber, global::System.String MasterCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String OriginalListCode, global::System.String OriginalSourceCode, global::System.Boolean PhoneUseFlag, global::System.Int32 PhoneUseNumber, global::System.String ProspectId, global::System.Int32 SubCustomerId, global::System.Boolean UnlimitedUseFlag)
        {
            // Starts from the parameterless constructor, so each backing field holds its default
            // (0 for the key, null for strings and Nullable fields) until the assignments below
            // replace it through the public setters.
            MarketingListDetail marketingListDetail = new MarketingListDetail();
            // Going through the setter means a change is reported only when the value differs from
            // the default. A key of 0 equals the default and reports nothing, while 42 reports a
            // change from 0 to 42.
            marketingListDetail.MarketingListDetailId = MarketingListDetailId;
            // Strings are passed through as given. A null argument is accepted because the string
            // setters call SetValidValue with nulls allowed.
            marketingListDetail.AddedBy = AddedBy;
            // The parameter is a plain DateTime but the property is Nullable<DateTime>, so C#
            // wraps it implicitly. An entity built here therefore never starts with a null
            // AddedOn, although the property accepts null later.
            marketingListDetail.AddedOn = AddedOn;
            marketingListDetail.ChangedBy = ChangedBy;
            marketingListDetail.ChangedOn = ChangedOn;
            // A false argument becomes a Nullable<bool> with HasValue true. The setter's guard
            // compares null != false as true, so even false is stored and reported, and it stays
            // distinct from null.
            marketingListDetail.CombinedUseFlag = CombinedUseFlag;
            marketingListDetail.CombinedUseNumber = CombinedUseNumber;
            // The factory gives no way to leave ConcurrencyId null. The caller must pass some
            // long, and the property can be set to null only afterwards.
            marketingListDetail.ConcurrencyId = ConcurrencyId;
            // Stored without any length or format check. Whatever string the caller passes,
            // including null, ends up in the field.
            marketingListDetail.CustomerProspectAddress = CustomerProspectAddress;
            marketingListDetail.EmailUseFlag = EmailUseFlag;
            marketingListDetail.EmailUseNumber = EmailUseNumber;
            marketingListDetail.FaxUseFlag = FaxUseFlag;
            marketingListDetail.FaxUseNumber = FaxUseNumber;
            // ListCode and OriginalListCode are separate arguments and separate fields. Setting
            // one here never copies into or changes the other.
            marketingListDetail.ListCode = ListCode;
            marketingListDetail.ListServDeleteFlag = ListServDeleteFlag;
            marketingListDetail.MailUseFlag = MailUseFlag;
            marketingListDetail.MailUseNumber = MailUseNumber;
            // MasterCustomerId is a string here, while SubCustomerId further down is an int. This
            // class checks no link between them.
            marketingListDetail.MasterCustomerId = MasterCustomerId;
            marketingListDetail.OrganizationId = OrganizationId;
            marketingListDetail.OrganizationUnitId = OrganizationUnitId;
            marketingListDetail.OriginalListCode = OriginalListCode;
            marketingListDetail.OriginalSourceCode = OriginalSourceCode;
            marketingListDetail.PhoneUseFlag = PhoneUseFlag;
            marketingListDetail.PhoneUseNumber = PhoneUseNumber;
            marketingListDetail.ProspectId = ProspectId;
            // The int argument is wrapped into Nullable<int>, so an entity built by the factory
            // has a SubCustomerId value, with 0 a real value rather than null.
            marketingListDetail.SubCustomerId = SubCustomerId;
            marketingListDetail.UnlimitedUseFlag = UnlimitedUseFlag;
            // Nothing in this method adds the new object to an ObjectContext, so callers receive a
            // detached entity and must attach or add it themselves.
            return marketingListDetail;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 MarketingListDetailId
        {
            // An unset key reads 0 rather than null because the type is a plain Int64, matching
            // IsNullable=false on the attribute above.
            get
            {
                return _MarketingListDetailId;
            }
            set
            {
                // The guard skips both reports when the value is unchanged. Assigning the current
                // key again leaves the entity's tracked state as it was.
                if (_MarketingListDetailId != value)
                {
                    // Reported before the field changes, so the tracking base can still read the
                    // old value. For a key property, Entity Framework refuses the change on an
                    // entity that a context already tracks, so set the id before attaching.
                    ReportPropertyChanging("MarketingListDetailId");
                    // The Int64 overload of SetValidValue has no null case to check and returns
                    // the value it is given.
                    _MarketingListDetailId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    // Reported after the write so that change listeners see the new value. The
                    // changing, assign, changed order must be kept in every setter in this class.
                    ReportPropertyChanged("MarketingListDetailId");
                }
            }
        }
        /// <summary>
        /// Private backing field. Binary serialization under [Serializable] writes fields such as
        /// this one, not the properties.
        /// </summary>
        private global::System.Int64 _MarketingListDetailId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // String != compares contents, not references. Setting a new "X" over an equal
                // stored "X" therefore reports nothing.
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    // The second argument true lets null through. With false, SetValidValue would
                    // throw a ConstraintException for a null string.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // Nullable comparison: null against null is equal and skips the reports. Null
                // against a date, or a date against null, counts as a change.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // Unlike the string setters, no nullability flag is passed. The
                    // Nullable<DateTime> overload stores null as it is.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AddedOn;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            // Nothing in this class fills ChangedBy or ChangedOn when other properties change.
            // They hold only what a caller assigns.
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Two dates are compared by value, so writing back an equal DateTime triggers no
                // reports and leaves the property unmodified.
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CombinedUseFlag
        {
            // Three possible states: null, false or true. Readers must handle null, because only
            // the factory guarantees a value.
            get
            {
                return _CombinedUseFlag;
            }
            set
            {
                if (_CombinedUseFlag != value)
                {
                    ReportPropertyChanging("CombinedUseFlag");
                    _CombinedUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CombinedUseFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _CombinedUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> CombinedUseNumber
        {
            get
            {
                return _CombinedUseNumber;
            }
            set
            {
                // Because the type is Nullable<int>, 0 and null are different stored values. Going
                // from null to 0 passes the guard and is reported.
                if (_CombinedUseNumber != value)
                {
                    ReportPropertyChanging("CombinedUseNumber");
                    _CombinedUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CombinedUseNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _CombinedUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            // Read like any other scalar. No member of this class compares ConcurrencyId or
            // changes it on its own.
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerProspectAddress
        {
            get
            {
                return _CustomerProspectAddress;
            }
            // No trimming or validation is done. Two values differing only in whitespace compare
            // unequal and are both reported as changes.
            set
            {
                if (_CustomerProspectAddress != value)
                {
                    ReportPropertyChanging("CustomerProspectAddress");
                    _CustomerProspectAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerProspectAddress");
                }
            }
        }
        private global::System.String _CustomerProspectAddress;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EmailUseFlag
        {
            get
            {
                return _EmailUseFlag;
            }
            set
            {
                // Same three-state rule as CombinedUseFlag. An unknown value is null, not false.
                if (_EmailUseFlag != value)
                {
                    ReportPropertyChanging("EmailUseFlag");
                    _EmailUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmailUseFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EmailUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> EmailUseNumber
        {
            get
            {
                return _EmailUseNumber;
            }
            set
            {
                // EmailUseNumber is stored independently of EmailUseFlag. This class does not
                // check one against the other or force a number when the flag is set.
                if (_EmailUseNumber != value)
                {
                    ReportPropertyChanging("EmailUseNumber");
                    _EmailUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmailUseNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _EmailUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> FaxUseFlag
        {
            get
            {
                return _FaxUseFlag;
            }
            set
            {
                // Stored independently of FaxUseNumber, just as the other flag and number pairs
                // are.
                if (_FaxUseFlag != value)
                {
                    ReportPropertyChanging("FaxUseFlag");
                    _FaxUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FaxUseFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _FaxUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> FaxUseNumber
        {
            get
            {
                return _FaxUseNumber;
            }
            set
            {
                if (_FaxUseNumber != value)
                {
                    // The name passed to both report calls must match this property's name
                    // exactly, because the tracker looks the property up by that string.
                    ReportPropertyChanging("FaxUseNumber");
                    _FaxUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FaxUseNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _FaxUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                // Comparing by content means that setting ListCode to a value differing only in
                // letter case counts as a change and is reported.
                if (_ListCode != value)
                {
                    ReportPropertyChanging("ListCode");
                    _ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                }
            }
        }
        private global::System.String _ListCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ListServDeleteFlag
        {
            get
            {
                return _ListServDeleteFlag;
            }
            set
            {
                // A flag like the others: this class attaches no behaviour to it. Setting it only
                // records the value and reports the change.
                if (_ListServDeleteFlag != value)
                {
                    ReportPropertyChanging("ListServDeleteFlag");
                    _ListServDeleteFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListServDeleteFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ListServDeleteFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MailUseFlag
        {
            get
            {
                return _MailUseFlag;
            }
            set
            {
                // Null and false are not equal under Nullable comparison, so switching from null
                // to false is reported.
                if (_MailUseFlag != value)
                {
                    ReportPropertyChanging("MailUseFlag");
                    _MailUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MailUseFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _MailUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MailUseNumber
        {
            get
            {
                return _MailUseNumber;
            }
            set
            {
                // No range check is done here. Negative numbers or int.MaxValue are stored as
                // given.
                if (_MailUseNumber != value)
                {
                    ReportPropertyChanging("MailUseNumber");
                    _MailUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MailUseNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MailUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Any non-equal string, null included, replaces the stored id and is reported as a
                // change.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // OrganizationId and OrganizationUnitId are separate fields. Setting one never
                // clears or updates the other.
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OriginalListCode
        {
            get
            {
                return _OriginalListCode;
            }
            set
            {
                // Editable like any other property: nothing in this class keeps OriginalListCode
                // fixed after it is first set.
                if (_OriginalListCode != value)
                {
                    ReportPropertyChanging("OriginalListCode");
                    _OriginalListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalListCode");
                }
            }
        }
        private global::System.String _OriginalListCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OriginalSourceCode
        {
            get
            {
                return _OriginalSourceCode;
            }
            set
            {
                // Same null-allowing SetValidValue call as the other string properties, so null
                // clears the stored code.
                if (_OriginalSourceCode != value)
                {
                    ReportPropertyChanging("OriginalSourceCode");
                    _OriginalSourceCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalSourceCode");
                }
            }
        }
        private global::System.String _OriginalSourceCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PhoneUseFlag
        {
            get
            {
                return _PhoneUseFlag;
            }
            set
            {
                // Same guard as the other flags: writing the current value, including null over
                // null, produces no report.
                if (_PhoneUseFlag != value)
                {
                    ReportPropertyChanging("PhoneUseFlag");
                    _PhoneUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PhoneUseFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PhoneUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PhoneUseNumber
        {
            get
            {
                return _PhoneUseNumber;
            }
            set
            {
                // Same Nullable<int> handling as the other use numbers, so 0 and null stay
                // distinct.
                if (_PhoneUseNumber != value)
                {
                    ReportPropertyChanging("PhoneUseNumber");
                    _PhoneUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PhoneUseNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PhoneUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProspectId
        {
            get
            {
                return _ProspectId;
            }
            set
            {
                // A string id, unrelated in this class to MasterCustomerId or SubCustomerId. No
                // member here links them.
                if (_ProspectId != value)
                {
                    ReportPropertyChanging("ProspectId");
                    _ProspectId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProspectId");
                }
            }
        }
        private global::System.String _ProspectId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable here even though the factory always supplies a value. Later assignments
                // may set it to null.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> UnlimitedUseFlag
        {
            get
            {
                return _UnlimitedUseFlag;
            }
            set
            {
                // Stored beside the use numbers, with no rule here that ignores or overrides them
                // when this flag is true.
                if (_UnlimitedUseFlag != value)
                {
                    ReportPropertyChanging("UnlimitedUseFlag");
                    _UnlimitedUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UnlimitedUseFlag");
                }
            }
        }
        /// <summary>
        /// The last scalar backing field. Like the others it is written only through its setter,
        /// apart from serializers that set fields directly.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _UnlimitedUseFlag;
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MarketingListToMarketingListDetail", "MarketingList")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public MarketingList MarketingList
        {
            // Looks up the EntityReference by the full association name and the "MarketingList"
            // role. Both strings must match the model metadata, or the lookup fails.
            get
            {
                // Value is the related MarketingList held in the reference. It is null when none
                // is set or none has been loaded into it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.Base.DataModel.MarketingListToMarketingListDetail", "MarketingList").Value;
            }
            // Assigning Value links this detail to the given MarketingList, replacing any earlier
            // one. Assigning null removes the link from the reference.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.Base.DataModel.MarketingListToMarketingListDetail", "MarketingList").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MarketingList> MarketingListReference
        {
            // Exposes the reference object itself, for work that the related object cannot do,
            // such as loading it or reading whether it is loaded.
            get
            {
                // Same association and role strings as the MarketingList property, so both
                // properties act on one shared reference.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.Base.DataModel.MarketingListToMarketingListDetail", "MarketingList");
            }
            // Setter that lets a deserialized EntityReference be fed back in, since the property
            // is a DataMember.
            set
            {
                // A null reference is ignored without error, leaving the current reference as it
                // was. A non-null one is handed to InitializeRelatedReference for this
                // association.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.Base.DataModel.MarketingListToMarketingListDetail", "MarketingList", value);
                }
            }
        }
        #endregion
    }
    
    #endregion

}

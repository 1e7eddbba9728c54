// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusCommunication")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class CusCommunication : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusCommunication object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CommTypeCodeString">Initial value of the CommTypeCodeString property.</param>
        /// <param name="CommLocationCodeString">Initial value of the CommLocationCodeString property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="DoNotCallDate">Initial value of the DoNotCallDate property.</param>
        /// <param name="DoNotCallFlag">Initial value of the DoNotCallFlag property.</param>
        /// <param name="FormattedPhoneAddress">Initial value of the FormattedPhoneAddress property.</param>
        /// <param name="PhoneAreaCode">Initial value of the PhoneAreaCode property.</param>
        /// <param name="PhoneCountryCode">Initial value of the PhoneCountryCode property.</param>
        /// <param name="PhoneExtension">Initial value of the PhoneExtension property.</param>
        /// <param name="PhoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="PrimaryFlag">Initial value of the PrimaryFlag property.</param>
        /// <param name="PublishFlag">Initial value of the PublishFlag property.</param>
        /// <param name="SearchPhoneAddress">Initial value of the SearchPhoneAddress property.</param>
        /// <param name="UseForDigitalSubscriptionFlag">Initial value of the UseForDigitalSubscriptionFlag property.</param>
        /// <param name="WebMobileDirectory">Initial value of the WebMobileDirectory property.</param>
        public static CusCommunication CreateCusCommunication(global::System.String EntityGUID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String CommTypeCodeString, global::System.String CommLocationCodeString, global::System.String AddedBy, global::System.String ChangedBy, global::System.Boolean ActiveFlag, global::System.DateTime AddedOn, global::System.DateTime ChangedOn, global::System.String Comments, global::System.Int64 ConcurrencyId, global::System.String CountryCode, global::System.DateTime DoNotCallDate, global::System.Boolean DoNotCallFlag, global::System.String FormattedPhoneAddress, global::System.String PhoneAreaCode, global::System.String PhoneCountryCode, global::System.String PhoneExtension, global::System.String PhoneNumber, global::System.Boolean PrimaryFlag, global::System.Boolean PublishFlag, global::System.String SearchPhoneAddress, global::System.Boolean UseForDigitalSubscriptionFlag, global::System.Boolean WebMobileDirectory)
        {
            // Builds the entity through its public setters, not its fields, so each assignment
            // below runs the same equality guard, nullability check, change reports and partial
            // hooks as a later edit would. On a fresh instance the fields hold their defaults:
            // null strings, a SubCustomerId of 0 and null nullable values. Those defaults decide
            // which assignments actually report a change.
            CusCommunication cusCommunication = new CusCommunication();
            // EntityGUID accepts null. Passing null here matches the field's default null, so the
            // setter's guard skips the body and nothing is reported.
            cusCommunication.EntityGUID = EntityGUID;
            // MasterCustomerId is a key member whose setter rejects null. If this argument is null
            // the method throws here, after EntityGUID has already been assigned, and no instance
            // is returned to the caller.
            cusCommunication.MasterCustomerId = MasterCustomerId;
            // The field already defaults to 0, so an argument of 0 fails the setter's inequality
            // test and no change is reported, though the value is still 0. An argument of 3
            // differs from 0, so it is reported and stored.
            cusCommunication.SubCustomerId = SubCustomerId;
            // CommTypeCodeString is another key member that rejects null. Together with
            // MasterCustomerId, SubCustomerId and CommLocationCodeString it forms the composite
            // key declared by the attributes.
            cusCommunication.CommTypeCodeString = CommTypeCodeString;
            // Last of the four key members; a null argument throws here, after all earlier
            // assignments have run.
            cusCommunication.CommLocationCodeString = CommLocationCodeString;
            cusCommunication.AddedBy = AddedBy;
            cusCommunication.ChangedBy = ChangedBy;
            // The parameter is a plain bool but the property is bool?, so the implicit conversion
            // means this factory can never leave ActiveFlag null. Assigning false still differs
            // from the default null, so it is reported and stored as false. Set the property to
            // null afterwards if null is wanted.
            cusCommunication.ActiveFlag = ActiveFlag;
            // The DateTime argument converts to DateTime?, so passing default(DateTime) stores
            // DateTime.MinValue rather than null.
            cusCommunication.AddedOn = AddedOn;
            cusCommunication.ChangedOn = ChangedOn;
            // Comments accepts null. An empty string differs from the default null, so it is
            // reported and stored as an empty string.
            cusCommunication.Comments = Comments;
            // The long argument converts to long?, so passing 0 stores 0, not null. Nothing in
            // this class increments or compares this value.
            cusCommunication.ConcurrencyId = ConcurrencyId;
            cusCommunication.CountryCode = CountryCode;
            // As with AddedOn, the non-nullable DateTime parameter means the factory always stores
            // a date here, never null.
            cusCommunication.DoNotCallDate = DoNotCallDate;
            // A bool argument here always yields a non-null DoNotCallFlag; the factory cannot
            // express "unknown".
            cusCommunication.DoNotCallFlag = DoNotCallFlag;
            cusCommunication.FormattedPhoneAddress = FormattedPhoneAddress;
            cusCommunication.PhoneAreaCode = PhoneAreaCode;
            cusCommunication.PhoneCountryCode = PhoneCountryCode;
            cusCommunication.PhoneExtension = PhoneExtension;
            // An empty string differs from the default null, so it is reported and stored rather
            // than treated as absent.
            cusCommunication.PhoneNumber = PhoneNumber;
            // Like the other flags taken as plain bool, PrimaryFlag leaves the factory with a
            // non-null value.
            cusCommunication.PrimaryFlag = PrimaryFlag;
            cusCommunication.PublishFlag = PublishFlag;
            cusCommunication.SearchPhoneAddress = SearchPhoneAddress;
            cusCommunication.UseForDigitalSubscriptionFlag = UseForDigitalSubscriptionFlag;
            // This is the last setter call, so by this point each property has been assigned from
            // its argument, or left at an identical default.
            cusCommunication.WebMobileDirectory = WebMobileDirectory;
            // Nothing in this method adds the new object to any context or collection.
            return cusCommunication;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            // Returns the backing field directly, with no conversion or side effect.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String inequality compares contents ordinally and case-sensitively. Assigning
                // "abc" over "abc", or null over null, skips the whole block with no hooks and no
                // reports. "ABC" over "abc" passes and is reported.
                if (_EntityGUID != value)
                {
                    // The Changing hook receives the raw incoming value before validation and
                    // before the field changes, so an implementation can still read the old value
                    // from the field.
                    OnEntityGUIDChanging(value);
                    // The Changing report comes before the field write and the Changed report
                    // after it, so listeners see the change bracketed. Moving the write outside
                    // this pair would break that ordering.
                    ReportPropertyChanging("EntityGUID");
                    // Passing true to SetValidValue allows null, so a null EntityGUID is stored as
                    // is.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    // The Changed hook runs last, after the field and both reports are updated, so
                    // it sees the new value.
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for EntityGUID. Writing it directly bypasses the guard, the validation and
        /// both change reports.
        /// </summary>
        private global::System.String _EntityGUID;
        /// <summary>
        /// These are partial method declarations. If no other part of the partial class implements
        /// them, the compiler removes the calls, including evaluation of their arguments.
        /// </summary>
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // The equality guard compares contents ordinally, as for EntityGUID, so
                // reassigning the same customer id raises nothing.
                if (_MasterCustomerId != value)
                {
                    // The hook runs before the null check below, so it can observe a null value
                    // that is about to be rejected.
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Passing false makes SetValidValue throw a ConstraintException on null. In
                    // that case the Changing hook and report have already run, the field keeps its
                    // old value, and no Changed report or Changed hook follows.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for one part of the four-member key. Direct writes skip the null check
        /// that the setter enforces.
        /// </summary>
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // This is a plain integer comparison, so only a different number, such as 0 to 7,
                // runs the block.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Int32 overload of SetValidValue has no nullability flag and returns the
                    // value unchanged. The setter does no range check here, so zero or negative
                    // numbers are accepted.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0 on a new instance, which is why a factory argument of 0 raises no change
        /// report.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommTypeCodeString
        {
            get
            {
                return _CommTypeCodeString;
            }
            set
            {
                // Ordinal, case-sensitive comparison: changing only the letter case of the code
                // counts as a change and is reported.
                if (_CommTypeCodeString != value)
                {
                    OnCommTypeCodeStringChanging(value);
                    ReportPropertyChanging("CommTypeCodeString");
                    // Key member with a false nullability flag, so null throws before the field is
                    // written, leaving the old code in place.
                    _CommTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CommTypeCodeString");
                    OnCommTypeCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for this key member.
        /// </summary>
        private global::System.String _CommTypeCodeString;
        partial void OnCommTypeCodeStringChanging(global::System.String value);
        partial void OnCommTypeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommLocationCodeString
        {
            get
            {
                return _CommLocationCodeString;
            }
            set
            {
                // Same ordinal guard as the other key strings; an equal code is a no-op.
                if (_CommLocationCodeString != value)
                {
                    OnCommLocationCodeStringChanging(value);
                    ReportPropertyChanging("CommLocationCodeString");
                    // Rejects null like the other string key members. An empty string is not null
                    // and passes this check.
                    _CommLocationCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CommLocationCodeString");
                    OnCommLocationCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the fourth key member.
        /// </summary>
        private global::System.String _CommLocationCodeString;
        partial void OnCommLocationCodeStringChanging(global::System.String value);
        partial void OnCommLocationCodeStringChanged();
    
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
                // Reassigning the same user text raises nothing; null to null is also a no-op.
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // The true flag accepts null, so AddedBy can be cleared.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
    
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
            set
            {
                // Same ordinal guard as AddedBy; changing only the letter case counts as a change.
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // The true flag accepts null; this setter sets no value of its own, only what
                    // the caller passes.
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Comparison of nullable bools: null against false or true counts as different,
                // and null against null counts as equal. Going from null to false is therefore
                // reported.
                if (_ActiveFlag != value)
                {
                    OnActiveFlagChanging(value);
                    ReportPropertyChanging("ActiveFlag");
                    // The Nullable<bool> overload of SetValidValue takes no flag and stores null
                    // as given.
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                    OnActiveFlagChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to null. The factory replaces that with a real bool, but later code can set it
        /// back to null.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _ActiveFlag;
        partial void OnActiveFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnActiveFlagChanged();
    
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
                // DateTime equality compares ticks only, not DateTimeKind. Assigning the same
                // instant with a different Kind is treated as unchanged, and the old Kind stays in
                // the field.
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    // The value is stored as given; there is no range or time-zone conversion
                    // here.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AddedOn;
        partial void OnAddedOnChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnAddedOnChanged();
    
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
                // Uses the same tick-only comparison as AddedOn. This setter does not fill in the
                // current time; callers must supply it.
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    // A null value is accepted and stored.
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;
        partial void OnChangedOnChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnChangedOnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                // Ordinal guard: adding or removing trailing whitespace counts as a change and is
                // reported.
                if (_Comments != value)
                {
                    OnCommentsChanging(value);
                    ReportPropertyChanging("Comments");
                    // Accepts null, and has no length check here.
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                    OnCommentsChanged();
                }
            }
        }
        private global::System.String _Comments;
        partial void OnCommentsChanging(global::System.String value);
        partial void OnCommentsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Lifted long comparison: null to 0 counts as a change, and 5 to 5 does not.
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    // Stored unchanged. The attribute marks this only as a nullable non-key
                    // scalar.
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ConcurrencyId;
        partial void OnConcurrencyIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnConcurrencyIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                // Ordinal, case-sensitive comparison, so "us" replacing "US" counts as a change
                // and is reported.
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    // Accepts null; the setter does no format check on the code.
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        partial void OnCountryCodeChanging(global::System.String value);
        partial void OnCountryCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> DoNotCallDate
        {
            get
            {
                return _DoNotCallDate;
            }
            set
            {
                // Tick-only DateTime comparison applies here too, so a DateTimeKind difference
                // alone does not trigger a report.
                if (_DoNotCallDate != value)
                {
                    OnDoNotCallDateChanging(value);
                    ReportPropertyChanging("DoNotCallDate");
                    // Null is accepted, so the date can be cleared independently of DoNotCallFlag;
                    // the class does not link the two.
                    _DoNotCallDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotCallDate");
                    OnDoNotCallDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _DoNotCallDate;
        partial void OnDoNotCallDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnDoNotCallDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DoNotCallFlag
        {
            get
            {
                return _DoNotCallFlag;
            }
            set
            {
                // Going from null to false is a reported change, while setting false twice reports
                // only once.
                if (_DoNotCallFlag != value)
                {
                    OnDoNotCallFlagChanging(value);
                    ReportPropertyChanging("DoNotCallFlag");
                    // Stored as given; nothing ties this flag to DoNotCallDate.
                    _DoNotCallFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotCallFlag");
                    OnDoNotCallFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DoNotCallFlag;
        partial void OnDoNotCallFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDoNotCallFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FormattedPhoneAddress
        {
            get
            {
                return _FormattedPhoneAddress;
            }
            set
            {
                // Ordinal comparison; whitespace or punctuation differences count as changes.
                if (_FormattedPhoneAddress != value)
                {
                    OnFormattedPhoneAddressChanging(value);
                    ReportPropertyChanging("FormattedPhoneAddress");
                    // Accepts null, and the setter does not derive this value from the phone
                    // parts.
                    _FormattedPhoneAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedPhoneAddress");
                    OnFormattedPhoneAddressChanged();
                }
            }
        }
        private global::System.String _FormattedPhoneAddress;
        partial void OnFormattedPhoneAddressChanging(global::System.String value);
        partial void OnFormattedPhoneAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneAreaCode
        {
            get
            {
                return _PhoneAreaCode;
            }
            set
            {
                // String guard as elsewhere: an equal area code string is a no-op.
                if (_PhoneAreaCode != value)
                {
                    OnPhoneAreaCodeChanging(value);
                    ReportPropertyChanging("PhoneAreaCode");
                    // Accepts null and any length; no digit check is made.
                    _PhoneAreaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneAreaCode");
                    OnPhoneAreaCodeChanged();
                }
            }
        }
        private global::System.String _PhoneAreaCode;
        partial void OnPhoneAreaCodeChanging(global::System.String value);
        partial void OnPhoneAreaCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneCountryCode
        {
            get
            {
                return _PhoneCountryCode;
            }
            set
            {
                // Ordinal guard; "1" and "01" are different strings and the change is reported.
                if (_PhoneCountryCode != value)
                {
                    OnPhoneCountryCodeChanging(value);
                    ReportPropertyChanging("PhoneCountryCode");
                    // Accepts null; this setter does not check it against CountryCode.
                    _PhoneCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneCountryCode");
                    OnPhoneCountryCodeChanged();
                }
            }
        }
        private global::System.String _PhoneCountryCode;
        partial void OnPhoneCountryCodeChanging(global::System.String value);
        partial void OnPhoneCountryCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneExtension
        {
            get
            {
                return _PhoneExtension;
            }
            set
            {
                // An empty string and null count as different values here.
                if (_PhoneExtension != value)
                {
                    OnPhoneExtensionChanging(value);
                    ReportPropertyChanging("PhoneExtension");
                    // Null is accepted.
                    _PhoneExtension = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneExtension");
                    OnPhoneExtensionChanged();
                }
            }
        }
        private global::System.String _PhoneExtension;
        partial void OnPhoneExtensionChanging(global::System.String value);
        partial void OnPhoneExtensionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                // Ordinal comparison: "555 1234" and "5551234" differ, so the change is reported.
                if (_PhoneNumber != value)
                {
                    OnPhoneNumberChanging(value);
                    ReportPropertyChanging("PhoneNumber");
                    // Accepts null, and does not update FormattedPhoneAddress or
                    // SearchPhoneAddress.
                    _PhoneNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    OnPhoneNumberChanged();
                }
            }
        }
        private global::System.String _PhoneNumber;
        partial void OnPhoneNumberChanging(global::System.String value);
        partial void OnPhoneNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PrimaryFlag
        {
            get
            {
                return _PrimaryFlag;
            }
            set
            {
                // Lifted bool comparison, so null and false are distinct values here.
                if (_PrimaryFlag != value)
                {
                    OnPrimaryFlagChanging(value);
                    ReportPropertyChanging("PrimaryFlag");
                    // Stored as given. This class does not clear PrimaryFlag on any other record
                    // when one is set.
                    _PrimaryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrimaryFlag");
                    OnPrimaryFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PrimaryFlag;
        partial void OnPrimaryFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnPrimaryFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PublishFlag
        {
            get
            {
                return _PublishFlag;
            }
            set
            {
                // Going from null to true, or from false to true, is reported; true to true is
                // not.
                if (_PublishFlag != value)
                {
                    OnPublishFlagChanging(value);
                    ReportPropertyChanging("PublishFlag");
                    // Null is accepted and stored.
                    _PublishFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PublishFlag");
                    OnPublishFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PublishFlag;
        partial void OnPublishFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnPublishFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SearchPhoneAddress
        {
            get
            {
                return _SearchPhoneAddress;
            }
            set
            {
                // Ordinal, case-sensitive guard like the other strings.
                if (_SearchPhoneAddress != value)
                {
                    OnSearchPhoneAddressChanging(value);
                    ReportPropertyChanging("SearchPhoneAddress");
                    // Accepts null, and does not compute this value from the phone fields.
                    _SearchPhoneAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchPhoneAddress");
                    OnSearchPhoneAddressChanged();
                }
            }
        }
        private global::System.String _SearchPhoneAddress;
        partial void OnSearchPhoneAddressChanging(global::System.String value);
        partial void OnSearchPhoneAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> UseForDigitalSubscriptionFlag
        {
            get
            {
                return _UseForDigitalSubscriptionFlag;
            }
            set
            {
                // Nullable bool guard: only a value that differs, counting null as its own value,
                // runs the block.
                if (_UseForDigitalSubscriptionFlag != value)
                {
                    OnUseForDigitalSubscriptionFlagChanging(value);
                    ReportPropertyChanging("UseForDigitalSubscriptionFlag");
                    // Stored unchanged; null is allowed.
                    _UseForDigitalSubscriptionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseForDigitalSubscriptionFlag");
                    OnUseForDigitalSubscriptionFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _UseForDigitalSubscriptionFlag;
        partial void OnUseForDigitalSubscriptionFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnUseForDigitalSubscriptionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> WebMobileDirectory
        {
            get
            {
                return _WebMobileDirectory;
            }
            set
            {
                // Same lifted comparison as the other flags, the last of the tracked properties.
                if (_WebMobileDirectory != value)
                {
                    OnWebMobileDirectoryChanging(value);
                    ReportPropertyChanging("WebMobileDirectory");
                    // The Nullable<bool> overload stores the value as given, including null.
                    _WebMobileDirectory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebMobileDirectory");
                    OnWebMobileDirectoryChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to null. The factory always replaces it with a non-null bool, because its
        /// parameter is a plain bool.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _WebMobileDirectory;
        partial void OnWebMobileDirectoryChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnWebMobileDirectoryChanged();
        #endregion
    
    }
}

/*
 * Holds one marketing list detail row as an Entity Framework entity: a key, added and changed
 * names and times, per-channel use flags and counts, customer and list codes, and a link to a
 * parent MarketingList. The static factory fills every scalar property through its public setter,
 * so values built there pass the same checks and notifications as later edits. Each scalar setter
 * follows one fixed sequence: compare with the backing field, report that the change is starting,
 * store the value after SetValidValue, then report that it is finished. That sequence is how the
 * inherited change tracking learns which columns changed. The parent link has no field of its own;
 * both navigation properties read and write it through the relationship manager by association and
 * role name, so those strings must match the model.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MarketingListDetail")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class MarketingListDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create A MarketingListDetail object with required fields
        /// </summary>
        public static MarketingListDetail CreateMarketingListDetail(global::System.Int64 MarketingListDetailId, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.Boolean CombinedUseFlag, global::System.Int32 CombinedUseNumber, global::System.Int64 ConcurrencyId, global::System.String CustomerProspectAddress, global::System.Boolean EmailUseFlag, global::System.Int32 EmailUseNumber, global::System.Boolean FaxUseFlag, global::System.Int32 FaxUseNumber, global::System.String ListCode, global::System.Boolean ListServDeleteFlag, global::System.Boolean MailUseFlag, global::System.Int32 MailUseNumber, global::System.String MasterCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String OriginalListCode, global::System.String OriginalSourceCode, global::System.Boolean PhoneUseFlag, global::System.Int32 PhoneUseNumber, global::System.String ProspectId, global::System.Int32 SubCustomerId, global::System.Boolean UnlimitedUseFlag)
        {
            // Starts from the parameterless constructor and then assigns each argument through its
            // property, so every setter below runs. Nothing here attaches the new object to a
            // context, so the caller must add it to one before it can be saved.
            MarketingListDetail marketingListDetail = new MarketingListDetail();
            // The key parameter is a plain long. The field starts at 0, so an argument of 0 leaves
            // the setter's guard false and no change is reported for the key.
            marketingListDetail.MarketingListDetailId = MarketingListDetailId;
            marketingListDetail.AddedBy = AddedBy;
            // AddedOn arrives as a DateTime but the property is nullable. The value converts
            // implicitly, so the factory always leaves AddedOn set, and only a later setter call
            // can make it null.
            marketingListDetail.AddedOn = AddedOn;
            marketingListDetail.ChangedBy = ChangedBy;
            marketingListDetail.ChangedOn = ChangedOn;
            // Each flag and count argument is a non-nullable bool or int. For example, passing
            // false and 0 stores false and 0, not null: each Nullable backing field starts as
            // null, which differs from both, so both setters report a change.
            marketingListDetail.CombinedUseFlag = CombinedUseFlag;
            marketingListDetail.CombinedUseNumber = CombinedUseNumber;
            // ConcurrencyId arrives as a long and is stored as a long?, like the other value
            // arguments. Nothing in this method reads, increments or checks it.
            marketingListDetail.ConcurrencyId = ConcurrencyId;
            // String arguments are stored as given. Null is accepted because each string setter
            // calls SetValidValue with nullability allowed. A null argument meets a field that
            // already holds null, so the guard is false and nothing is reported.
            marketingListDetail.CustomerProspectAddress = CustomerProspectAddress;
            marketingListDetail.EmailUseFlag = EmailUseFlag;
            marketingListDetail.EmailUseNumber = EmailUseNumber;
            marketingListDetail.FaxUseFlag = FaxUseFlag;
            marketingListDetail.FaxUseNumber = FaxUseNumber;
            // ListCode and OriginalListCode are separate arguments and separate fields, and
            // neither is derived from the other here.
            marketingListDetail.ListCode = ListCode;
            marketingListDetail.ListServDeleteFlag = ListServDeleteFlag;
            marketingListDetail.MailUseFlag = MailUseFlag;
            marketingListDetail.MailUseNumber = MailUseNumber;
            marketingListDetail.MasterCustomerId = MasterCustomerId;
            marketingListDetail.OrganizationId = OrganizationId;
            marketingListDetail.OrganizationUnitId = OrganizationUnitId;
            marketingListDetail.OriginalListCode = OriginalListCode;
            marketingListDetail.OriginalSourceCode = OriginalSourceCode;
            marketingListDetail.PhoneUseFlag = PhoneUseFlag;
            marketingListDetail.PhoneUseNumber = PhoneUseNumber;
            marketingListDetail.ProspectId = ProspectId;
            // SubCustomerId is an int parameter stored in an int? property, so the factory always
            // gives it a value; for example, 0 is stored as 0 rather than null.
            marketingListDetail.SubCustomerId = SubCustomerId;
            marketingListDetail.UnlimitedUseFlag = UnlimitedUseFlag;
            // Returns the filled instance with its MarketingList link still empty; that link is
            // set only through the navigation properties.
            return marketingListDetail;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 MarketingListDetailId
        {
            get
            {
                return this._MarketingListDetailId;
            }
            set
            {
                // Equal values are skipped, so reassigning the same key raises no change events
                // and does not mark the key as modified.
                if (this._MarketingListDetailId != value)
                {
                    // The changing report comes before the field write so the tracker can still
                    // see the old value. If the two steps were swapped, the new value would be
                    // reported as if it were the original.
                    this.ReportPropertyChanging("MarketingListDetailId");
                    // For a value type, SetValidValue returns the value unchanged. The call keeps
                    // every scalar setter on the same pattern.
                    this._MarketingListDetailId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    // The changed report follows the write, so any listener that reads the
                    // property at that point sees the new key.
                    this.ReportPropertyChanged("MarketingListDetailId");
                }
            }
        }
        /// <summary>
        /// Starts at 0. Its attribute is the only one in this class that marks a property as the
        /// entity key and as non-nullable; every other scalar property is marked nullable.
        /// </summary>
        private global::System.Int64 _MarketingListDetailId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddedBy
        {
            get
            {
                return this._AddedBy;
            }
            set
            {
                // String != compares contents, not references. An equal string held in a different
                // instance therefore changes nothing, while null and the empty string count as
                // different values.
                if (this._AddedBy != value)
                {
                    this.ReportPropertyChanging("AddedBy");
                    // Passing true lets null through. With false, SetValidValue would throw a
                    // ConstraintException for a null value.
                    this._AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        /// <summary>
        /// Null until set, which matches both the nullable attribute and the true passed to
        /// SetValidValue.
        /// </summary>
        private global::System.String _AddedBy;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return this._AddedOn;
            }
            set
            {
                // Lifted comparison on DateTime?: null against null is equal, so clearing an empty
                // value does nothing. Null against any date, or two different dates, counts as a
                // change.
                if (this._AddedOn != value)
                {
                    this.ReportPropertyChanging("AddedOn");
                    this._AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AddedOn");
                }
            }
        }
        /// <summary>
        /// Starts as null, so an entity built with the constructor instead of the factory has no
        /// added time until one is assigned.
        /// </summary>
        private Nullable<global::System.DateTime> _AddedOn;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ChangedBy
        {
            get
            {
                return this._ChangedBy;
            }
            set
            {
                if (this._ChangedBy != value)
                {
                    this.ReportPropertyChanging("ChangedBy");
                    // Like AddedBy, this accepts null; the second argument only controls whether
                    // null is rejected, not any trimming or length check.
                    this._ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return this._ChangedOn;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. For example, a Local value
                // and a Utc value with the same ticks count as equal, and no change is reported.
                if (this._ChangedOn != value)
                {
                    this.ReportPropertyChanging("ChangedOn");
                    this._ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ChangedOn");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always fills it from its DateTime argument.
        /// </summary>
        private Nullable<global::System.DateTime> _ChangedOn;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> CombinedUseFlag
        {
            get
            {
                return this._CombinedUseFlag;
            }
            set
            {
                // A bool? has three distinct states: true, false and null. Setting false over null
                // reports a change even though code calling GetValueOrDefault would read false
                // either way.
                if (this._CombinedUseFlag != value)
                {
                    this.ReportPropertyChanging("CombinedUseFlag");
                    this._CombinedUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CombinedUseFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _CombinedUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> CombinedUseNumber
        {
            get
            {
                return this._CombinedUseNumber;
            }
            set
            {
                // Any int is accepted, including negative numbers and zero; the setter checks no
                // range and does not look at CombinedUseFlag.
                if (this._CombinedUseNumber != value)
                {
                    this.ReportPropertyChanging("CombinedUseNumber");
                    this._CombinedUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CombinedUseNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _CombinedUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return this._ConcurrencyId;
            }
            set
            {
                // Nothing in this class updates this value when other properties change. It is
                // stored and reported like any other column.
                if (this._ConcurrencyId != value)
                {
                    this.ReportPropertyChanging("ConcurrencyId");
                    this._ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        /// <summary>
        /// Null until set. The factory always gives it a value because its parameter is a
        /// non-nullable long.
        /// </summary>
        private Nullable<global::System.Int64> _ConcurrencyId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CustomerProspectAddress
        {
            get
            {
                return this._CustomerProspectAddress;
            }
            set
            {
                // The address is one string. The setter does no length or format check beyond
                // allowing null.
                if (this._CustomerProspectAddress != value)
                {
                    this.ReportPropertyChanging("CustomerProspectAddress");
                    this._CustomerProspectAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerProspectAddress");
                }
            }
        }
        private global::System.String _CustomerProspectAddress;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> EmailUseFlag
        {
            get
            {
                return this._EmailUseFlag;
            }
            set
            {
                // EmailUseFlag and EmailUseNumber are set independently. Turning the flag off
                // leaves the number as it was, and no setter here keeps the pair consistent.
                if (this._EmailUseFlag != value)
                {
                    this.ReportPropertyChanging("EmailUseFlag");
                    this._EmailUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("EmailUseFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _EmailUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> EmailUseNumber
        {
            get
            {
                return this._EmailUseNumber;
            }
            set
            {
                // Changing only the count reports only EmailUseNumber as modified; the flag's
                // state is untouched.
                if (this._EmailUseNumber != value)
                {
                    this.ReportPropertyChanging("EmailUseNumber");
                    this._EmailUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("EmailUseNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _EmailUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> FaxUseFlag
        {
            get
            {
                return this._FaxUseFlag;
            }
            set
            {
                // Same three-state comparison as the other flags, so false over null counts as a
                // change.
                if (this._FaxUseFlag != value)
                {
                    this.ReportPropertyChanging("FaxUseFlag");
                    this._FaxUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("FaxUseFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _FaxUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> FaxUseNumber
        {
            get
            {
                return this._FaxUseNumber;
            }
            set
            {
                // An assignment of null over a stored count reports a change and clears it. The
                // factory cannot produce a null here, but this setter can.
                if (this._FaxUseNumber != value)
                {
                    this.ReportPropertyChanging("FaxUseNumber");
                    this._FaxUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("FaxUseNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _FaxUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ListCode
        {
            get
            {
                return this._ListCode;
            }
            set
            {
                // The comparison is exact and ordinal, so codes that differ only in letter case
                // count as different and are reported.
                if (this._ListCode != value)
                {
                    this.ReportPropertyChanging("ListCode");
                    this._ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ListCode");
                }
            }
        }
        /// <summary>
        /// Null until set. It has no link to the MarketingList navigation property, which goes
        /// through the relationship manager instead.
        /// </summary>
        private global::System.String _ListCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> ListServDeleteFlag
        {
            get
            {
                return this._ListServDeleteFlag;
            }
            set
            {
                // Setting this flag only records the value. Nothing in this entity removes or
                // hides the row when the flag is true.
                if (this._ListServDeleteFlag != value)
                {
                    this.ReportPropertyChanging("ListServDeleteFlag");
                    this._ListServDeleteFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ListServDeleteFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ListServDeleteFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> MailUseFlag
        {
            get
            {
                return this._MailUseFlag;
            }
            set
            {
                // MailUseFlag follows the same independent pattern as the other channel flags,
                // with no check against MailUseNumber.
                if (this._MailUseFlag != value)
                {
                    this.ReportPropertyChanging("MailUseFlag");
                    this._MailUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MailUseFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _MailUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> MailUseNumber
        {
            get
            {
                return this._MailUseNumber;
            }
            set
            {
                // Each channel count is stored as given, so for example MailUseNumber can hold 5
                // while MailUseFlag is false.
                if (this._MailUseNumber != value)
                {
                    this.ReportPropertyChanging("MailUseNumber");
                    this._MailUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MailUseNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _MailUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return this._MasterCustomerId;
            }
            set
            {
                // Identifiers such as this one are plain strings with no format check; an empty
                // string is stored and compared as a distinct value from null.
                if (this._MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        /// <summary>
        /// Null until set; this property and ProspectId are independent fields, and neither setter
        /// checks the other.
        /// </summary>
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrganizationId
        {
            get
            {
                return this._OrganizationId;
            }
            set
            {
                // OrganizationId and OrganizationUnitId are separate columns, and nothing here
                // requires one to be set when the other is.
                if (this._OrganizationId != value)
                {
                    this.ReportPropertyChanging("OrganizationId");
                    this._OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return this._OrganizationUnitId;
            }
            set
            {
                // An unchanged unit id is skipped by the guard, so rewriting the same value leaves
                // it unmodified in the tracker.
                if (this._OrganizationUnitId != value)
                {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    this._OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OriginalListCode
        {
            get
            {
                return this._OriginalListCode;
            }
            set
            {
                // Kept separate from ListCode. Changing ListCode later does not update this value,
                // and setting this one does not affect ListCode.
                if (this._OriginalListCode != value)
                {
                    this.ReportPropertyChanging("OriginalListCode");
                    this._OriginalListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OriginalListCode");
                }
            }
        }
        private global::System.String _OriginalListCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OriginalSourceCode
        {
            get
            {
                return this._OriginalSourceCode;
            }
            set
            {
                if (this._OriginalSourceCode != value)
                {
                    this.ReportPropertyChanging("OriginalSourceCode");
                    // Allows null through SetValidValue like the other string columns; the factory
                    // passes whatever its argument holds.
                    this._OriginalSourceCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OriginalSourceCode");
                }
            }
        }
        private global::System.String _OriginalSourceCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> PhoneUseFlag
        {
            get
            {
                return this._PhoneUseFlag;
            }
            set
            {
                // PhoneUseFlag follows the same pattern as the other channel flags.
                if (this._PhoneUseFlag != value)
                {
                    this.ReportPropertyChanging("PhoneUseFlag");
                    this._PhoneUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PhoneUseFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _PhoneUseFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> PhoneUseNumber
        {
            get
            {
                return this._PhoneUseNumber;
            }
            set
            {
                // The count is stored as given. No setter here compares it to PhoneUseFlag or
                // UnlimitedUseFlag.
                if (this._PhoneUseNumber != value)
                {
                    this.ReportPropertyChanging("PhoneUseNumber");
                    this._PhoneUseNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PhoneUseNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _PhoneUseNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProspectId
        {
            get
            {
                return this._ProspectId;
            }
            set
            {
                // Comparing strings by content means assigning the same prospect id again causes
                // no change report.
                if (this._ProspectId != value)
                {
                    this.ReportPropertyChanging("ProspectId");
                    this._ProspectId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProspectId");
                }
            }
        }
        private global::System.String _ProspectId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return this._SubCustomerId;
            }
            set
            {
                // The comparison is lifted to int?, so assigning 0 to an unset SubCustomerId
                // counts as a change because null is not equal to 0.
                if (this._SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> UnlimitedUseFlag
        {
            get
            {
                return this._UnlimitedUseFlag;
            }
            set
            {
                // Not linked to any of the use counts. Setting it to true leaves every channel
                // number and flag unchanged.
                if (this._UnlimitedUseFlag != value)
                {
                    this.ReportPropertyChanging("UnlimitedUseFlag");
                    this._UnlimitedUseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("UnlimitedUseFlag");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always sets it from a plain bool.
        /// </summary>
        private Nullable<global::System.Boolean> _UnlimitedUseFlag;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MarketingListToMarketingListDetail", "MarketingList")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public MarketingList MarketingList
        {
            // Reads the parent through the relationship manager by fully qualified association
            // name and target role. A typo in either string fails only at run time. XmlSerializer
            // and SOAP serialization skip this property, but DataContract serialization includes
            // it.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MarketingListToMarketingListDetail", "MarketingList").Value;
            }
            // Assigning Value relates this detail to the given list, and assigning null removes
            // the relation. The relationship manager holds the link, not a field of this class.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MarketingListToMarketingListDetail", "MarketingList").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MarketingList> MarketingListReference
        {
            // Returns the EntityReference itself, which a caller can use to Load the parent or to
            // read its EntityKey without loading the parent object.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MarketingListToMarketingListDetail", "MarketingList");
            }
            // Because the property is a data member, DataContract deserialization can call this
            // setter. InitializeRelatedReference binds the supplied reference to this entity's
            // relationship manager for the named association.
            set
            {
                // A null assignment is ignored and the existing reference stays in place. To clear
                // the parent, set MarketingList to null instead.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MarketingList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MarketingListToMarketingListDetail", "MarketingList", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    
}

/*
 * Hold the parameters and results of two requests as entity objects that serialize for data
 * contracts, binary and XML. Two input classes carry search and profile-lookup parameters, and an
 * output class carries lookup results as plain strings, a flag and three related collections. Each
 * class has a static factory that assigns every scalar through its public setter. Each setter
 * skips equal values, reports the coming change, stores the value through
 * StructuralObject.SetValidValue, then reports the completed change. The output collections live
 * in the relationship manager rather than in fields, and are looked up by relationship name and
 * role.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetProductListWithSearchInput")]
    public class MobileGetProductListWithSearchInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetProductListWithSearchInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="IsStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="QualifiedRateStructure">Initial value of the QualifiedRateStructure property.</param>
        /// <param name="SearchTerm">Initial value of the SearchTerm property.</param>
        /// <param name="FeaturedProductsOnly">Initial value of the FeaturedProductsOnly property.</param>
        public static MobileGetProductListWithSearchInput CreateMobileGetProductListWithSearchInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsMember, global::System.Boolean IsStaffMember, global::System.Int32 ItemsPerPage, global::System.String OrgID, global::System.String OrgUnitID, global::System.String ProductClassCode, global::System.Int32 StartIndex, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructure, global::System.String SearchTerm, global::System.Boolean FeaturedProductsOnly)
        {
            // Creates the object with the parameterless constructor and then assigns through the
            // setters, not the backing fields, so each factory value passes the same equality
            // test, change reports and SetValidValue call as a later assignment would.
            MobileGetProductListWithSearchInput mobileGetProductListWithSearchInput = new MobileGetProductListWithSearchInput();
            // Every field starts null, and the setter returns early when the value equals the
            // field, so a null InternalKey passed here never reaches SetValidValue. The key's
            // non-null check does not run, and the new object keeps a null key without error.
            mobileGetProductListWithSearchInput.InternalKey = InternalKey;
            // A null NavigationKey is skipped the same way (null equals the initial null), so no
            // change is reported for it.
            mobileGetProductListWithSearchInput.NavigationKey = NavigationKey;
            // The Boolean argument is widened to bool?, and false differs from the initial null. A
            // false passed here is stored and reported, and after the factory IsMember always has
            // a value.
            mobileGetProductListWithSearchInput.IsMember = IsMember;
            mobileGetProductListWithSearchInput.IsStaffMember = IsStaffMember;
            // The Int32 argument becomes Nullable<Int32>. Even 0 differs from the initial null, so
            // ItemsPerPage 0 is stored as 0 and both change reports fire.
            mobileGetProductListWithSearchInput.ItemsPerPage = ItemsPerPage;
            mobileGetProductListWithSearchInput.OrgID = OrgID;
            mobileGetProductListWithSearchInput.OrgUnitID = OrgUnitID;
            mobileGetProductListWithSearchInput.ProductClassCode = ProductClassCode;
            // StartIndex is stored as given, with no check against ItemsPerPage: StartIndex 25
            // with ItemsPerPage 10 is kept exactly as passed.
            mobileGetProductListWithSearchInput.StartIndex = StartIndex;
            // MasterCustomerId (a string) and SubCustomerId (an int) are set one after the other,
            // but nothing here checks that they belong together or that either is non-empty.
            mobileGetProductListWithSearchInput.MasterCustomerId = MasterCustomerId;
            mobileGetProductListWithSearchInput.SubCustomerId = SubCustomerId;
            mobileGetProductListWithSearchInput.QualifiedRateStructure = QualifiedRateStructure;
            mobileGetProductListWithSearchInput.SearchTerm = SearchTerm;
            // FeaturedProductsOnly is the last setter. Each setter is independent, so the order of
            // these assignments changes nothing in the resulting values.
            mobileGetProductListWithSearchInput.FeaturedProductsOnly = FeaturedProductsOnly;
            // The caller gets the filled object. Properties that this factory does not list keep
            // their default of null.
            return mobileGetProductListWithSearchInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // Returns the backing field as stored, with no default substitution. An object built
            // with new instead of the factory reports null here until a setter runs.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality is ordinal, so writing equal text does nothing, while "abc" to
                // "ABC" counts as a change and runs the full reporting sequence below.
                if (_InternalKey != value)
                {
                    // Reported while _InternalKey still holds the old value. The changed report
                    // after the store pairs with it around the single write, so listeners see the
                    // state before and after.
                    ReportPropertyChanging("InternalKey");
                    // False marks the key as non-nullable, so a null reaching this call throws
                    // after the changing report above. Trace: key "K1", then set null: "K1" !=
                    // null, changing is reported, SetValidValue throws, the field stays "K1" and
                    // no changed report follows.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Starts null. The setter's early return depends on that, which is why an initial null key
        /// is accepted silently while a later null replacement throws.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Unlike the key, clearing this value is a real change that is accepted: "N1" to
                // null passes the test and is stored.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True allows null, so the call hands the value back unchanged. No length or
                    // format check happens here.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                // Lifted comparison on bool?: null to false differs, so both reports fire. False
                // to false is equal and skips them. True to null also differs.
                if (_IsMember != value)
                {
                    ReportPropertyChanging("IsMember");
                    // This overload takes no nullability flag and accepts null, so IsMember can be
                    // reset to the unset state by assigning null.
                    _IsMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                }
            }
        }
        /// <summary>
        /// Holds one of three states: null before any assignment, then true or false. The factory
        /// always leaves it true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IsMember;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsStaffMember
        {
            get
            {
                return _IsStaffMember;
            }
            set
            {
                // Assigning null after true passes this test (true != null), clears the flag and
                // reports the change. Only a direct assignment can produce that null state, never
                // the factory, whose parameter is a plain Boolean.
                if (_IsStaffMember != value)
                {
                    ReportPropertyChanging("IsStaffMember");
                    _IsStaffMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                }
            }
        }
        /// <summary>
        /// Separate from _IsMember, and no rule here links the two flags: both may be true at once.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IsStaffMember;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // Compares Nullable<Int32> values by HasValue and then value, so 10 to 10 is
                // skipped, and 10 to null or null to 0 is reported and stored.
                if (_ItemsPerPage != value)
                {
                    ReportPropertyChanging("ItemsPerPage");
                    // No range limit is applied: 0 and -5 are stored exactly as given.
                    _ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        /// <summary>
        /// Null here means the property was never set or was cleared, which is distinct from 0.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                // Whitespace is part of the comparison: " 10" and "10" differ, so swapping one for
                // the other is reported and stored with the space kept.
                if (_OrgID != value)
                {
                    ReportPropertyChanging("OrgID");
                    _OrgID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                }
            }
        }
        private global::System.String _OrgID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgUnitID
        {
            get
            {
                return _OrgUnitID;
            }
            set
            {
                // Set independently of OrgID. This class does not require both to be present or
                // check that they match each other.
                if (_OrgUnitID != value)
                {
                    ReportPropertyChanging("OrgUnitID");
                    _OrgUnitID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private global::System.String _OrgUnitID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    ReportPropertyChanging("ProductClassCode");
                    // Only the null rule is passed to SetValidValue, and null is allowed, so any
                    // text, including very long text, is stored unchanged.
                    _ProductClassCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                }
            }
        }
        private global::System.String _ProductClassCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                // Same lifted comparison as ItemsPerPage. Setting StartIndex from null to 0 counts
                // as a change and fires both reports.
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    // Nothing here checks for negative values: -1 is stored as -1.
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Ordinal text comparison, so identifiers that differ only in case or padding are
                // treated as different values and replace each other.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable int kept beside the string MasterCustomerId. SubCustomerId 0 is stored
                // and is not the same as null.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String QualifiedRateStructure
        {
            get
            {
                return _QualifiedRateStructure;
            }
            set
            {
                // The structure value is stored as opaque text, and no parsing or lookup happens
                // in this class.
                if (_QualifiedRateStructure != value)
                {
                    ReportPropertyChanging("QualifiedRateStructure");
                    _QualifiedRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructure");
                }
            }
        }
        private global::System.String _QualifiedRateStructure;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SearchTerm
        {
            get
            {
                return _SearchTerm;
            }
            set
            {
                // No trimming is done: "shoes " and "shoes" differ, so replacing one with the
                // other reports a change and keeps the trailing space.
                if (_SearchTerm != value)
                {
                    ReportPropertyChanging("SearchTerm");
                    // Nullable text: assigning null clears the term, and an unset term stays null.
                    _SearchTerm = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchTerm");
                }
            }
        }
        private global::System.String _SearchTerm;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> FeaturedProductsOnly
        {
            get
            {
                return _FeaturedProductsOnly;
            }
            set
            {
                // Three-valued filter flag. Null, true and false are all distinct, so each
                // transition between them is reported.
                if (_FeaturedProductsOnly != value)
                {
                    ReportPropertyChanging("FeaturedProductsOnly");
                    _FeaturedProductsOnly = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FeaturedProductsOnly");
                }
            }
        }
        /// <summary>
        /// Null only until the first assignment when the object comes from the factory, since its
        /// parameter is a plain Boolean.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _FeaturedProductsOnly;
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetProfileInput")]
    public class MobileGetProfileInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetProfileInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="ReqMasterCustomerId">Initial value of the ReqMasterCustomerId property.</param>
        /// <param name="ReqSubCustomerId">Initial value of the ReqSubCustomerId property.</param>
        /// <param name="IsStaff">Initial value of the IsStaff property.</param>
        /// <param name="RecordType">Initial value of the RecordType property.</param>
        public static MobileGetProfileInput CreateMobileGetProfileInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String ReqMasterCustomerId, global::System.Int32 ReqSubCustomerId, global::System.Boolean IsStaff, global::System.String RecordType)
        {
            // Builds the profile input through its setters in the same way as the search input. A
            // null InternalKey passes silently for the same reason: the field starts null and
            // equal values skip the setter body.
            MobileGetProfileInput mobileGetProfileInput = new MobileGetProfileInput();
            mobileGetProfileInput.InternalKey = InternalKey;
            mobileGetProfileInput.NavigationKey = NavigationKey;
            // The plain customer pair and the Req-prefixed pair are stored separately. Passing
            // identical values for both pairs is allowed, and nothing compares them.
            mobileGetProfileInput.MasterCustomerId = MasterCustomerId;
            mobileGetProfileInput.SubCustomerId = SubCustomerId;
            mobileGetProfileInput.ReqMasterCustomerId = ReqMasterCustomerId;
            // ReqSubCustomerId is widened from Int32, so even 0 is stored and reported, and the
            // property always has a value after the factory.
            mobileGetProfileInput.ReqSubCustomerId = ReqSubCustomerId;
            // IsStaff becomes a bool? holding true or false, never null, when set from here.
            mobileGetProfileInput.IsStaff = IsStaff;
            // RecordType may be null, and a null simply leaves the initial null in place without
            // any reports.
            mobileGetProfileInput.RecordType = RecordType;
            return mobileGetProfileInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal text skips the body. A different non-null key replaces the old one after
                // both reports.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Same non-nullable rule as the search input's key: replacing a non-null key
                    // with null throws here, after the changing report. Nothing in this class
                    // checks that keys are unique across instances.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Ordinal comparison as in the other string setters, so "M1" to "m1" is a change.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Null to a number or a number to null both pass this test, so the value can be
                // cleared.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ReqMasterCustomerId
        {
            get
            {
                return _ReqMasterCustomerId;
            }
            set
            {
                // Independent of MasterCustomerId: changing one never touches the other.
                if (_ReqMasterCustomerId != value)
                {
                    ReportPropertyChanging("ReqMasterCustomerId");
                    _ReqMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReqMasterCustomerId");
                }
            }
        }
        private global::System.String _ReqMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> ReqSubCustomerId
        {
            get
            {
                return _ReqSubCustomerId;
            }
            set
            {
                // Same lifted comparison on Nullable<Int32>. 7 to 7 is skipped and 7 to 8 is
                // reported.
                if (_ReqSubCustomerId != value)
                {
                    ReportPropertyChanging("ReqSubCustomerId");
                    _ReqSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReqSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ReqSubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsStaff
        {
            get
            {
                return _IsStaff;
            }
            set
            {
                // Setting false on a new object that skipped the factory is a change from null and
                // is reported.
                if (_IsStaff != value)
                {
                    ReportPropertyChanging("IsStaff");
                    _IsStaff = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaff");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsStaff;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Null is accepted, and the text is kept verbatim with no check against any
                    // fixed set of record types.
                    _RecordType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordType");
                }
            }
        }
        private global::System.String _RecordType;
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetProfileOutput")]
    public class MobileGetProfileOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetProfileOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AddressTypeList">Initial value of the AddressTypeList property.</param>
        /// <param name="CommunicationLocationList">Initial value of the CommunicationLocationList property.</param>
        /// <param name="EmailLocationList">Initial value of the EmailLocationList property.</param>
        /// <param name="URLLocationList">Initial value of the URLLocationList property.</param>
        /// <param name="NamePrefixList">Initial value of the NamePrefixList property.</param>
        /// <param name="NameSuffixList">Initial value of the NameSuffixList property.</param>
        /// <param name="DefaultCountry">Initial value of the DefaultCountry property.</param>
        /// <param name="DefaultCountryForPhone">Initial value of the DefaultCountryForPhone property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetProfileOutput CreateMobileGetProfileOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String AddressTypeList, global::System.String CommunicationLocationList, global::System.String EmailLocationList, global::System.String URLLocationList, global::System.String NamePrefixList, global::System.String NameSuffixList, global::System.String DefaultCountry, global::System.String DefaultCountryForPhone, global::System.Boolean operationResult)
        {
            // Fills only the scalar properties through their setters. The three related
            // collections are not parameters and are reached later through the relationship
            // manager.
            MobileGetProfileOutput mobileGetProfileOutput = new MobileGetProfileOutput();
            mobileGetProfileOutput.InternalKey = InternalKey;
            mobileGetProfileOutput.NavigationKey = NavigationKey;
            // Each list value is a single string, and nothing in this class splits it into items
            // or checks its format.
            mobileGetProfileOutput.AddressTypeList = AddressTypeList;
            mobileGetProfileOutput.CommunicationLocationList = CommunicationLocationList;
            mobileGetProfileOutput.EmailLocationList = EmailLocationList;
            mobileGetProfileOutput.URLLocationList = URLLocationList;
            // NamePrefixList is a string, separate from the NamePrefixCodeList collection. Setting
            // one never updates the other.
            mobileGetProfileOutput.NamePrefixList = NamePrefixList;
            mobileGetProfileOutput.NameSuffixList = NameSuffixList;
            // DefaultCountry and DefaultCountryForPhone are stored separately and may hold
            // different values.
            mobileGetProfileOutput.DefaultCountry = DefaultCountry;
            mobileGetProfileOutput.DefaultCountryForPhone = DefaultCountryForPhone;
            // The Boolean widens to bool?, so false is stored as false. The property is null only
            // when the object was built without this factory or was cleared later.
            mobileGetProfileOutput.operationResult = operationResult;
            return mobileGetProfileOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable key: a null that reaches this call throws, and, as traced for
                    // the search input, that can happen only when a non-null key is being
                    // replaced.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddressTypeList
        {
            get
            {
                return _AddressTypeList;
            }
            set
            {
                // Ordinal comparison of the whole list text, so the same items in a different
                // order count as a change.
                if (_AddressTypeList != value)
                {
                    ReportPropertyChanging("AddressTypeList");
                    _AddressTypeList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressTypeList");
                }
            }
        }
        private global::System.String _AddressTypeList;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CommunicationLocationList
        {
            get
            {
                return _CommunicationLocationList;
            }
            set
            {
                if (_CommunicationLocationList != value)
                {
                    ReportPropertyChanging("CommunicationLocationList");
                    // Nullable text with no validation: a null clears the list string.
                    _CommunicationLocationList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommunicationLocationList");
                }
            }
        }
        private global::System.String _CommunicationLocationList;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EmailLocationList
        {
            get
            {
                return _EmailLocationList;
            }
            set
            {
                // An equal string skips the reports even when it is a different instance, because
                // string inequality compares content.
                if (_EmailLocationList != value)
                {
                    ReportPropertyChanging("EmailLocationList");
                    _EmailLocationList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailLocationList");
                }
            }
        }
        private global::System.String _EmailLocationList;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String URLLocationList
        {
            get
            {
                return _URLLocationList;
            }
            set
            {
                if (_URLLocationList != value)
                {
                    ReportPropertyChanging("URLLocationList");
                    // The text is stored as given, with no check of its content.
                    _URLLocationList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("URLLocationList");
                }
            }
        }
        private global::System.String _URLLocationList;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NamePrefixList
        {
            get
            {
                return _NamePrefixList;
            }
            set
            {
                if (_NamePrefixList != value)
                {
                    ReportPropertyChanging("NamePrefixList");
                    // True allows null, so clearing the prefix text is accepted and reported.
                    _NamePrefixList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NamePrefixList");
                }
            }
        }
        private global::System.String _NamePrefixList;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NameSuffixList
        {
            get
            {
                return _NameSuffixList;
            }
            set
            {
                if (_NameSuffixList != value)
                {
                    ReportPropertyChanging("NameSuffixList");
                    // Independent of NameSuffixCodeList, which is held by the relationship manager
                    // instead of this field.
                    _NameSuffixList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameSuffixList");
                }
            }
        }
        private global::System.String _NameSuffixList;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DefaultCountry
        {
            get
            {
                return _DefaultCountry;
            }
            set
            {
                if (_DefaultCountry != value)
                {
                    ReportPropertyChanging("DefaultCountry");
                    // An unset country stays null, and no fallback value is filled in here.
                    _DefaultCountry = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultCountry");
                }
            }
        }
        private global::System.String _DefaultCountry;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DefaultCountryForPhone
        {
            get
            {
                return _DefaultCountryForPhone;
            }
            set
            {
                if (_DefaultCountryForPhone != value)
                {
                    ReportPropertyChanging("DefaultCountryForPhone");
                    // Set separately from DefaultCountry, and no rule here makes the two match.
                    _DefaultCountryForPhone = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultCountryForPhone");
                }
            }
        }
        private global::System.String _DefaultCountryForPhone;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted comparison: null to false is reported, while false to false is skipped.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // No nullability flag is passed, so null is accepted and clears the result
                    // flag.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null means the flag was never set or was cleared, which is distinct from false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileFullProfile", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProfileOutputEntryToMobileFullProfile", "MobileFullProfile")]
        [global::System.Xml.Serialization.XmlArrayAttribute("Entry")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile> Entry
        {
            // Has no backing field. The collection is fetched from the relationship manager each
            // time, and the XML attributes write it as an Entry element holding MobileFullProfile
            // items.
            get
            {
                // Looks up the collection by the fully qualified relationship name and the target
                // role. That name must match the name in the attribute above plus the namespace,
                // or the lookup fails.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileFullProfile");
            }
            set
            {
                // A null assignment is ignored and the current collection stays in place. Only a
                // non-null collection is handed to InitializeRelatedCollection under the same
                // relationship name and role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileFullProfile", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="CodeAndDescription", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "CodeAndDescription")]
        [global::System.Xml.Serialization.XmlArrayAttribute("NamePrefixCodeList")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription> NamePrefixCodeList
        {
            get
            {
                // The two literals join into
                // "...MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", the same name
                // as in the attribute. Any rename must keep the joined text identical in the
                // attribute, getter and setter.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNamePrefixCodeLis" +
                        "tToCodeAndDescription", "CodeAndDescription");
            }
            set
            {
                // This literal splits at a different place ("...NamePrefixCodeList" +
                // "ToCodeAndDescription") but joins to the same name as the getter. As with Entry,
                // a null value leaves the collection unchanged.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNamePrefixCodeList" +
                            "ToCodeAndDescription", "CodeAndDescription", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="CodeAndDescription", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "CodeAndDescription")]
        [global::System.Xml.Serialization.XmlArrayAttribute("NameSuffixCodeList")]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription> NameSuffixCodeList
        {
            get
            {
                // The joined text is
                // "...MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription". Both code
                // lists use the CodeAndDescription role but stay separate because their
                // relationship names differ.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNameSuffixCodeListToCode" +
                        "AndDescription", "CodeAndDescription");
            }
            set
            {
                // Null is skipped. A non-null collection is registered under the suffix
                // relationship name, whose literal splits differently from the getter's but joins
                // to the same text.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CodeAndDescription>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNameSuffixCodeL" +
                            "istToCodeAndDescription", "CodeAndDescription", value);
                }
            }
        }
        #endregion
    
    }
    #endregion
    
}

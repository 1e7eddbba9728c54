/*
 * Holds the search parameters for finding chapters by location: an entity key and navigation key,
 * a membership product id, master and sub customer ids, a language code, a flag for searching
 * other chapters, country, state and zip filters, a row limit, and a string of chapter ids to
 * exclude. The static factory assigns all twelve values through the public setters. Each setter
 * compares against its backing field and, only on a change, runs the Changing hook, reports the
 * change, stores through StructuralObject.SetValidValue, reports completion and runs the Changed
 * hook. String setters pass a nullable flag to SetValidValue, and the numeric and Boolean setters
 * use the overload without one.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetZipLinkedChaptersInput")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public partial class GetZipLinkedChaptersInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetZipLinkedChaptersInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MembershipProductId">Initial value of the MembershipProductId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="LanguageCode">Initial value of the LanguageCode property.</param>
        /// <param name="SearchOtherChapters">Initial value of the SearchOtherChapters property.</param>
        /// <param name="CountryCodeFilter">Initial value of the CountryCodeFilter property.</param>
        /// <param name="StateCodeFilter">Initial value of the StateCodeFilter property.</param>
        /// <param name="ZipCodeFilter">Initial value of the ZipCodeFilter property.</param>
        /// <param name="RowsToReturn">Initial value of the RowsToReturn property.</param>
        /// <param name="ChapterIdsToExcludeInSearch">Initial value of the ChapterIdsToExcludeInSearch property.</param>
        public static GetZipLinkedChaptersInput CreateGetZipLinkedChaptersInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MembershipProductId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String LanguageCode, global::System.Boolean SearchOtherChapters, global::System.String CountryCodeFilter, global::System.String StateCodeFilter, global::System.String ZipCodeFilter, global::System.Int32 RowsToReturn, global::System.String ChapterIdsToExcludeInSearch)
        {
            // The new instance has every field null. Value-type arguments such as
            // MembershipProductId and RowsToReturn are plain long, int and bool, so after the
            // factory they hold the given numbers rather than null.
            GetZipLinkedChaptersInput getZipLinkedChaptersInput = new GetZipLinkedChaptersInput();
            getZipLinkedChaptersInput.InternalKey = InternalKey;
            getZipLinkedChaptersInput.NavigationKey = NavigationKey;
            // A long argument widens to Nullable<long>. Passing 0 stores 0, which differs from the
            // initial null, so the setter body runs and the change is reported.
            getZipLinkedChaptersInput.MembershipProductId = MembershipProductId;
            getZipLinkedChaptersInput.MasterCustomerId = MasterCustomerId;
            getZipLinkedChaptersInput.SubCustomerId = SubCustomerId;
            getZipLinkedChaptersInput.LanguageCode = LanguageCode;
            getZipLinkedChaptersInput.SearchOtherChapters = SearchOtherChapters;
            getZipLinkedChaptersInput.CountryCodeFilter = CountryCodeFilter;
            getZipLinkedChaptersInput.StateCodeFilter = StateCodeFilter;
            getZipLinkedChaptersInput.ZipCodeFilter = ZipCodeFilter;
            // RowsToReturn is stored as given; no range check happens here, so 0 or a negative
            // count passes through unchanged.
            getZipLinkedChaptersInput.RowsToReturn = RowsToReturn;
            getZipLinkedChaptersInput.ChapterIdsToExcludeInSearch = ChapterIdsToExcludeInSearch;
            return getZipLinkedChaptersInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the entity key. Its setter passes false, so SetValidValue throws a
        /// ConstraintException when null would replace a non-null key.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Null over the initial null skips this block, so a null key from the factory is
                // kept without error.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true stores null as given, which lets NavigationKey be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// MembershipProductId is a nullable 64-bit id. Null means no value was set, and 0 is
        /// treated as an ordinary value distinct from null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MembershipProductId
        {
            get
            {
                return _MembershipProductId;
            }
            set
            {
                // Lifted comparison of Nullable<long>: 5 over 5 is skipped, while null over 5 or 5
                // over null counts as a change.
                if (_MembershipProductId != value)
                {
                    OnMembershipProductIdChanging(value);
                    ReportPropertyChanging("MembershipProductId");
                    // The Nullable overload of SetValidValue takes no flag and returns its
                    // argument, so null is stored.
                    _MembershipProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipProductId");
                    OnMembershipProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _MembershipProductId;
        partial void OnMembershipProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnMembershipProductIdChanged();
    
        /// <summary>
        /// MasterCustomerId is a string, so identifiers keep any leading zeros or letters exactly
        /// as supplied.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// SubCustomerId is a separate nullable int. Nothing in this class ties it to
        /// MasterCustomerId, so either can be set without the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // No range check is made, so a negative SubCustomerId is stored as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// LanguageCode is stored as given, with no case folding or validation against a list of
        /// codes.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LanguageCode
        {
            get
            {
                return _LanguageCode;
            }
            set
            {
                if (_LanguageCode != value)
                {
                    OnLanguageCodeChanging(value);
                    ReportPropertyChanging("LanguageCode");
                    _LanguageCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageCode");
                    OnLanguageCodeChanged();
                }
            }
        }
        private global::System.String _LanguageCode;
        partial void OnLanguageCodeChanging(global::System.String value);
        partial void OnLanguageCodeChanged();
    
        /// <summary>
        /// SearchOtherChapters is three-state. The factory sets it to true or false, but a later
        /// null assignment is accepted.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SearchOtherChapters
        {
            get
            {
                return _SearchOtherChapters;
            }
            set
            {
                // false over null counts as a change and runs the hooks; false over false does
                // not.
                if (_SearchOtherChapters != value)
                {
                    OnSearchOtherChaptersChanging(value);
                    ReportPropertyChanging("SearchOtherChapters");
                    _SearchOtherChapters = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchOtherChapters");
                    OnSearchOtherChaptersChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SearchOtherChapters;
        partial void OnSearchOtherChaptersChanging(Nullable<global::System.Boolean> value);
        partial void OnSearchOtherChaptersChanged();
    
        /// <summary>
        /// CountryCodeFilter, StateCodeFilter and ZipCodeFilter are independent strings. This class
        /// does not require any of them to be set or check that they agree with one another.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CountryCodeFilter
        {
            get
            {
                return _CountryCodeFilter;
            }
            set
            {
                if (_CountryCodeFilter != value)
                {
                    OnCountryCodeFilterChanging(value);
                    ReportPropertyChanging("CountryCodeFilter");
                    // Passing true makes null an accepted value, so the filter can be cleared by
                    // assigning null.
                    _CountryCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCodeFilter");
                    OnCountryCodeFilterChanged();
                }
            }
        }
        private global::System.String _CountryCodeFilter;
        partial void OnCountryCodeFilterChanging(global::System.String value);
        partial void OnCountryCodeFilterChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StateCodeFilter
        {
            get
            {
                return _StateCodeFilter;
            }
            set
            {
                if (_StateCodeFilter != value)
                {
                    OnStateCodeFilterChanging(value);
                    ReportPropertyChanging("StateCodeFilter");
                    // Empty string and null are different values here: assigning "" over null
                    // passes the inequality check and is stored as "".
                    _StateCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StateCodeFilter");
                    OnStateCodeFilterChanged();
                }
            }
        }
        private global::System.String _StateCodeFilter;
        partial void OnStateCodeFilterChanging(global::System.String value);
        partial void OnStateCodeFilterChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ZipCodeFilter
        {
            get
            {
                return _ZipCodeFilter;
            }
            set
            {
                if (_ZipCodeFilter != value)
                {
                    OnZipCodeFilterChanging(value);
                    ReportPropertyChanging("ZipCodeFilter");
                    // Zip codes are kept as strings, so formats with leading zeros or hyphens keep
                    // their exact text.
                    _ZipCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ZipCodeFilter");
                    OnZipCodeFilterChanged();
                }
            }
        }
        private global::System.String _ZipCodeFilter;
        partial void OnZipCodeFilterChanging(global::System.String value);
        partial void OnZipCodeFilterChanged();
    
        /// <summary>
        /// RowsToReturn is a nullable int; null is distinct from 0 and is stored unchanged by the
        /// setter.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> RowsToReturn
        {
            get
            {
                return _RowsToReturn;
            }
            set
            {
                if (_RowsToReturn != value)
                {
                    OnRowsToReturnChanging(value);
                    ReportPropertyChanging("RowsToReturn");
                    // The value is stored without clamping, so any limit on returned rows must be
                    // applied by whatever reads this property.
                    _RowsToReturn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RowsToReturn");
                    OnRowsToReturnChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RowsToReturn;
        partial void OnRowsToReturnChanging(Nullable<global::System.Int32> value);
        partial void OnRowsToReturnChanged();
    
        /// <summary>
        /// ChapterIdsToExcludeInSearch holds all excluded ids in one string. This class neither
        /// splits nor validates it, so its format is decided by the code that reads it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChapterIdsToExcludeInSearch
        {
            get
            {
                return _ChapterIdsToExcludeInSearch;
            }
            set
            {
                if (_ChapterIdsToExcludeInSearch != value)
                {
                    OnChapterIdsToExcludeInSearchChanging(value);
                    ReportPropertyChanging("ChapterIdsToExcludeInSearch");
                    // Passing true lets the exclusion list be null, which is stored as given.
                    _ChapterIdsToExcludeInSearch = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterIdsToExcludeInSearch");
                    // The Changed hook runs after the new list is stored and reported, so an
                    // implementation reads the updated string.
                    OnChapterIdsToExcludeInSearchChanged();
                }
            }
        }
        /// <summary>
        /// BinaryFormatter serialization writes this field directly, so values restored that way
        /// skip the setter's hooks and change reports.
        /// </summary>
        private global::System.String _ChapterIdsToExcludeInSearch;
        partial void OnChapterIdsToExcludeInSearchChanging(global::System.String value);
        partial void OnChapterIdsToExcludeInSearchChanged();

        #endregion
    }
}

/*
 * Holds the search criteria for a meeting calendar query as an Entity Framework entity, so the
 * criteria can be change-tracked, serialized as a data contract or XML, and carry lists of related
 * items. The static factory sets every scalar in one call by going through the public setters.
 * Each scalar setter runs the same sequence: skip if the value is unchanged, call the partial
 * Changing hook, report the change, validate and store through StructuralObject.SetValidValue,
 * report completion, then call the Changed hook. InternalKey is the entity key and the only string
 * validated as non-nullable. The five item collections have no backing fields: each getter asks
 * the relationship manager for the collection under its own relationship name, and each setter
 * hands it a non-null collection to initialize.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContractAttribute(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "GetMeetingCalendarInput")]
    public partial class GetMeetingCalendarInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductKeyword">Initial value of the ProductKeyword property.</param>
        /// <param name="PageNumber">Initial value of the PageNumber property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="SortType">Initial value of the SortType property.</param>
        /// <param name="SearchRadius">Initial value of the SearchRadius property.</param>
        /// <param name="ZipCodeToSearch">Initial value of the ZipCodeToSearch property.</param>
        /// <param name="SearchDateFrom">Initial value of the SearchDateFrom property.</param>
        /// <param name="SearchDateTo">Initial value of the SearchDateTo property.</param>
        /// <param name="SearchKeyWord">Initial value of the SearchKeyWord property.</param>
        /// <param name="PreFilterProductClass">Initial value of the PreFilterProductClass property.</param>
        /// <param name="PreFilteredSponsors">Initial value of the PreFilteredSponsors property.</param>
        /// <param name="PreFilteredEventFormats">Initial value of the PreFilteredEventFormats property.</param>
        /// <param name="DisplayMasterProductSessions">Initial value of the DisplayMasterProductSessions property.</param>
        /// <param name="ExcludeInviteOnly">Initial value of the ExcludeInviteOnly property.</param>
        /// <param name="CourseCode">Initial value of the CourseCode property.</param>
        public static GetMeetingCalendarInput CreateGetMeetingCalendarInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProductKeyword, global::System.Int16 PageNumber, global::System.Int16 PageSize, global::System.String SortType, global::System.Int32 SearchRadius, global::System.String ZipCodeToSearch, global::System.DateTime SearchDateFrom, global::System.DateTime SearchDateTo, global::System.String SearchKeyWord, global::System.String PreFilterProductClass, global::System.String PreFilteredSponsors, global::System.String PreFilteredEventFormats, global::System.Boolean DisplayMasterProductSessions, global::System.Boolean ExcludeInviteOnly, global::System.String CourseCode)
        {
            // Starts from a fresh instance whose fields hold their defaults: null for strings and
            // nullable values, false for ExcludeInviteOnly. Each assignment below goes through the
            // public setter, so every value gets the same change check, hooks, notifications and
            // validation that a later edit would.
            GetMeetingCalendarInput getMeetingCalendarInput = new GetMeetingCalendarInput();
            // InternalKey is declared non-nullable, but on a fresh instance a null argument equals
            // the stored null, so the setter body is skipped and SetValidValue never runs. A
            // non-null key is stored after passing SetValidValue with nullability turned off.
            getMeetingCalendarInput.InternalKey = InternalKey;
            getMeetingCalendarInput.NavigationKey = NavigationKey;
            getMeetingCalendarInput.ProductKeyword = ProductKeyword;
            // The parameter is a plain Int16 while the property is Nullable<Int16>, so the factory
            // always leaves a value here; for example, a PageNumber of 1 becomes a nullable
            // holding 1. Only a later setter call can store null. The same widening applies to
            // PageSize, SearchRadius, both dates and DisplayMasterProductSessions.
            getMeetingCalendarInput.PageNumber = PageNumber;
            getMeetingCalendarInput.PageSize = PageSize;
            getMeetingCalendarInput.SortType = SortType;
            getMeetingCalendarInput.SearchRadius = SearchRadius;
            getMeetingCalendarInput.ZipCodeToSearch = ZipCodeToSearch;
            // Both dates are stored independently, each through its own setter; any ordering
            // between SearchDateFrom and SearchDateTo is up to the caller.
            getMeetingCalendarInput.SearchDateFrom = SearchDateFrom;
            getMeetingCalendarInput.SearchDateTo = SearchDateTo;
            getMeetingCalendarInput.SearchKeyWord = SearchKeyWord;
            // The three PreFilter strings are plain scalar values. Assigning them only sets their
            // own fields and adds no items to SelectedSponsors or SelectedEventFormats.
            getMeetingCalendarInput.PreFilterProductClass = PreFilterProductClass;
            getMeetingCalendarInput.PreFilteredSponsors = PreFilteredSponsors;
            getMeetingCalendarInput.PreFilteredEventFormats = PreFilteredEventFormats;
            getMeetingCalendarInput.DisplayMasterProductSessions = DisplayMasterProductSessions;
            // ExcludeInviteOnly is a plain Boolean. Passing false to a fresh instance matches the
            // default, so no notifications are raised; passing true goes through the full setter
            // sequence.
            getMeetingCalendarInput.ExcludeInviteOnly = ExcludeInviteOnly;
            getMeetingCalendarInput.CourseCode = CourseCode;
            // Returns the populated instance. The navigation collections are left untouched here
            // and are reached later through their getters.
            return getMeetingCalendarInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Marks InternalKey as the entity key and as non-nullable in the model; this matches the
        /// false flag passed to SetValidValue in the setter.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Returns the stored field directly; reading triggers no tracking, hooks or
                // validation.
                return _InternalKey;
            }
            set
            {
                // String inequality compares by value, so assigning an equal string skips hooks
                // and notifications even if it is a different instance. Null compared with null is
                // also equal, so assigning null over null does nothing.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored. It receives
                    // the incoming value while the old value is still in the field.
                    OnInternalKeyChanging(value);
                    // The inherited ReportPropertyChanging and ReportPropertyChanged calls bracket
                    // the field assignment and name the property as a string. The string has to be
                    // kept in step with the property name if it is ever renamed.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws for null and otherwise returns the string,
                    // which is then stored. Because of the inequality check above, null reaches
                    // this call only when the current key is non-null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after both notifications, so it sees the new
                    // value already in the field.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null until the factory or the setter stores a
        /// value.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hook declarations. If no other declaration of the partial class gives them a
        /// body, the language drops these calls together with the evaluation of their arguments, so
        /// the setter costs nothing extra.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// Unlike InternalKey, NavigationKey is an ordinary nullable column and not part of the
        /// entity key.
        /// </summary>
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
                    // Passing true lets SetValidValue accept null, so clearing NavigationKey
                    // stores null instead of throwing. Every string property except InternalKey
                    // passes the same true flag.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductKeyword
        {
            get
            {
                return _ProductKeyword;
            }
            set
            {
                if (_ProductKeyword != value)
                {
                    OnProductKeywordChanging(value);
                    ReportPropertyChanging("ProductKeyword");
                    // Same nullable-string sequence as NavigationKey. An empty string and null are
                    // different values, so switching between them counts as a change and fires
                    // both notifications.
                    _ProductKeyword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductKeyword");
                    OnProductKeywordChanged();
                }
            }
        }
        private global::System.String _ProductKeyword;
        partial void OnProductKeywordChanging(global::System.String value);
        partial void OnProductKeywordChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                // On Nullable<Int16> the != operator is lifted: null against null is equal and
                // skipped, while null against 0 is unequal. So setting 0 over an unset PageNumber
                // fires notifications.
                if (_PageNumber != value)
                {
                    OnPageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    // The nullable overload of SetValidValue takes no nullability flag and stores
                    // null as is. Int16 limits the value to -32768 through 32767, and the setter
                    // stores 0 or negative values unchanged.
                    _PageNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnPageNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _PageNumber;
        partial void OnPageNumberChanging(Nullable<global::System.Int16> value);
        partial void OnPageNumberChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    // PageSize has the same type and sequence as PageNumber. The two are stored
                    // independently, so one can be null while the other holds a value.
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _PageSize;
        partial void OnPageSizeChanging(Nullable<global::System.Int16> value);
        partial void OnPageSizeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SortType
        {
            get
            {
                return _SortType;
            }
            set
            {
                if (_SortType != value)
                {
                    OnSortTypeChanging(value);
                    ReportPropertyChanging("SortType");
                    // SortType is free text. The setter stores any string, including null or
                    // empty, without matching it against a set of allowed values.
                    _SortType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortType");
                    OnSortTypeChanged();
                }
            }
        }
        private global::System.String _SortType;
        partial void OnSortTypeChanging(global::System.String value);
        partial void OnSortTypeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SearchRadius
        {
            get
            {
                return _SearchRadius;
            }
            set
            {
                // SearchRadius is Nullable<Int32>, wider than the page fields. The same lifted
                // comparison applies, so changing 25 to 25 is skipped while 25 to null is
                // reported.
                if (_SearchRadius != value)
                {
                    OnSearchRadiusChanging(value);
                    ReportPropertyChanging("SearchRadius");
                    _SearchRadius = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchRadius");
                    OnSearchRadiusChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SearchRadius;
        partial void OnSearchRadiusChanging(Nullable<global::System.Int32> value);
        partial void OnSearchRadiusChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ZipCodeToSearch
        {
            get
            {
                return _ZipCodeToSearch;
            }
            set
            {
                if (_ZipCodeToSearch != value)
                {
                    OnZipCodeToSearchChanging(value);
                    ReportPropertyChanging("ZipCodeToSearch");
                    // Kept as a string rather than a number, so leading zeros survive; for
                    // example, "02134" keeps all five characters.
                    _ZipCodeToSearch = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ZipCodeToSearch");
                    OnZipCodeToSearchChanged();
                }
            }
        }
        private global::System.String _ZipCodeToSearch;
        partial void OnZipCodeToSearchChanging(global::System.String value);
        partial void OnZipCodeToSearchChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SearchDateFrom
        {
            get
            {
                return _SearchDateFrom;
            }
            set
            {
                // Lifted DateTime comparison looks only at ticks and ignores Kind. Two values with
                // the same ticks but different Kind compare equal, so the second assignment is
                // skipped and the stored Kind stays as it was.
                if (_SearchDateFrom != value)
                {
                    OnSearchDateFromChanging(value);
                    ReportPropertyChanging("SearchDateFrom");
                    // The nullable DateTime overload of SetValidValue returns the value as given,
                    // so the stored date keeps its Kind and time of day.
                    _SearchDateFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchDateFrom");
                    OnSearchDateFromChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SearchDateFrom;
        partial void OnSearchDateFromChanging(Nullable<global::System.DateTime> value);
        partial void OnSearchDateFromChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SearchDateTo
        {
            get
            {
                return _SearchDateTo;
            }
            set
            {
                // SearchDateTo uses its own field, hooks and notification name. An edit to it
                // never raises notifications for SearchDateFrom, and the reverse is also true.
                if (_SearchDateTo != value)
                {
                    OnSearchDateToChanging(value);
                    ReportPropertyChanging("SearchDateTo");
                    _SearchDateTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchDateTo");
                    OnSearchDateToChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SearchDateTo;
        partial void OnSearchDateToChanging(Nullable<global::System.DateTime> value);
        partial void OnSearchDateToChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SearchKeyWord
        {
            get
            {
                return _SearchKeyWord;
            }
            set
            {
                if (_SearchKeyWord != value)
                {
                    OnSearchKeyWordChanging(value);
                    ReportPropertyChanging("SearchKeyWord");
                    // SearchKeyWord is separate from ProductKeyword. Each has its own field, hooks
                    // and notification name, so setting one leaves the other unchanged.
                    _SearchKeyWord = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchKeyWord");
                    OnSearchKeyWordChanged();
                }
            }
        }
        private global::System.String _SearchKeyWord;
        partial void OnSearchKeyWordChanging(global::System.String value);
        partial void OnSearchKeyWordChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PreFilterProductClass
        {
            get
            {
                return _PreFilterProductClass;
            }
            set
            {
                if (_PreFilterProductClass != value)
                {
                    OnPreFilterProductClassChanging(value);
                    ReportPropertyChanging("PreFilterProductClass");
                    // Same nullable-string path as the other filters; null and empty are both
                    // accepted and stored as given.
                    _PreFilterProductClass = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreFilterProductClass");
                    OnPreFilterProductClassChanged();
                }
            }
        }
        private global::System.String _PreFilterProductClass;
        partial void OnPreFilterProductClassChanging(global::System.String value);
        partial void OnPreFilterProductClassChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PreFilteredSponsors
        {
            get
            {
                return _PreFilteredSponsors;
            }
            set
            {
                if (_PreFilteredSponsors != value)
                {
                    OnPreFilteredSponsorsChanging(value);
                    ReportPropertyChanging("PreFilteredSponsors");
                    // A single string value, held apart from the SelectedSponsors collection.
                    // Setting it changes nothing in that collection, and keeping the two
                    // consistent is up to whoever fills the object.
                    _PreFilteredSponsors = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreFilteredSponsors");
                    OnPreFilteredSponsorsChanged();
                }
            }
        }
        private global::System.String _PreFilteredSponsors;
        partial void OnPreFilteredSponsorsChanging(global::System.String value);
        partial void OnPreFilteredSponsorsChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PreFilteredEventFormats
        {
            get
            {
                return _PreFilteredEventFormats;
            }
            set
            {
                if (_PreFilteredEventFormats != value)
                {
                    OnPreFilteredEventFormatsChanging(value);
                    ReportPropertyChanging("PreFilteredEventFormats");
                    // Parallels PreFilteredSponsors: a string filter stored separately from the
                    // SelectedEventFormats collection.
                    _PreFilteredEventFormats = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreFilteredEventFormats");
                    OnPreFilteredEventFormatsChanged();
                }
            }
        }
        private global::System.String _PreFilteredEventFormats;
        partial void OnPreFilteredEventFormatsChanging(global::System.String value);
        partial void OnPreFilteredEventFormatsChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayMasterProductSessions
        {
            get
            {
                return _DisplayMasterProductSessions;
            }
            set
            {
                // Nullable<Boolean> gives three states: null, false and true. Moving from null to
                // false counts as a change, because the lifted comparison treats null as different
                // from false.
                if (_DisplayMasterProductSessions != value)
                {
                    OnDisplayMasterProductSessionsChanging(value);
                    ReportPropertyChanging("DisplayMasterProductSessions");
                    // The nullable Boolean overload of SetValidValue stores null unchanged, so the
                    // three states survive through the setter.
                    _DisplayMasterProductSessions = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayMasterProductSessions");
                    OnDisplayMasterProductSessionsChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayMasterProductSessions;
        partial void OnDisplayMasterProductSessionsChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayMasterProductSessionsChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean ExcludeInviteOnly
        {
            get
            {
                return _ExcludeInviteOnly;
            }
            set
            {
                // A plain Boolean with only two states; the model marks it non-nullable to match,
                // so it always holds false or true.
                if (_ExcludeInviteOnly != value)
                {
                    OnExcludeInviteOnlyChanging(value);
                    ReportPropertyChanging("ExcludeInviteOnly");
                    _ExcludeInviteOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExcludeInviteOnly");
                    OnExcludeInviteOnlyChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to false on construction, so an instance whose ExcludeInviteOnly was never set
        /// reads as false.
        /// </summary>
        private global::System.Boolean _ExcludeInviteOnly;
        partial void OnExcludeInviteOnlyChanging(global::System.Boolean value);
        partial void OnExcludeInviteOnlyChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CourseCode
        {
            get
            {
                return _CourseCode;
            }
            set
            {
                if (_CourseCode != value)
                {
                    OnCourseCodeChanging(value);
                    ReportPropertyChanging("CourseCode");
                    // Nullable like the other filter strings, so CourseCode can be cleared to null
                    // without an exception.
                    _CourseCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseCode");
                    OnCourseCodeChanged();
                }
            }
        }
        private global::System.String _CourseCode;
        partial void OnCourseCodeChanging(global::System.String value);
        partial void OnCourseCodeChanged();

        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SelectedSponsors"),XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem))]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem> SelectedSponsors
        {
            get
            {
                // No backing field: the collection lives in the relationship manager and is looked
                // up by the fully qualified relationship name and the target role name. Both
                // strings must match the relationship named in the
                // EdmRelationshipNavigationProperty attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // A null assignment is ignored rather than clearing the relationship, so setting
                // SelectedSponsors to null leaves the existing collection in place. A non-null
                // collection is passed to InitializeRelatedCollection to be attached to this
                // entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SelectedEventFormats"),XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem))]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem> SelectedEventFormats
        {
            get
            {
                // SelectedEventFormats holds the same item type as SelectedSponsors but under a
                // different relationship name, and that name is what keeps the two lists apart
                // when they are read through their getters.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // Same null guard as SelectedSponsors: assigning null leaves the current
                // collection untouched.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SelectedTopics"),XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem))]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem> SelectedTopics
        {
            get
            {
                // SelectedTopics is a third list of the same item type, kept apart only by its
                // relationship name.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // Only a non-null collection is initialized; null is silently ignored here as
                // well.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SelectedCredits"),XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem))]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem> SelectedCredits
        {
            get
            {
                // SelectedCredits follows the same lookup by relationship and role name as the
                // other collections.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // Same guard: a null value skips initialization and the existing relationship
                // stays as it was.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SelectedLocations"),XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem))]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem> SelectedLocations
        {
            get
            {
                // Last of the five item collections. All five use the same XmlArrayItem element
                // name, so in XML only the wrapper element named by XmlArray tells the lists
                // apart.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // As with the other four collections, only a non-null value reaches
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }

        #endregion

    }
}

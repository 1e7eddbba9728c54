/*
 * Holds the parameters of a meeting calendar query as an Entity Framework entity object: scalar
 * values such as keywords, paging, sort, radius, zip code and date range, plus five related
 * collections of GetMeetingCalendarInputItem entries. CreateGetMeetingCalendarInput fills a new
 * instance by assigning each value through its property setter, so it goes through the same change
 * checks and notifications as any later assignment. Each scalar setter compares the new value with
 * its backing field, then calls ReportPropertyChanging, validates through
 * StructuralObject.SetValidValue, stores the result and calls ReportPropertyChanged. The
 * collection properties have no backing fields; they read and attach collections through the
 * entity's RelationshipManager, keyed by relationship name and target role.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// EdmEntityTypeAttribute ties this class to the entity type of the same name in the conceptual
    /// model, and DataContractAttribute with IsReference=true makes DataContractSerializer write
    /// each object once and refer back to it, so an instance reached twice through the graph is not
    /// duplicated.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingCalendarInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMeetingCalendarInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarInput object.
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
        /// </summary>
        public static GetMeetingCalendarInput CreateGetMeetingCalendarInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProductKeyword, global::System.Int16 PageNumber, global::System.Int16 PageSize, global::System.String SortType, global::System.Int32 SearchRadius, global::System.String ZipCodeToSearch, global::System.DateTime SearchDateFrom, global::System.DateTime SearchDateTo, global::System.String SearchKeyWord, global::System.String PreFilterProductClass, global::System.String PreFilteredSponsors, global::System.String PreFilteredEventFormats, global::System.Boolean DisplayMasterProductSessions, global::System.Boolean ExcludeInviteOnly)
        {
            // Starts from default field values, where every string and nullable field is null and
            // _ExcludeInviteOnly is false, so each assignment below is compared against those
            // defaults.
            GetMeetingCalendarInput getMeetingCalendarInput = new GetMeetingCalendarInput();
            // When the caller passes null, the setter sees null != null as false and skips its
            // body, so SetValidValue(value, false) is not reached and no exception is thrown; the
            // key simply stays null until a non-null value is set.
            getMeetingCalendarInput.InternalKey = InternalKey;
            getMeetingCalendarInput.NavigationKey = NavigationKey;
            getMeetingCalendarInput.ProductKeyword = ProductKeyword;
            // The short argument converts implicitly to Nullable<short>, so the factory can never
            // leave PageNumber or PageSize null; passing 0 stores 0, and only a later direct
            // assignment of null clears it.
            getMeetingCalendarInput.PageNumber = PageNumber;
            getMeetingCalendarInput.PageSize = PageSize;
            getMeetingCalendarInput.SortType = SortType;
            // SearchRadius takes an int, not a short like the paging values, so it accepts radii
            // above 32767; like the other value-type arguments it always arrives as a non-null
            // value.
            getMeetingCalendarInput.SearchRadius = SearchRadius;
            getMeetingCalendarInput.ZipCodeToSearch = ZipCodeToSearch;
            // Both dates are non-nullable here, so a factory-built object always carries a date
            // range; a caller wanting an open range has to set SearchDateFrom or SearchDateTo to
            // null afterwards.
            getMeetingCalendarInput.SearchDateFrom = SearchDateFrom;
            getMeetingCalendarInput.SearchDateTo = SearchDateTo;
            // String arguments are stored as passed, including empty strings; no trimming or
            // format check is applied to keywords, sort type or zip code.
            getMeetingCalendarInput.SearchKeyWord = SearchKeyWord;
            getMeetingCalendarInput.PreFilterProductClass = PreFilterProductClass;
            getMeetingCalendarInput.PreFilteredSponsors = PreFilteredSponsors;
            getMeetingCalendarInput.PreFilteredEventFormats = PreFilteredEventFormats;
            // The bool converts to Nullable<bool>, so true raises change notifications and false
            // does too, because the field starts at null and null differs from false.
            getMeetingCalendarInput.DisplayMasterProductSessions = DisplayMasterProductSessions;
            // ExcludeInviteOnly is a plain bool whose field already defaults to false, so passing
            // false takes the equality branch and raises no change notifications, while passing
            // true does.
            getMeetingCalendarInput.ExcludeInviteOnly = ExcludeInviteOnly;
            // The object is returned detached; it is not added to any context here, and its five
            // related collections are still empty.
            return getMeetingCalendarInput;
        }
        #endregion
        #region Simple Properties
        
        /// <summary>
        /// EntityKeyProperty=true marks InternalKey as the entity key, and IsNullable=false is
        /// matched by the false passed to SetValidValue in the setter.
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
                // String != compares contents, so assigning an equal string, even a different
                // instance, does nothing and fires no notifications.
                if (_InternalKey != value)
                {
                    // The change tracker is told before the field changes and again after, so the
                    // old value is still in the field while ReportPropertyChanging runs; reversing
                    // these steps would hand it the new value as the original.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with an exception before the
                    // field is written, so a non-null key cannot be cleared through this setter;
                    // the field keeps its old value and ReportPropertyChanged is not raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; it holds null on a new object until a non-null value is
        /// assigned.
        /// </summary>
        private global::System.String _InternalKey;
        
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so NavigationKey can be
                    // cleared; the same holds for every string property below.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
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
                    ReportPropertyChanging("ProductKeyword");
                    _ProductKeyword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductKeyword");
                }
            }
        }
        private global::System.String _ProductKeyword;
        
        /// <summary>
        /// PageNumber is nullable in the model and the type, so null means no page was given,
        /// distinct from page 0.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                // The comparison is lifted over Nullable: with the field null, assigning 5 gives
                // null != 5, which is true, and fires the notifications; assigning null again
                // gives false and does nothing.
                if (_PageNumber != value)
                {
                    ReportPropertyChanging("PageNumber");
                    // This SetValidValue overload takes no nullability flag, so it passes nulls
                    // and numbers through; no range check limits PageNumber or PageSize to
                    // positive values.
                    _PageNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _PageNumber;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _PageSize;
        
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
                    ReportPropertyChanging("SortType");
                    // SortType is kept as free text; nothing here restricts it to a fixed set of
                    // values.
                    _SortType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortType");
                }
            }
        }
        private global::System.String _SortType;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SearchRadius
        {
            get
            {
                return _SearchRadius;
            }
            set
            {
                if (_SearchRadius != value)
                {
                    ReportPropertyChanging("SearchRadius");
                    // No minimum is enforced, so zero or negative radii are stored as given.
                    _SearchRadius = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchRadius");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SearchRadius;
        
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
                    ReportPropertyChanging("ZipCodeToSearch");
                    // ZipCodeToSearch is a string, so leading zeros such as in 01234 are
                    // preserved, which a numeric field would drop.
                    _ZipCodeToSearch = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ZipCodeToSearch");
                }
            }
        }
        private global::System.String _ZipCodeToSearch;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SearchDateFrom
        {
            get
            {
                return _SearchDateFrom;
            }
            set
            {
                // DateTime comparison covers the full value including the time of day, so setting
                // the same date with a different time counts as a change.
                if (_SearchDateFrom != value)
                {
                    ReportPropertyChanging("SearchDateFrom");
                    _SearchDateFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchDateFrom");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _SearchDateFrom;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SearchDateTo
        {
            get
            {
                return _SearchDateTo;
            }
            set
            {
                if (_SearchDateTo != value)
                {
                    ReportPropertyChanging("SearchDateTo");
                    // No check ties SearchDateTo to SearchDateFrom; a To value earlier than From
                    // is stored as given.
                    _SearchDateTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchDateTo");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _SearchDateTo;
        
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
                    ReportPropertyChanging("SearchKeyWord");
                    _SearchKeyWord = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchKeyWord");
                }
            }
        }
        private global::System.String _SearchKeyWord;
        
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
                    ReportPropertyChanging("PreFilterProductClass");
                    // PreFilterProductClass, PreFilteredSponsors and PreFilteredEventFormats each
                    // hold a single string; any list structure inside them is left to the code
                    // that reads them.
                    _PreFilterProductClass = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreFilterProductClass");
                }
            }
        }
        private global::System.String _PreFilterProductClass;
        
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
                    ReportPropertyChanging("PreFilteredSponsors");
                    _PreFilteredSponsors = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreFilteredSponsors");
                }
            }
        }
        private global::System.String _PreFilteredSponsors;
        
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
                    ReportPropertyChanging("PreFilteredEventFormats");
                    _PreFilteredEventFormats = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreFilteredEventFormats");
                }
            }
        }
        private global::System.String _PreFilteredEventFormats;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayMasterProductSessions
        {
            get
            {
                return _DisplayMasterProductSessions;
            }
            set
            {
                // With three states, true, false and null, moving from null to false counts as a
                // change and fires notifications.
                if (_DisplayMasterProductSessions != value)
                {
                    ReportPropertyChanging("DisplayMasterProductSessions");
                    _DisplayMasterProductSessions = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayMasterProductSessions");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplayMasterProductSessions;
        
        /// <summary>
        /// Unlike the other non-key scalars, this one is not nullable in the model, so it always
        /// carries true or false.
        /// </summary>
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
                if (_ExcludeInviteOnly != value)
                {
                    ReportPropertyChanging("ExcludeInviteOnly");
                    // The bool overload of SetValidValue takes no nullability flag, since a plain
                    // bool cannot hold null.
                    _ExcludeInviteOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExcludeInviteOnly");
                }
            }
        }
        /// <summary>
        /// Defaults to false on a new object, which is why the factory assigning false raises no
        /// notifications.
        /// </summary>
        private global::System.Boolean _ExcludeInviteOnly;
        
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// SoapIgnore keeps the collection out of SOAP-encoded serialization, while XmlArray and
        /// XmlArrayItem make XmlSerializer write a SelectedSponsors wrapper element holding one
        /// GetMeetingCalendarInputItem element per entry.
        /// </summary>
        [SoapIgnore()]
        [XmlArray("SelectedSponsors")]
        [XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem> SelectedSponsors
        {
            get
            {
                // The collection is owned by the RelationshipManager rather than a field, and is
                // looked up by the full relationship name plus the target role; a misspelled name
                // here would break the lookup at runtime, not at compile time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // A null assignment is silently ignored, so the current collection stays attached;
                // this setter cannot be used to detach or empty it.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
        
        /// <summary>
        /// Same item type and XML item name as SelectedSponsors, but a separate relationship, so
        /// the two collections are tracked independently even though their entries share one type.
        /// </summary>
        [SoapIgnore()]
        [XmlArray("SelectedEventFormats")]
        [XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem> SelectedEventFormats
        {
            get
            {
                // Uses the SelectedEventFormats relationship name, so entries added here do not
                // appear in any of the other four collections.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // Non-null collections are handed to InitializeRelatedCollection under this
                // relationship; null leaves the existing collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
        
        /// <summary>
        /// SelectedTopics has its own XML wrapper element, so serialized topics stay apart from
        /// sponsors and formats despite sharing the item element name.
        /// </summary>
        [SoapIgnore()]
        [XmlArray("SelectedTopics")]
        [XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem> SelectedTopics
        {
            get
            {
                // Looks up the SelectedTopics relationship on the same RelationshipManager used by
                // the other navigation properties.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // As with the other collections, only a non-null value is attached; assigning null
                // keeps the current one.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
        
        /// <summary>
        /// SelectedCredits is the fourth collection of the same item type, kept separate by its own
        /// relationship name.
        /// </summary>
        [SoapIgnore()]
        [XmlArray("SelectedCredits")]
        [XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem> SelectedCredits
        {
            get
            {
                // The getter returns the live collection, so adding or removing entries on it
                // changes this entity's relationship directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
        
        /// <summary>
        /// SelectedLocations is the last of the five collections, with its own wrapper element and
        /// relationship.
        /// </summary>
        [SoapIgnore()]
        [XmlArray("SelectedLocations")]
        [XmlArrayItem(ElementName = "GetMeetingCalendarInputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem> SelectedLocations
        {
            get
            {
                // Reads the SelectedLocations relationship by name, in the same way as the four
                // getters above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem");
            }
            set
            {
                // The null check keeps a serializer or caller that supplies no collection from
                // replacing the current one.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInputItem", value);
                }
            }
        }
        #endregion
    }

    #endregion
}

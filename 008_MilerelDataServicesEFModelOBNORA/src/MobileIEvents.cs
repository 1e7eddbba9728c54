/*
 * Defines an Entity Framework entity for one event. It holds scalar columns, a link up to one
 * MobileICalendar, and six child collections. The static factory fills every scalar by calling the
 * public setters, so new objects take the same path as later edits. Each scalar setter does
 * nothing if the value is equal to the old one. Otherwise it validates with
 * StructuralObject.SetValidValue and wraps the write in ReportPropertyChanging and
 * ReportPropertyChanged. Navigation properties keep no fields; they read and write through the
 * RelationshipManager under association names that must match the model, and serializer attributes
 * decide what XML, SOAP and data contract output contains.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region MobileIEvents

    /// <summary>
    /// Entity type for one calendar event in the OBNORA data model. The EDM namespace and name in
    /// this attribute must match the conceptual model, or Entity Framework cannot map the class at
    /// run time. IsReference=true lets DataContractSerializer write each object once and point back
    /// to it. The event and its calendar refer to each other, so without it a WCF response would
    /// loop on that cycle.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileIEvents")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class MobileIEvents : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new MobileIEvents object.
        /// </summary>
        public static MobileIEvents CreateMobileIEvents(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductID, global::System.DateTime StartDateTime, global::System.DateTime EndDateTime, global::System.String ShortName, global::System.String ShortDescription, global::System.String EventType, global::System.Boolean IsConference, global::System.String ConferenceTracks, global::System.DateTime DtStamp, global::System.Boolean IsRecurring, global::System.String Location, global::System.Int32 XbtProductID, global::System.String XbtParentProduct, global::System.String XbtProductCode, global::System.Decimal Price, global::System.Decimal MemberPrice, global::System.String LongDescription, global::System.String LocationState, global::System.String LocationFullAddress, global::System.Boolean MembersOnly, global::System.String MeetingTag, global::System.String ImageURL, global::System.String CommunityDiscussionURL, global::System.String TwitterHashTag, global::System.Boolean Registered, global::System.String TimeZoneCode, global::System.Int32 Capacity, global::System.Int32 WaitlistCapacity, global::System.String EventFormat, global::System.String BadgeData, global::System.DateTime UTCStartDateTime, global::System.DateTime UTCEndDateTime, global::System.Decimal YourPrice, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode)
        {
            // Builds a detached entity only through the public setters, so each assignment runs
            // the same equality check, validation and change reports as any later edit. The Int32,
            // DateTime, Boolean and Decimal parameters are plain value types, but the matching
            // properties are nullable. So every one of those comes out non-null here. A caller who
            // needs a null ProductID, Price or StartDateTime must clear it after this method
            // returns.
            MobileIEvents mobileIEvents = new MobileIEvents();
            // On a fresh object _InternalKey is still null. Passing null therefore makes the
            // setter's != test false, and the setter returns before SetValidValue(value, false)
            // can reject the value, so the result has a null key. Any non-null string, even an
            // empty one, is stored and reported.
            mobileIEvents.InternalKey = InternalKey;
            // A null string argument leaves its field null and reports nothing, because the fresh
            // field is already null. A non-null argument such as "" differs from null, so it is
            // stored and raises both notifications.
            mobileIEvents.NavigationKey = NavigationKey;
            // int widens to int? here, so 0 is stored as 0, not as null. Since the field starts at
            // null, even 0 counts as a change and is reported.
            mobileIEvents.ProductID = ProductID;
            // A DateTime argument becomes a non-null DateTime?, so default(DateTime) passed here
            // is stored as DateTime.MinValue and not as null.
            mobileIEvents.StartDateTime = StartDateTime;
            mobileIEvents.EndDateTime = EndDateTime;
            mobileIEvents.ShortName = ShortName;
            mobileIEvents.ShortDescription = ShortDescription;
            mobileIEvents.EventType = EventType;
            // Booleans arrive as true or false only. The third, null state of IsConference can
            // come only from a later assignment.
            mobileIEvents.IsConference = IsConference;
            mobileIEvents.ConferenceTracks = ConferenceTracks;
            mobileIEvents.DtStamp = DtStamp;
            mobileIEvents.IsRecurring = IsRecurring;
            mobileIEvents.Location = Location;
            mobileIEvents.XbtProductID = XbtProductID;
            mobileIEvents.XbtParentProduct = XbtParentProduct;
            mobileIEvents.XbtProductCode = XbtProductCode;
            // A Price of 0m is stored as 0 and stays distinct from null. The fresh field holds
            // null, and null != 0, so the setter runs its full path.
            mobileIEvents.Price = Price;
            mobileIEvents.MemberPrice = MemberPrice;
            mobileIEvents.LongDescription = LongDescription;
            mobileIEvents.LocationState = LocationState;
            mobileIEvents.LocationFullAddress = LocationFullAddress;
            mobileIEvents.MembersOnly = MembersOnly;
            mobileIEvents.MeetingTag = MeetingTag;
            mobileIEvents.ImageURL = ImageURL;
            mobileIEvents.CommunityDiscussionURL = CommunityDiscussionURL;
            mobileIEvents.TwitterHashTag = TwitterHashTag;
            mobileIEvents.Registered = Registered;
            mobileIEvents.TimeZoneCode = TimeZoneCode;
            mobileIEvents.Capacity = Capacity;
            mobileIEvents.WaitlistCapacity = WaitlistCapacity;
            mobileIEvents.EventFormat = EventFormat;
            mobileIEvents.BadgeData = BadgeData;
            // The UTC start and end are assigned apart from StartDateTime and EndDateTime. Nothing
            // here converts between local and UTC values or checks that a start comes before its
            // end.
            mobileIEvents.UTCStartDateTime = UTCStartDateTime;
            mobileIEvents.UTCEndDateTime = UTCEndDateTime;
            mobileIEvents.YourPrice = YourPrice;
            mobileIEvents.YourPriceRateStructure = YourPriceRateStructure;
            mobileIEvents.YourPriceRateCode = YourPriceRateCode;
            // The object is returned unattached and with every navigation property empty. It joins
            // a context only when the caller adds or attaches it.
            return mobileIEvents;
        }
        #region Primitive Properties
    
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the entity key, and IsNullable=false marks it
        /// required in the model. Entity Framework refuses changes to key properties of an entity
        /// that is tracked with a permanent key, so set this before attaching.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by value and ordinally. Assigning an equal string does
                // nothing and reports nothing, but "abc" to "ABC" counts as a change.
                if (_InternalKey != value)
                {
                    // The Changing report must come before the field write and the Changed report
                    // after it, so listeners can read the old value first and the new one
                    // afterwards. Moving the assignment outside this pair would give them the
                    // wrong snapshot.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws ConstraintException for null.
                    // That can happen only when the current key is non-null, because a
                    // null-to-null assignment never reaches this line.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It stays null until the setter stores a non-null string.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Marked EntityKeyProperty=false, so unlike InternalKey it may change on a tracked entity
        /// without the key-change restriction.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // null and "" are different values to this test. Clearing an empty NavigationKey
                // to null, or the other way round, is reported as an edit.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so any string, null included,
                    // is stored as given.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// int? has lifted equality: null equals only null. Going from null to 0 or from 0 to null
        /// is a change, while 5 to 5 is skipped.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // The Nullable overload of SetValidValue takes no nullability flag and returns
                    // the value unchanged, so null and any int pass through.
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _ProductID;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDateTime
        {
            get
            {
                return _StartDateTime;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Replacing a Local value with
                // a Utc value of the same ticks is seen as no change, so the field keeps its old
                // Kind.
                if (_StartDateTime != value)
                {
                    ReportPropertyChanging("StartDateTime");
                    _StartDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDateTime;
    
        /// <summary>
        /// Independent of StartDateTime. No setter here orders the two, so an end before the start
        /// is stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDateTime
        {
            get
            {
                return _EndDateTime;
            }
            set
            {
                if (_EndDateTime != value)
                {
                    ReportPropertyChanging("EndDateTime");
                    _EndDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDateTime;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                // Whitespace counts: "Intro" and "Intro " differ, so a trimmed re-save is reported
                // as an edit.
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
    
        /// <summary>
        /// A nullable text column. Like the other strings, it takes null, empty or any length;
        /// SetValidValue checks only for null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                if (_ShortDescription != value)
                {
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private global::System.String _ShortDescription;
    
        /// <summary>
        /// Held as free text. The setter checks no list of allowed values, so any string, including
        /// an empty one, is accepted.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EventType
        {
            get
            {
                return _EventType;
            }
            set
            {
                if (_EventType != value)
                {
                    ReportPropertyChanging("EventType");
                    _EventType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventType");
                }
            }
        }
        private global::System.String _EventType;
    
        /// <summary>
        /// A bool? with three states. false and null are different, so switching between them
        /// raises both notifications.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsConference
        {
            get
            {
                return _IsConference;
            }
            set
            {
                if (_IsConference != value)
                {
                    ReportPropertyChanging("IsConference");
                    _IsConference = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsConference");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsConference;
    
        /// <summary>
        /// This plain text column sits beside the ConferenceTrackList relationship further down.
        /// The setters do not keep the two in step, so editing one leaves the other as it was.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ConferenceTracks
        {
            get
            {
                return _ConferenceTracks;
            }
            set
            {
                if (_ConferenceTracks != value)
                {
                    ReportPropertyChanging("ConferenceTracks");
                    _ConferenceTracks = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConferenceTracks");
                }
            }
        }
        private global::System.String _ConferenceTracks;
    
        /// <summary>
        /// null and DateTime.MinValue are distinct values here. Clearing a stamp to null is a
        /// change, and, as with the other dates, a change of Kind alone is not.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> DtStamp
        {
            get
            {
                return _DtStamp;
            }
            set
            {
                if (_DtStamp != value)
                {
                    ReportPropertyChanging("DtStamp");
                    _DtStamp = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DtStamp");
                }
            }
        }
        private Nullable<global::System.DateTime> _DtStamp;
    
        /// <summary>
        /// A three-state flag: null is neither true nor false and is kept as null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsRecurring
        {
            get
            {
                return _IsRecurring;
            }
            set
            {
                if (_IsRecurring != value)
                {
                    ReportPropertyChanging("IsRecurring");
                    _IsRecurring = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsRecurring");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsRecurring;
    
        /// <summary>
        /// Stored apart from LocationState and LocationFullAddress. Setting one does not update the
        /// others.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
    
        /// <summary>
        /// Separate from ProductID; neither setter reads or copies the other, and null differs from
        /// 0 here.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> XbtProductID
        {
            get
            {
                return _XbtProductID;
            }
            set
            {
                if (_XbtProductID != value)
                {
                    ReportPropertyChanging("XbtProductID");
                    _XbtProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("XbtProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _XbtProductID;
    
        /// <summary>
        /// A nullable string with no format check. It is compared ordinally and stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String XbtParentProduct
        {
            get
            {
                return _XbtParentProduct;
            }
            set
            {
                if (_XbtParentProduct != value)
                {
                    ReportPropertyChanging("XbtParentProduct");
                    _XbtParentProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtParentProduct");
                }
            }
        }
        private global::System.String _XbtParentProduct;
    
        /// <summary>
        /// Stored verbatim. The setter does not trim it or change its case, so "ab" and "AB" are
        /// separate values.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String XbtProductCode
        {
            get
            {
                return _XbtProductCode;
            }
            set
            {
                if (_XbtProductCode != value)
                {
                    ReportPropertyChanging("XbtProductCode");
                    _XbtProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtProductCode");
                }
            }
        }
        private global::System.String _XbtProductCode;
    
        /// <summary>
        /// decimal equality ignores scale. Assigning 10.0m over 10.00m is not reported, and the
        /// field keeps 10.00m with its two decimal places.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;
    
        /// <summary>
        /// No rule ties MemberPrice to Price. A member price above the regular price, a negative
        /// one or null is stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                if (_MemberPrice != value)
                {
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
    
        /// <summary>
        /// SetValidValue checks only for null and not for length. An over-long string is accepted
        /// here and can fail, if at all, only when changes are saved.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }
        private global::System.String _LongDescription;
    
        /// <summary>
        /// Text kept apart from Location. Nothing here checks it against a list of states.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LocationState
        {
            get
            {
                return _LocationState;
            }
            set
            {
                if (_LocationState != value)
                {
                    ReportPropertyChanging("LocationState");
                    _LocationState = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LocationState");
                }
            }
        }
        private global::System.String _LocationState;
    
        /// <summary>
        /// Held as one string. The setter does not parse it or split it into parts.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LocationFullAddress
        {
            get
            {
                return _LocationFullAddress;
            }
            set
            {
                if (_LocationFullAddress != value)
                {
                    ReportPropertyChanging("LocationFullAddress");
                    _LocationFullAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LocationFullAddress");
                }
            }
        }
        private global::System.String _LocationFullAddress;
    
        /// <summary>
        /// A three-state flag, so false and null are distinct stored values.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                if (_MembersOnly != value)
                {
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
    
        /// <summary>
        /// Free text compared ordinally; a change of case alone counts as an edit.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MeetingTag
        {
            get
            {
                return _MeetingTag;
            }
            set
            {
                if (_MeetingTag != value)
                {
                    ReportPropertyChanging("MeetingTag");
                    _MeetingTag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingTag");
                }
            }
        }
        private global::System.String _MeetingTag;
    
        /// <summary>
        /// Stored as a plain string. Nothing here checks that it parses as a URI.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                if (_ImageURL != value)
                {
                    ReportPropertyChanging("ImageURL");
                    _ImageURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                }
            }
        }
        private global::System.String _ImageURL;
    
        /// <summary>
        /// Like ImageURL, this is text with no URI check; an empty string is kept and differs from
        /// null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommunityDiscussionURL
        {
            get
            {
                return _CommunityDiscussionURL;
            }
            set
            {
                if (_CommunityDiscussionURL != value)
                {
                    ReportPropertyChanging("CommunityDiscussionURL");
                    _CommunityDiscussionURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommunityDiscussionURL");
                }
            }
        }
        private global::System.String _CommunityDiscussionURL;
    
        /// <summary>
        /// Stored verbatim. A leading '#' is neither added nor removed by the setter.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TwitterHashTag
        {
            get
            {
                return _TwitterHashTag;
            }
            set
            {
                if (_TwitterHashTag != value)
                {
                    ReportPropertyChanging("TwitterHashTag");
                    _TwitterHashTag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TwitterHashTag");
                }
            }
        }
        private global::System.String _TwitterHashTag;
    
        /// <summary>
        /// A three-state flag. Changing it on a tracked entity is reported like any other scalar
        /// edit.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> Registered
        {
            get
            {
                return _Registered;
            }
            set
            {
                if (_Registered != value)
                {
                    ReportPropertyChanging("Registered");
                    _Registered = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Registered");
                }
            }
        }
        private Nullable<global::System.Boolean> _Registered;
    
        /// <summary>
        /// A string stored apart from the date fields. No setter uses it to convert StartDateTime
        /// to UTCStartDateTime or back.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TimeZoneCode
        {
            get
            {
                return _TimeZoneCode;
            }
            set
            {
                if (_TimeZoneCode != value)
                {
                    ReportPropertyChanging("TimeZoneCode");
                    _TimeZoneCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneCode");
                }
            }
        }
        private global::System.String _TimeZoneCode;
    
        /// <summary>
        /// int? with no range check. Zero or a negative number is stored as given, and null differs
        /// from 0.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> Capacity
        {
            get
            {
                return _Capacity;
            }
            set
            {
                if (_Capacity != value)
                {
                    ReportPropertyChanging("Capacity");
                    _Capacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Capacity");
                }
            }
        }
        private Nullable<global::System.Int32> _Capacity;
    
        /// <summary>
        /// Independent of Capacity. Nothing here compares the two or requires either to be set.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> WaitlistCapacity
        {
            get
            {
                return _WaitlistCapacity;
            }
            set
            {
                if (_WaitlistCapacity != value)
                {
                    ReportPropertyChanging("WaitlistCapacity");
                    _WaitlistCapacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitlistCapacity");
                }
            }
        }
        private Nullable<global::System.Int32> _WaitlistCapacity;
    
        /// <summary>
        /// Free text, with no fixed set of allowed values checked here.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EventFormat
        {
            get
            {
                return _EventFormat;
            }
            set
            {
                if (_EventFormat != value)
                {
                    ReportPropertyChanging("EventFormat");
                    _EventFormat = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventFormat");
                }
            }
        }
        private global::System.String _EventFormat;
    
        /// <summary>
        /// Held as one opaque string. The setter does not parse, split or validate its content.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BadgeData
        {
            get
            {
                return _BadgeData;
            }
            set
            {
                if (_BadgeData != value)
                {
                    ReportPropertyChanging("BadgeData");
                    _BadgeData = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeData");
                }
            }
        }
        private global::System.String _BadgeData;
    
        /// <summary>
        /// The setter neither checks nor sets DateTime.Kind. Because equality ignores Kind,
        /// relabeling only the Kind of a value is not reported.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> UTCStartDateTime
        {
            get
            {
                return _UTCStartDateTime;
            }
            set
            {
                if (_UTCStartDateTime != value)
                {
                    ReportPropertyChanging("UTCStartDateTime");
                    _UTCStartDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UTCStartDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _UTCStartDateTime;
    
        /// <summary>
        /// Set independently of UTCStartDateTime, so nothing here keeps the end after the start.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> UTCEndDateTime
        {
            get
            {
                return _UTCEndDateTime;
            }
            set
            {
                if (_UTCEndDateTime != value)
                {
                    ReportPropertyChanging("UTCEndDateTime");
                    _UTCEndDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UTCEndDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _UTCEndDateTime;
    
        /// <summary>
        /// decimal? comparison: null differs from 0m, but 5.0m over 5.00m is skipped because scale
        /// is ignored.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
    
        /// <summary>
        /// A nullable string stored as given; it is not tied to YourPrice by any setter.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                if (_YourPriceRateStructure != value)
                {
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
    
        /// <summary>
        /// Last scalar column. It follows the same skip, validate and report path as the other
        /// strings.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String YourPriceRateCode
        {
            get
            {
                return _YourPriceRateCode;
            }
            set
            {
                if (_YourPriceRateCode != value)
                {
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }
        private global::System.String _YourPriceRateCode;

        #endregion

    	#region Navigation Properties
    
        /// <summary>
        /// XmlIgnore and SoapIgnore keep the XML and SOAP serializers from writing this
        /// back-pointer to the calendar. Their output runs only from the event down to its child
        /// lists. DataMember still includes the link for the data contract serializer.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileICalendarEventListToMobileIEvents", "MobileICalendar")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public MobileICalendar EventList
        {
            get
            {
                // Reads Value from the EntityReference for role MobileICalendar. The association
                // string is the namespace joined to the association name by a dot, and it must
                // match the attribute above and the model, or the lookup fails. Value is null when
                // no calendar is related or none is loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar").Value;
            }
            // Assigning a calendar sets or replaces the link, and assigning null removes it. The
            // change lives in the relationship manager, not in a field of this class.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides the reference object from designer property grids. EventList
        /// still exposes the same link by its value.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileICalendar> EventListReference
        {
            get
            {
                // Returns the EntityReference itself. This gives callers Load, IsLoaded and
                // EntityKey for the related calendar, not just the calendar object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar");
            }
            set
            {
                // A null value is skipped, so the current reference stays in place. A non-null one
                // goes to InitializeRelatedReference, which is meant for a fresh reference while a
                // serialized graph is being rebuilt. Entity Framework throws
                // InvalidOperationException if that reference was already initialized.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar", value);
                }
            }
        }
        /// <summary>
        /// XmlArray and XmlArrayItem make the XML serializer write a MaterialList element with one
        /// MobileMaterial element per item. SoapIgnore leaves the collection out of SOAP output.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("MaterialList"),
         global::System.Xml.Serialization.SoapIgnoreAttribute(),
         global::System.Xml.Serialization.XmlArrayItemAttribute(Type = typeof(MobileMaterial), ElementName = "MobileMaterial")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsMaterialListToMobileMaterial", "MobileMaterial")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileMaterial> MaterialList
        {
            get
            {
                // Returns the EntityCollection the relationship manager keeps for this association
                // and role, so repeated reads see the same collection. Adding or removing items
                // edits the relationship rather than a field here.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileMaterial>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileMaterial");
            }
            set
            {
                // Same rule as EventListReference: null is ignored. A non-null collection goes to
                // InitializeRelatedCollection, which Entity Framework accepts only for a new
                // collection during deserialization and otherwise rejects.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileMaterial>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileMaterial", value);
                }
            }
        }
        /// <summary>
        /// Written to XML as a QuickLinkList element holding MobileQuickLink items, and skipped in
        /// SOAP output.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("QuickLinkList"),
         global::System.Xml.Serialization.SoapIgnoreAttribute(),
         global::System.Xml.Serialization.XmlArrayItemAttribute(Type = typeof(MobileQuickLink), ElementName = "MobileQuickLink")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsQuickLinkListToMobileQuickLink", "MobileQuickLink")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileQuickLink> QuickLinkList
        {
            get
            {
                // Reading does not query the store by itself unless the owning context loads
                // lazily. Otherwise it holds only items already loaded, added or attached, and
                // Load fills it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileQuickLink>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileQuickLink");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileQuickLink>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileQuickLink", value);
                }
            }
        }
        /// <summary>
        /// The element names SpeakersList and MobileSpeaker come from these strings, not from the
        /// property name. Changing them changes the XML that clients receive.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("SpeakersList"),
         global::System.Xml.Serialization.SoapIgnoreAttribute(),
         global::System.Xml.Serialization.XmlArrayItemAttribute(Type = typeof(MobileSpeaker), ElementName = "MobileSpeaker")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsSpeakersListToMobileSpeaker", "MobileSpeaker")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileSpeaker> SpeakersList
        {
            get
            {
                // The association string must change together with the attribute above and the
                // model. A mismatch makes the relationship manager fail to find the relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileSpeaker");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileSpeaker", value);
                }
            }
        }
        /// <summary>
        /// Written as SponsorList with MobileSponsor items in XML; DataMember includes it for data
        /// contracts.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("SponsorList"),
         global::System.Xml.Serialization.SoapIgnoreAttribute(),
         global::System.Xml.Serialization.XmlArrayItemAttribute(Type = typeof(MobileSponsor), ElementName = "MobileSponsor")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsSponsorListToMobileSponsor", "MobileSponsor")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileSponsor> SponsorList
        {
            get
            {
                // Same lookup pattern as the other collections, keyed by the sponsor association
                // name and role.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSponsor>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileSponsor");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSponsor>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileSponsor", value);
                }
            }
        }
        /// <summary>
        /// Written as TopicList with MobileMeetingTopic items; the item type in XmlArrayItem must
        /// match the collection's element type.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("TopicList"),
         global::System.Xml.Serialization.SoapIgnoreAttribute(),
         global::System.Xml.Serialization.XmlArrayItemAttribute(Type = typeof(MobileMeetingTopic), ElementName = "MobileMeetingTopic")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsTopicListToMobileMeetingTopic", "MobileMeetingTopic")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileMeetingTopic> TopicList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileMeetingTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileMeetingTopic");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileMeetingTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileMeetingTopic", value);
                }
            }
        }
        /// <summary>
        /// Items are MobileTracks. This relationship is separate from the ConferenceTracks string
        /// column, and neither updates the other.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("ConferenceTrackList"),
         global::System.Xml.Serialization.SoapIgnoreAttribute(),
         global::System.Xml.Serialization.XmlArrayItemAttribute(Type = typeof(MobileTracks), ElementName = "MobileTracks")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsConferenceTrackListToMobileTracks", "MobileTracks")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileTracks> ConferenceTrackList
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileTracks>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileTracks");
            }
            set
            {
                // A null assignment, such as from a serializer with no list to restore, leaves the
                // existing collection as it is.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileTracks>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileTracks", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #endregion
}

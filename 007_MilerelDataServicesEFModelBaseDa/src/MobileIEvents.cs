/*
 * Defines an Entity Framework entity for one event record that is used both by an ObjectContext
 * and by the XML, SOAP and data-contract serializers. A caller fills it either through
 * CreateMobileIEvents, which sends every value through the property setters, or by setting
 * properties one at a time. Each scalar setter compares the new value with its backing field. Only
 * on a real change does it bracket the store with the inherited ReportPropertyChanging and
 * ReportPropertyChanged calls, so listeners see the old value and then the new one.
 * StructuralObject.SetValidValue guards each store and rejects null only for InternalKey, the
 * entity key. The navigation properties keep no fields of their own: they read and write the
 * RelationshipManager of this entity, keyed by association name and target role, so every access
 * path sees one shared relationship state.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// [Serializable] makes the private backing fields the payload for formatter serialization.
    /// IsReference=true makes the DataContractSerializer write each object once and refer back to
    /// it by id, so a graph that reaches the same entity twice through navigation properties
    /// round-trips without duplication or endless recursion. The EdmEntityType attribute binds the
    /// class to the conceptual model by namespace and name, so both strings must match the model.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileIEvents")]
    public class MobileIEvents : BusinessEntity
    {
        /// <summary>
        /// Builds a new instance by assigning each argument through its public setter, so the same
        /// change reporting and SetValidValue checks run as for later edits. The value-type
        /// parameters are non-nullable, so this path can never leave ProductID, the dates, the
        /// flags, the capacities or the prices null; a caller who needs null there must set the
        /// property afterwards. No navigation property is assigned here.
        /// </summary>
        public static MobileIEvents CreateMobileIEvents(string InternalKey, string NavigationKey, global::System.Int32 ProductID, global::System.DateTime StartDateTime, global::System.DateTime EndDateTime, string ShortName, string ShortDescription, string EventType, global::System.Boolean IsConference, string ConferenceTracks, global::System.DateTime DtStamp, global::System.Boolean IsRecurring, string Location, global::System.Int32 XbtProductID, string XbtParentProduct, string XbtProductCode, global::System.Decimal Price, global::System.Decimal MemberPrice, string LongDescription, string LocationState, string LocationFullAddress, global::System.Boolean MembersOnly, string MeetingTag, string ImageURL, string CommunityDiscussionURL, string TwitterHashTag, global::System.Boolean Registered, string TimeZoneCode, global::System.Int32 Capacity, global::System.Int32 WaitlistCapacity, string EventFormat, string BadgeData, global::System.DateTime UTCStartDateTime, global::System.DateTime UTCEndDateTime, global::System.Decimal YourPrice, string YourPriceRateStructure, string YourPriceRateCode)
        {
            MobileIEvents mobileIEvents = new MobileIEvents();
            // On a fresh instance _InternalKey is null, so a null argument fails the inequality
            // guard and the setter body never runs, including the non-null check in SetValidValue.
            // The key then stays null without an exception.
            mobileIEvents.InternalKey = InternalKey;
            mobileIEvents.NavigationKey = NavigationKey;
            // The int argument converts implicitly to int?. Compared with the initial null it
            // always differs, so ProductID is always reported as changed here; the same holds for
            // every value-type argument below.
            mobileIEvents.ProductID = ProductID;
            mobileIEvents.StartDateTime = StartDateTime;
            mobileIEvents.EndDateTime = EndDateTime;
            mobileIEvents.ShortName = ShortName;
            mobileIEvents.ShortDescription = ShortDescription;
            mobileIEvents.EventType = EventType;
            mobileIEvents.IsConference = IsConference;
            mobileIEvents.ConferenceTracks = ConferenceTracks;
            mobileIEvents.DtStamp = DtStamp;
            mobileIEvents.IsRecurring = IsRecurring;
            mobileIEvents.Location = Location;
            mobileIEvents.XbtProductID = XbtProductID;
            mobileIEvents.XbtParentProduct = XbtParentProduct;
            mobileIEvents.XbtProductCode = XbtProductCode;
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
            mobileIEvents.UTCStartDateTime = UTCStartDateTime;
            mobileIEvents.UTCEndDateTime = UTCEndDateTime;
            mobileIEvents.YourPrice = YourPrice;
            mobileIEvents.YourPriceRateStructure = YourPriceRateStructure;
            mobileIEvents.YourPriceRateCode = YourPriceRateCode;
            // The instance is newly constructed and not added to any context here; attaching it is
            // left to the caller.
            return mobileIEvents;
        }
        
        /// <summary>
        /// InternalKey is the only property marked as an entity key and the only scalar declared
        /// IsNullable=false, which is why its setter alone passes false to SetValidValue.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get { return _InternalKey; }
            set
            {
                // String != compares contents ordinally and case-sensitively. Changing "abc" to
                // "ABC" counts as a change, while reassigning an equal string is a no-op that
                // raises no notifications.
                if (_InternalKey != value)
                {
                    // Runs while the field still holds the old value, so anything hooked to this
                    // call sees the value before the edit. Moving it below the assignment would
                    // expose the new value as if it were the old one.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException on null.
                    // The guard above lets null reach this line only when the field is currently
                    // non-null, so the exception fires when someone clears an existing key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reached only after the store succeeds. If SetValidValue throws, the Changing
                    // notification above has already gone out with no matching Changed, and the
                    // field keeps its old value.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Formatter serialization under [Serializable] writes and restores this field directly,
        /// bypassing the setter, its guard and its notifications.
        /// </summary>
        private string _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged. Every string property in this
                    // class except InternalKey uses this form.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> ProductID
        {
            get { return _ProductID; }
            set
            {
                // Lifted comparison on int?: null against null is equal and skipped, while null
                // against 0 differs. Clearing a value to null and setting 0 from null therefore
                // both notify.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // The Nullable overload has no nullability flag, so null is always accepted.
                    // No range is checked in this setter, so negative IDs are stored as given.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _ProductID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> StartDateTime
        {
            get { return _StartDateTime; }
            set
            {
                // DateTime equality compares ticks only. Replacing a Local value with a Utc value
                // of equal ticks counts as unchanged, so the Kind already stored is kept and no
                // notification is raised.
                if (_StartDateTime != value)
                {
                    ReportPropertyChanging("StartDateTime");
                    _StartDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDateTime;
        
        /// <summary>
        /// Nothing ties EndDateTime to StartDateTime, so an end earlier than the start is stored as
        /// given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> EndDateTime
        {
            get { return _EndDateTime; }
            set
            {
                if (_EndDateTime != value)
                {
                    ReportPropertyChanging("EndDateTime");
                    _EndDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDateTime;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShortName
        {
            get { return _ShortName; }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private string _ShortName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShortDescription
        {
            get { return _ShortDescription; }
            set
            {
                if (_ShortDescription != value)
                {
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private string _ShortDescription;
        
        /// <summary>
        /// Held as free text; this setter enforces no set of allowed event types.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string EventType
        {
            get { return _EventType; }
            set
            {
                if (_EventType != value)
                {
                    ReportPropertyChanging("EventType");
                    _EventType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventType");
                }
            }
        }
        private string _EventType;
        
        /// <summary>
        /// bool? has three states, and the guard treats null, false and true as distinct. Going
        /// from null to false therefore notifies, even though both may read as "not a conference"
        /// elsewhere.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> IsConference
        {
            get { return _IsConference; }
            set
            {
                if (_IsConference != value)
                {
                    ReportPropertyChanging("IsConference");
                    _IsConference = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsConference");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsConference;
        
        /// <summary>
        /// A plain string that is independent of the ConferenceTrackList collection further down;
        /// setting one never updates the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ConferenceTracks
        {
            get { return _ConferenceTracks; }
            set
            {
                if (_ConferenceTracks != value)
                {
                    ReportPropertyChanging("ConferenceTracks");
                    _ConferenceTracks = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConferenceTracks");
                }
            }
        }
        private string _ConferenceTracks;
        
        /// <summary>
        /// A caller-supplied value; no setter in this class stamps the current time into it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> DtStamp
        {
            get { return _DtStamp; }
            set
            {
                if (_DtStamp != value)
                {
                    ReportPropertyChanging("DtStamp");
                    _DtStamp = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DtStamp");
                }
            }
        }
        private Nullable<global::System.DateTime> _DtStamp;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> IsRecurring
        {
            get { return _IsRecurring; }
            set
            {
                if (_IsRecurring != value)
                {
                    ReportPropertyChanging("IsRecurring");
                    _IsRecurring = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsRecurring");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsRecurring;
    
        /// <summary>
        /// Location, LocationState and LocationFullAddress are separate fields, and none of them is
        /// derived from or checked against the others.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Location
        {
            get { return _Location; }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private string _Location;
        
        /// <summary>
        /// Held independently of ProductID; the class neither compares nor copies one into the
        /// other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> XbtProductID
        {
            get { return _XbtProductID; }
            set
            {
                if (_XbtProductID != value)
                {
                    ReportPropertyChanging("XbtProductID");
                    _XbtProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("XbtProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _XbtProductID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string XbtParentProduct
        {
            get { return _XbtParentProduct; }
            set
            {
                if (_XbtParentProduct != value)
                {
                    ReportPropertyChanging("XbtParentProduct");
                    _XbtParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtParentProduct");
                }
            }
        }
        private string _XbtParentProduct;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string XbtProductCode
        {
            get { return _XbtProductCode; }
            set
            {
                if (_XbtProductCode != value)
                {
                    ReportPropertyChanging("XbtProductCode");
                    _XbtProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtProductCode");
                }
            }
        }
        private string _XbtProductCode;
        
        /// <summary>
        /// Decimal equality ignores scale. Changing 10.0m to 10.00m counts as no change, so the
        /// stored value keeps the scale of 10.0 and nothing is reported.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> Price
        {
            get { return _Price; }
            set
            {
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;
        
        /// <summary>
        /// Stored independently of Price; nothing here orders one against the other or derives one
        /// from the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> MemberPrice
        {
            get { return _MemberPrice; }
            set
            {
                if (_MemberPrice != value)
                {
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string LongDescription
        {
            get { return _LongDescription; }
            set
            {
                if (_LongDescription != value)
                {
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }
        private string _LongDescription;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string LocationState
        {
            get { return _LocationState; }
            set
            {
                if (_LocationState != value)
                {
                    ReportPropertyChanging("LocationState");
                    _LocationState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LocationState");
                }
            }
        }
        private string _LocationState;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string LocationFullAddress
        {
            get { return _LocationFullAddress; }
            set
            {
                if (_LocationFullAddress != value)
                {
                    ReportPropertyChanging("LocationFullAddress");
                    _LocationFullAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LocationFullAddress");
                }
            }
        }
        private string _LocationFullAddress;
        
        /// <summary>
        /// Another three-state flag; null and false are distinct to the change guard.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> MembersOnly
        {
            get { return _MembersOnly; }
            set
            {
                if (_MembersOnly != value)
                {
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MeetingTag
        {
            get { return _MeetingTag; }
            set
            {
                if (_MeetingTag != value)
                {
                    ReportPropertyChanging("MeetingTag");
                    _MeetingTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingTag");
                }
            }
        }
        private string _MeetingTag;
        
        /// <summary>
        /// Kept as an unparsed string; no URL validation or normalisation happens on assignment.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ImageURL
        {
            get { return _ImageURL; }
            set
            {
                if (_ImageURL != value)
                {
                    ReportPropertyChanging("ImageURL");
                    _ImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                }
            }
        }
        private string _ImageURL;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string CommunityDiscussionURL
        {
            get { return _CommunityDiscussionURL; }
            set
            {
                if (_CommunityDiscussionURL != value)
                {
                    ReportPropertyChanging("CommunityDiscussionURL");
                    _CommunityDiscussionURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommunityDiscussionURL");
                }
            }
        }
        private string _CommunityDiscussionURL;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string TwitterHashTag
        {
            get { return _TwitterHashTag; }
            set
            {
                if (_TwitterHashTag != value)
                {
                    ReportPropertyChanging("TwitterHashTag");
                    _TwitterHashTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TwitterHashTag");
                }
            }
        }
        private string _TwitterHashTag;
        
        /// <summary>
        /// Three-state like the other flags; this setter does not connect it to the capacity fields
        /// or to any registration data.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> Registered
        {
            get { return _Registered; }
            set
            {
                if (_Registered != value)
                {
                    ReportPropertyChanging("Registered");
                    _Registered = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Registered");
                }
            }
        }
        private Nullable<global::System.Boolean> _Registered;
        
        /// <summary>
        /// Stored as text and never applied to the date fields. No conversion between StartDateTime
        /// and UTCStartDateTime happens anywhere in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string TimeZoneCode
        {
            get { return _TimeZoneCode; }
            set
            {
                if (_TimeZoneCode != value)
                {
                    ReportPropertyChanging("TimeZoneCode");
                    _TimeZoneCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneCode");
                }
            }
        }
        private string _TimeZoneCode;
        
        /// <summary>
        /// No range check, so zero or negative values are stored as given, and WaitlistCapacity is
        /// never compared against this value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> Capacity
        {
            get { return _Capacity; }
            set
            {
                if (_Capacity != value)
                {
                    ReportPropertyChanging("Capacity");
                    _Capacity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Capacity");
                }
            }
        }
        private Nullable<global::System.Int32> _Capacity;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> WaitlistCapacity
        {
            get { return _WaitlistCapacity; }
            set
            {
                if (_WaitlistCapacity != value)
                {
                    ReportPropertyChanging("WaitlistCapacity");
                    _WaitlistCapacity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitlistCapacity");
                }
            }
        }
        private Nullable<global::System.Int32> _WaitlistCapacity;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string EventFormat
        {
            get { return _EventFormat; }
            set
            {
                if (_EventFormat != value)
                {
                    ReportPropertyChanging("EventFormat");
                    _EventFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventFormat");
                }
            }
        }
        private string _EventFormat;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string BadgeData
        {
            get { return _BadgeData; }
            set
            {
                if (_BadgeData != value)
                {
                    ReportPropertyChanging("BadgeData");
                    _BadgeData = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeData");
                }
            }
        }
        private string _BadgeData;
        
        /// <summary>
        /// The setter does not convert the value or check its Kind; it stores whatever DateTime it
        /// receives. Because equality ignores Kind, reassigning the same ticks with
        /// DateTimeKind.Utc leaves the earlier Kind in place.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> UTCStartDateTime
        {
            get { return _UTCStartDateTime; }
            set
            {
                if (_UTCStartDateTime != value)
                {
                    ReportPropertyChanging("UTCStartDateTime");
                    _UTCStartDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UTCStartDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _UTCStartDateTime;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> UTCEndDateTime
        {
            get { return _UTCEndDateTime; }
            set
            {
                if (_UTCEndDateTime != value)
                {
                    ReportPropertyChanging("UTCEndDateTime");
                    _UTCEndDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UTCEndDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _UTCEndDateTime;
        
        /// <summary>
        /// Not computed from Price or MemberPrice; it holds exactly what the caller supplies.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get { return _YourPrice; }
            set
            {
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        
        /// <summary>
        /// This field and YourPriceRateCode below are plain strings with no link enforced to
        /// YourPrice.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourPriceRateStructure
        {
            get { return _YourPriceRateStructure; }
            set
            {
                if (_YourPriceRateStructure != value)
                {
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
        private string _YourPriceRateStructure;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourPriceRateCode
        {
            get { return _YourPriceRateCode; }
            set
            {
                if (_YourPriceRateCode != value)
                {
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }
        private string _YourPriceRateCode;

        /// <summary>
        /// [XmlIgnore] and [SoapIgnore] keep this single reference out of XML and SOAP output,
        /// while [DataMember] keeps it in data-contract output. The attribute names the
        /// relationship namespace, the association and the target role, and the string passed to
        /// the RelationshipManager below must equal the namespace and association joined by a dot.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarEventListToMobileIEvents", "MobileICalendar")]
        public MobileICalendar EventList
        {
            get
            {
                // Returns Value of the EntityReference for the MobileICalendar end of the
                // association; the result is null when no calendar is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar").Value;
            }
            // Assigning Value relinks this event to the given calendar, and assigning null removes
            // the link. This property and EventListReference go through the same related end, so a
            // change made through one is visible through the other.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar").Value = value;
            }
        }

        /// <summary>
        /// Exposes the EntityReference itself, so callers can use Load, IsLoaded or EntityKey
        /// without going through Value. Browsable(false) hides it from designer property grids.
        /// </summary>
        [DataMember()]
        [Browsable(false)]
        public EntityReference<MobileICalendar> EventListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar");
            }
            set
            {
                // A null assignment is ignored rather than clearing the relationship; to remove
                // the link, set EventList to null instead. A non-null reference is handed to
                // InitializeRelatedReference instead of having its Value copied.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventListToMobileIEvents", "MobileICalendar", value);
                }
            }
        }

        /// <summary>
        /// [XmlArray] and [XmlArrayItem] make XmlSerializer write this collection as a MaterialList
        /// element that wraps MobileMaterial elements. Only MobileMaterial is declared as the item
        /// type.
        /// </summary>
        [XmlArray("MaterialList")]
        [XmlArrayItem(ElementName="MobileMaterial", Type=typeof(MobileMaterial))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsMaterialListToMobileMaterial", "MobileMaterial")]
        public EntityCollection<MobileMaterial> MaterialList
        {
            get
            {
                // Returns the collection kept by the RelationshipManager. Adding or removing items
                // on it changes the relationship directly, so callers edit it in place rather than
                // assigning a new collection.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileMaterial>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileMaterial");
            }
            set
            {
                // Null is ignored and the current collection is left as it is; a non-null
                // collection is wired in through InitializeRelatedCollection under the same
                // association and role as the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileMaterial>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileMaterial", value);
                }
            }
        }

        /// <summary>
        /// The XML wrapper SponsorList holds MobileSponsor items. The association string in the
        /// getter and setter must stay identical to the one named in this attribute, or the two
        /// accessors would use different related ends.
        /// </summary>
        [XmlArray("SponsorList")]
        [XmlArrayItem(ElementName="MobileSponsor", Type=typeof(MobileSponsor))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsSponsorListToMobileSponsor", "MobileSponsor")]
        public EntityCollection<MobileSponsor> SponsorList
        {
            get
            {
                // Like MaterialList, this returns the shared collection from the
                // RelationshipManager rather than a copy, so changes made through it affect the
                // relationship directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSponsor>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileSponsor");
            }
            set
            {
                // A null assignment leaves the existing sponsors untouched; to empty the list,
                // clear the collection returned by the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSponsor>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSponsorListToMobileSponsor", "MobileSponsor", value);
                }
            }
        }

        /// <summary>
        /// XmlSerializer writes a QuickLinkList element of MobileQuickLink items. SOAP
        /// serialization skips the list, while data-contract serialization includes it.
        /// </summary>
        [XmlArray("QuickLinkList")]
        [XmlArrayItem(ElementName="MobileQuickLink", Type=typeof(MobileQuickLink))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsQuickLinkListToMobileQuickLink", "MobileQuickLink")]
        public EntityCollection<MobileQuickLink> QuickLinkList
        {
            get
            {
                // The role name "MobileQuickLink" selects the far end of the association; the same
                // pair of strings appears in the setter.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileQuickLink>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileQuickLink");
            }
            set
            {
                // Only a non-null collection is initialized, so assigning null is a silent no-op.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileQuickLink>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileQuickLink", value);
                }
            }
        }

        /// <summary>
        /// The XML element is SpeakersList, the item element is MobileSpeaker and the association
        /// is MobileIEventsSpeakersListToMobileSpeaker. These three names come from different
        /// places and must be kept in step with the model separately.
        /// </summary>
        [XmlArray("SpeakersList")]
        [XmlArrayItem(ElementName="MobileSpeaker", Type=typeof(MobileSpeaker))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsSpeakersListToMobileSpeaker", "MobileSpeaker")]
        public EntityCollection<MobileSpeaker> SpeakersList
        {
            get
            {
                // Returns the shared MobileSpeaker collection for this event from the
                // RelationshipManager.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileSpeaker");
            }
            set
            {
                // Null is ignored here just as in the other collection setters.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileSpeaker", value);
                }
            }
        }

        /// <summary>
        /// The XML element TopicList wraps MobileMeetingTopic items, while the association carries
        /// the TopicList name. Renaming the property does not rename either string.
        /// </summary>
        [XmlArray("TopicList")]
        [XmlArrayItem(ElementName="MobileMeetingTopic", Type=typeof(MobileMeetingTopic))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsTopicListToMobileMeetingTopic", "MobileMeetingTopic")]
        public EntityCollection<MobileMeetingTopic> TopicList
        {
            get
            {
                // Returns the collection of related MobileMeetingTopic entities from the
                // RelationshipManager, keyed by the full association name.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileMeetingTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileMeetingTopic");
            }
            set
            {
                // Null leaves the existing topic collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileMeetingTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileMeetingTopic", value);
                }
            }
        }

        /// <summary>
        /// This collection of MobileTracks entities is separate from the ConferenceTracks string
        /// property; editing either one leaves the other unchanged.
        /// </summary>
        [XmlArray("ConferenceTrackList")]
        [XmlArrayItem(ElementName="MobileTracks", Type=typeof(MobileTracks))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsConferenceTrackListToMobileTracks", "MobileTracks")]
        public EntityCollection<MobileTracks> ConferenceTrackList
        {
            get
            {
                // Returns the live MobileTracks collection for this event from the
                // RelationshipManager.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileTracks>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileTracks");
            }
            set
            {
                // As with the other collections, only a non-null value is passed to
                // InitializeRelatedCollection, and assigning null changes nothing.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileTracks>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileTracks", value);
                }
            }
        }
    }
}

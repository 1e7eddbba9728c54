/*
 * Describes one event offered to mobile clients: keys, local and UTC schedule, names and
 * descriptions, location, pricing, capacity, flags, and six child lists for materials, sponsors,
 * quick links, speakers, topics and conference tracks. Every scalar is a string or a nullable
 * value, so an unset value travels as null rather than as zero, false or a default date. EventList
 * points back to the owning MobileICalendar1. XmlSerializer skips that back-reference, while the
 * data-contract path keeps it through reference ids. Unlike the other classes shown, this class
 * has no base type.
 */
using Milerel.DataServices.Common.Interfaces;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System;

namespace Milerel.DataServices.Business.Base.DTOs
{
    // IsReference lets one event instance sit in several lists and round-trip as a single object
    // under DataContractSerializer. It is also needed for the cycles formed with the parent
    // calendar and with MobileMaterial1.MaterialList.
    [Serializable]
    [DataContract(IsReference = true)]
    #region "Class"
    public class MobileIEvents1 
    #endregion "Class"
    {
        #region "Constructor"
        /// <summary>
        /// Only the six lists are created here, and every other member starts null. Data-contract
        /// deserialization does not re-create these lists, so code that reads a deserialized event
        /// should allow for null lists.
        /// </summary>
        public MobileIEvents1()
        {
            MaterialList = new List<MobileMaterial1>();
            SponsorList = new List<MobileSponsor1>();
            QuickLinkList = new List<MobileQuickLink1>();
            SpeakersList = new List<MobileSpeaker1>();
            TopicList = new List<MobileMeetingTopic1>();
            ConferenceTrackList = new List<MobileTracks1>();
        }
        #endregion "Constructor"

        #region "Data Members and Members Properties"

        private string mInternalKey;
        [DataMember]
        public string InternalKey
        {
            get { return mInternalKey; }
            set { mInternalKey = value; }
        }

        private string mNavigationKey;
        [DataMember]
        public string NavigationKey
        {
            get { return mNavigationKey; }
            set { mNavigationKey = value; }
        }
        
        /// <summary>
        /// ProductID is an int? here, while the calendar's ProductID is a string, so copying
        /// between the two needs a conversion that handles null and non-numeric text.
        /// </summary>
        private int? mProductID;
        [DataMember]
        public int? ProductID
        {
            get { return mProductID; }
            set { mProductID = value; }
        }

        /// <summary>
        /// StartDateTime and EndDateTime are stored separately from UTCStartDateTime and
        /// UTCEndDateTime. Nothing in this class derives one pair from the other or checks that a
        /// start comes before its end.
        /// </summary>
        private DateTime? mStartDateTime;
        [DataMember]
        public DateTime? StartDateTime
        {
            get { return mStartDateTime; }
            set { mStartDateTime = value; }
        }

        private DateTime? mEndDateTime;
        [DataMember]
        public DateTime? EndDateTime
        {
            get { return mEndDateTime; }
            set { mEndDateTime = value; }
        }
        
        private string mShortName;
        [DataMember]
        public string ShortName
        {
            get { return mShortName; }
            set { mShortName = value; }
        }

        private string mShortDescription;
        [DataMember]
        public string ShortDescription
        {
            get { return mShortDescription; }
            set { mShortDescription = value; }
        }

        private string mEventType;
        [DataMember]
        public string EventType
        {
            get { return mEventType; }
            set { mEventType = value; }
        }

        /// <summary>
        /// A bool? has three states: true, false, and null for not supplied. A consumer that tests
        /// == true treats null the same as false.
        /// </summary>
        private bool? mIsConference;
        [DataMember]
        public bool? IsConference
        {
            get { return mIsConference; }
            set { mIsConference = value; }
        }
        
        /// <summary>
        /// ConferenceTracks is a single string kept next to the ConferenceTrackList collection, and
        /// this class does not keep the two in step.
        /// </summary>
        private string mConferenceTracks;
        [DataMember]
        public string ConferenceTracks
        {
            get { return mConferenceTracks; }
            set { mConferenceTracks = value; }
        }

        private DateTime? mDtStamp;
        [DataMember]
        public DateTime? DtStamp
        {
            get { return mDtStamp; }
            set { mDtStamp = value; }
        }

        private bool? mIsRecurring;
        [DataMember]
        public bool? IsRecurring
        {
            get { return mIsRecurring; }
            set { mIsRecurring = value; }
        }
        
        private string mLocation;
        [DataMember]
        public string Location
        {
            get { return mLocation; }
            set { mLocation = value; }
        }

        private int? mXbtProductID;
        [DataMember]
        public int? XbtProductID
        {
            get { return mXbtProductID; }
            set { mXbtProductID = value; }
        }

        private string mXbtParentProduct;
        [DataMember]
        public string XbtParentProduct
        {
            get { return mXbtParentProduct; }
            set { mXbtParentProduct = value; }
        }

        private string mXbtProductCode;
        [DataMember]
        public string XbtProductCode
        {
            get { return mXbtProductCode; }
            set { mXbtProductCode = value; }
        }

        /// <summary>
        /// Price and MemberPrice are decimal? so that a missing price stays distinct from a price
        /// of zero.
        /// </summary>
        private decimal? mPrice;
        [DataMember]
        public decimal? Price
        {
            get { return mPrice; }
            set { mPrice = value; }
        }

        private decimal? mMemberPrice;
        [DataMember]
        public decimal? MemberPrice
        {
            get { return mMemberPrice; }
            set { mMemberPrice = value; }
        }

        private string mLongDescription;
        [DataMember]
        public string LongDescription
        {
            get { return mLongDescription; }
            set { mLongDescription = value; }
        }

        private string mLocationState;
        [DataMember]
        public string LocationState
        {
            get { return mLocationState; }
            set { mLocationState = value; }
        }

        private string mLocationFullAddress;
        [DataMember]
        public string LocationFullAddress
        {
            get { return mLocationFullAddress; }
            set { mLocationFullAddress = value; }
        }

        private bool? mMembersOnly;
        [DataMember]
        public bool? MembersOnly
        {
            get { return mMembersOnly; }
            set { mMembersOnly = value; }
        }
        
        private string mMeetingTag;
        [DataMember]
        public string MeetingTag
        {
            get { return mMeetingTag; }
            set { mMeetingTag = value; }
        }

        private string mImageURL;
        [DataMember]
        public string ImageURL
        {
            get { return mImageURL; }
            set { mImageURL = value; }
        }        

        private string mCommunityDiscussionURL;
        [DataMember]
        public string CommunityDiscussionURL
        {
            get { return mCommunityDiscussionURL; }
            set { mCommunityDiscussionURL = value; }
        }

        private string mTwitterHashTag;
        [DataMember]
        public string TwitterHashTag
        {
            get { return mTwitterHashTag; }
            set { mTwitterHashTag = value; }
        }

        private bool? mRegistered;
        [DataMember]
        public bool? Registered
        {
            get { return mRegistered; }
            set { mRegistered = value; }
        }

        private string mTimeZoneCode;
        [DataMember]
        public string TimeZoneCode
        {
            get { return mTimeZoneCode; }
            set { mTimeZoneCode = value; }
        }

        /// <summary>
        /// Capacity and WaitlistCapacity have no range check, so null, zero and negative values all
        /// pass through unchanged.
        /// </summary>
        private int? mCapacity;
        [DataMember]
        public int? Capacity
        {
            get { return mCapacity; }
            set { mCapacity = value; }
        }

        private int? mWaitlistCapacity;
        [DataMember]
        public int? WaitlistCapacity
        {
            get { return mWaitlistCapacity; }
            set { mWaitlistCapacity = value; }
        }

        private string mEventFormat;
        [DataMember]
        public string EventFormat
        {
            get { return mEventFormat; }
            set { mEventFormat = value; }
        }

        private string mBadgeData;
        [DataMember]
        public string BadgeData
        {
            get { return mBadgeData; }
            set { mBadgeData = value; }
        }

        private DateTime? mUTCStartDateTime;
        [DataMember]
        public DateTime? UTCStartDateTime
        {
            get { return mUTCStartDateTime; }
            set { mUTCStartDateTime = value; }
        }
        
        private DateTime? mUTCEndDateTime;
        [DataMember]
        public DateTime? UTCEndDateTime
        {
            get { return mUTCEndDateTime; }
            set { mUTCEndDateTime = value; }
        }

        /// <summary>
        /// YourPrice is not computed from Price or MemberPrice here. Whoever fills the object sets
        /// it along with YourPriceRateStructure and YourPriceRateCode, and any of the three may be
        /// null.
        /// </summary>
        private decimal? mYourPrice;
        [DataMember]
        public decimal? YourPrice
        {
            get { return mYourPrice; }
            set { mYourPrice = value; }
        }

        private string mYourPriceRateStructure;
        [DataMember]
        public string YourPriceRateStructure
        {
            get { return mYourPriceRateStructure; }
            set { mYourPriceRateStructure = value; }
        }

        private string mYourPriceRateCode;
        [DataMember]
        public string YourPriceRateCode
        {
            get { return mYourPriceRateCode; }
            set { mYourPriceRateCode = value; }
        }

        /// <summary>
        /// This back-reference points to the calendar that holds this event. XmlIgnore stops
        /// XmlSerializer from following it, because XmlSerializer cannot write the
        /// calendar-event-calendar cycle and would fail, so after an XML round trip the value is
        /// null. The data-contract path keeps it through the IsReference ids on both classes. The
        /// name matches the calendar's EventList list, but it holds a single calendar.
        /// </summary>
        private MobileICalendar1 mEventList;
        [DataMember]
        [XmlIgnore]
        public MobileICalendar1 EventList
        {
            get { return mEventList; }
            set { mEventList = value; }
        }

        /// <summary>
        /// Each child list gets an XML wrapper element named after the property, and item elements
        /// named after the type without its 1 suffix, e.g. MobileMaterial. MobileMaterial1 items
        /// point back to their event through their own MaterialList property.
        /// </summary>
        private List<MobileMaterial1> mMaterialList;
        [DataMember]
        [XmlArray("MaterialList")]
        [XmlArrayItem("MobileMaterial", typeof(MobileMaterial1))]
        public List<MobileMaterial1> MaterialList
        {
            get { return mMaterialList; }
            set { mMaterialList = value; }
        }

        private List<MobileSponsor1> mSponsorList;
        [DataMember]
        [XmlArray("SponsorList")]
        [XmlArrayItem("MobileSponsor", typeof(MobileSponsor1))]
        public List<MobileSponsor1> SponsorList
        {
            get { return mSponsorList; }
            set { mSponsorList = value; }
        }
        
        private List<MobileQuickLink1> mQuickLinkList;
        [DataMember]
        [XmlArray("QuickLinkList")]
        [XmlArrayItem("MobileQuickLink", typeof(MobileQuickLink1))]
        public List<MobileQuickLink1> QuickLinkList
        {
            get { return mQuickLinkList; }
            set { mQuickLinkList = value; }
        }

        private List<MobileSpeaker1> mSpeakersList;
        [DataMember]
        [XmlArray("SpeakersList")]
        [XmlArrayItem("MobileSpeaker", typeof(MobileSpeaker1))]
        public List<MobileSpeaker1> SpeakersList
        {
            get { return mSpeakersList; }
            set { mSpeakersList = value; }
        }
        
        /// <summary>
        /// TopicList uses the same item element name, MobileMeetingTopic, as the calendar's
        /// TopicListCount, so topics serialize in the same XML form in both places.
        /// </summary>
        private List<MobileMeetingTopic1> mTopicList;
        [DataMember]
        [XmlArray("TopicList")]
        [XmlArrayItem("MobileMeetingTopic", typeof(MobileMeetingTopic1))]
        public List<MobileMeetingTopic1> TopicList
        {
            get { return mTopicList; }
            set { mTopicList = value; }
        }

        private List<MobileTracks1> mConferenceTrackList;
        [DataMember]
        [XmlArray("ConferenceTrackList")]
        [XmlArrayItem("MobileTracks", typeof(MobileTracks1))]
        public List<MobileTracks1> ConferenceTrackList
        {
            get { return mConferenceTrackList; }
            set { mConferenceTrackList = value; }
        }

        #endregion "Data Members and Members Properties"
    }
}

/*
 * Holds one calendar event or session: schedule, pricing, location, registration and capacity
 * data, plus lists of materials, sponsors, quick links, speakers, topics and conference tracks.
 * The constructor creates all six lists empty. EventList points back to the MobileICalendar that
 * holds the event. This class does not derive from BusinessEntity, unlike the calendar that
 * contains it. All values are plain auto-properties, so no field is checked against another.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileIEvents
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        /// <summary>
        /// A nullable int here, while MobileICalendar.ProductID is a string. XbtProductID is a
        /// separate property, and neither is set from the other.
        /// </summary>
        [DataMember]
        public Nullable<int> ProductID { get; set; }

        /// <summary>
        /// StartDateTime and EndDateTime are independent of UTCStartDateTime and UTCEndDateTime and
        /// of TimeZoneCode. Nothing in this class converts between them, so each pair must be
        /// filled by the caller.
        /// </summary>
        [DataMember]
        public Nullable<DateTime> StartDateTime { get; set; }

        [DataMember]
        public Nullable<DateTime> EndDateTime { get; set; }

        [DataMember]
        public string ShortName { get; set; }

        [DataMember]
        public string ShortDescription { get; set; }

        [DataMember]
        public string EventType { get; set; }

        /// <summary>
        /// IsConference and IsRecurring are nullable, so a caller can tell "not given" apart from
        /// false.
        /// </summary>
        [DataMember]
        public Nullable<bool> IsConference { get; set; }

        /// <summary>
        /// A single string, kept separately from ConferenceTrackList. Filling one does not fill the
        /// other.
        /// </summary>
        [DataMember]
        public string ConferenceTracks { get; set; }


        [DataMember]
        public Nullable<DateTime> DtStamp { get; set; }


        [DataMember]
        public Nullable<bool> IsRecurring { get; set; }

        [DataMember]
        public string Location { get; set; }

        [DataMember]
        public Nullable<int> XbtProductID { get; set; }
        [DataMember]
        public string XbtParentProduct { get; set; }

        [DataMember]
        public string XbtProductCode { get; set; }
        /// <summary>
        /// Price, MemberPrice and YourPrice are independent nullable decimals.
        /// YourPriceRateStructure and YourPriceRateCode are strings stored as given and are not
        /// checked against YourPrice.
        /// </summary>
        [DataMember]
        public Nullable<decimal> Price { get; set; }

        [DataMember]
        public Nullable<decimal> MemberPrice { get; set; }

        [DataMember]
        public string LongDescription { get; set; }

        [DataMember]
        public string LocationState { get; set; }

        [DataMember]
        public string LocationFullAddress { get; set; }

        [DataMember]
        public Nullable<bool> MembersOnly { get; set; }

        [DataMember]
        public string MeetingTag { get; set; }

        [DataMember]
        public string ImageURL { get; set; }

        [DataMember]
        public string CommunityDiscussionURL { get; set; }

        [DataMember]
        public string TwitterHashTag { get; set; }

        /// <summary>
        /// Nullable, so null means the registration state was not supplied rather than "not
        /// registered".
        /// </summary>
        [DataMember]
        public Nullable<bool> Registered { get; set; }

        [DataMember]
        public string TimeZoneCode { get; set; }

        /// <summary>
        /// Capacity and WaitlistCapacity are nullable ints with no range check, so zero, negative
        /// and null values are all kept as given.
        /// </summary>
        [DataMember]
        public Nullable<int> Capacity { get; set; }

        [DataMember]
        public Nullable<int> WaitlistCapacity { get; set; }

        [DataMember]
        public string EventFormat { get; set; }

        [DataMember]
        public string BadgeData { get; set; }

        [DataMember]
        public Nullable<DateTime> UTCStartDateTime { get; set; }

        [DataMember]
        public Nullable<DateTime> UTCEndDateTime { get; set; }

        [DataMember]
        public Nullable<decimal> YourPrice { get; set; }

        [DataMember]
        public string YourPriceRateStructure { get; set; }

        [DataMember]
        public string YourPriceRateCode { get; set; }
        /// <summary>
        /// Back-pointer to the owning calendar, whose EventList holds this event. XmlIgnore keeps
        /// XmlSerializer from following the loop, and IsReference lets DataContractSerializer write
        /// it as a reference.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileICalendar EventList { get; set; }

        /// <summary>
        /// Each MobileMaterial can point back to this event through its own MaterialList property.
        /// That property is XmlIgnore, so only this direction appears in XML.
        /// </summary>
        [DataMember]
        [XmlArray("MaterialList")]
        [XmlArrayItem(ElementName = "MobileMaterial", Type = typeof(MobileMaterial))]
        public List<MobileMaterial> MaterialList { get; set; }

        [DataMember]
        [XmlArray("SponsorList")]
        [XmlArrayItem(ElementName = "MobileSponsor", Type = typeof(MobileSponsor))]
       public List<MobileSponsor> SponsorList { get; set; }

        [DataMember]
        [XmlArray("QuickLinkList")]
        [XmlArrayItem(ElementName = "MobileQuickLink", Type = typeof(MobileQuickLink))]
        public List<MobileQuickLink> QuickLinkList { get; set; }

        /// <summary>
        /// XmlSerializer names the wrapper SpeakersList and each item MobileSpeaker. The other
        /// lists follow the same wrapper-plus-type-name pattern.
        /// </summary>
        [DataMember]
        [XmlArray("SpeakersList")]
        [XmlArrayItem(ElementName = "MobileSpeaker", Type = typeof(MobileSpeaker))]
        public List<MobileSpeaker> SpeakersList { get; set; }

        [DataMember]
        [XmlArray("TopicList")]
        [XmlArrayItem(ElementName = "MobileMeetingTopic", Type = typeof(MobileMeetingTopic))]
        public List<MobileMeetingTopic> TopicList { get; set; }

        [DataMember]
        [XmlArray("ConferenceTrackList")]
        [XmlArrayItem(ElementName = "MobileTracks", Type = typeof(MobileTracks))]
        public List<MobileTracks> ConferenceTrackList { get; set; }


        /// <summary>
        /// Creates all six lists so items can be added without null checks. DataContractSerializer
        /// does not run constructors, so after deserialization through it any list absent from the
        /// message is null.
        /// </summary>
        public MobileIEvents()
        {
            MaterialList = new List<MobileMaterial>();
            SponsorList = new List<MobileSponsor>();
            QuickLinkList = new List<MobileQuickLink>();
            SpeakersList = new List<MobileSpeaker>();
            TopicList = new List<MobileMeetingTopic>();
            ConferenceTrackList = new List<MobileTracks>();
        }
    }
}

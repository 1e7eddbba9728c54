/*
 * Describes one meeting session: title, description, times, location, organization ids, prices and
 * product status. It also holds lists of materials, speakers, sponsors and tracks, and an object
 * link to a MobileGetMeetingSessionListOutput1. Start and end times appear twice, as strings and
 * as nullable UTC DateTimes, and are set independently. IsReference = true lets
 * DataContractSerializer write a list output that many sessions link to only once.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// Second version of MobileMeetingSession: the same members, its lists holding the second versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileMeetingSession1
    {
        /// <summary>
        /// All four lists start empty so callers can add to them directly. A DataContractSerializer
        /// payload that omits a list still leaves it null, since deserialization runs no
        /// constructor.
        /// </summary>
        public MobileMeetingSession1()
        {
            Materials = new List<MobileMaterial1>();
            Speakers = new List<MobileSpeaker1>();
            Sponsors = new List<MobileSponsor1>();
            Track = new List<MobileTracks1>();
        }
      

        [DataMember]
        public string Description { get; set; }

        [DataMember]
        public string EndDateTime { get; set; }

        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string Location { get; set; }

        [DataMember]
        public string LocationDescription { get; set; }

        [DataMember]
        [XmlArray("Materials")]
        [XmlArrayItem(ElementName = "MobileMaterial", Type = typeof(MobileMaterial1))]
        public List<MobileMaterial1> Materials { get; set; }

        /// <summary>
        /// MemberPrice, Price and YourPrice are separate nullable values; null means no price,
        /// which differs from 0.
        /// </summary>
        [DataMember]
        public Nullable<decimal> MemberPrice { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string OrgID { get; set; }

        [DataMember]
        public string OrgUnitID { get; set; }

        [DataMember]
        public Nullable<decimal> Price { get; set; }

        [DataMember]
        public string ProductStatus { get; set; }

        [DataMember]
        public Nullable<long> SessionID { get; set; }

        /// <summary>
        /// If this points at the output whose SessionList holds this session, XmlSerializer would
        /// meet a cycle. XmlIgnore keeps the link out of XML, while the data contract still writes
        /// it.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileGetMeetingSessionListOutput1 SessionList { get; set; }

        /// <summary>
        /// Only Speakers carries SoapIgnore, so it is the one list left out of SOAP-encoded
        /// mapping; plain XML still writes it.
        /// </summary>
        [DataMember]
        [SoapIgnore]
        [XmlArray("Speakers")]
        [XmlArrayItem(ElementName = "MobileSpeaker", Type = typeof(MobileSpeaker1))]
        public List<MobileSpeaker1> Speakers { get; set; }

        [DataMember]
        [XmlArray("Sponsors")]
        [XmlArrayItem(ElementName = "MobileSponsor", Type = typeof(MobileSponsor1))]
        public List<MobileSponsor1> Sponsors { get; set; }

        [DataMember]
        public string StartDateTime { get; set; }

        [DataMember]
        public string Title { get; set; }

        /// <summary>
        /// XML writes a Track wrapper holding MobileTracks elements.
        /// </summary>
        [DataMember]
        [XmlArray("Track")]
        [XmlArrayItem(ElementName = "MobileTracks", Type = typeof(MobileTracks1))]
        public List<MobileTracks1> Track { get; set; }

        [DataMember]
        public Nullable<DateTime> UTCEndDateTime { get; set; }

        [DataMember]
        public Nullable<DateTime> UTCStartDateTime { get; set; }

        [DataMember]
        public Nullable<decimal> YourPrice { get; set; }

        [DataMember]
        public string YourPriceRateCode { get; set; }

        [DataMember]
        public string YourPriceRateStructure { get; set; }
    }
}

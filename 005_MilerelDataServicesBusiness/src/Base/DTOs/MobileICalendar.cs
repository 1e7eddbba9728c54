/*
 * Holds a calendar view: a list of MobileIEvents plus count lists for topics, locations, event
 * formats and personal appointments. The constructor creates all five lists empty. MobileIEvents,
 * MobileMeetingLocationList and MobileEventFormat each point back here through a property that
 * carries the same name as the list holding them.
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
    public class MobileICalendar : BusinessEntity
    {
        /// <summary>
        /// Creating the five lists up front lets builders add items without null checks.
        /// DataContractSerializer does not call this constructor, so after deserialization through
        /// it any list missing from the message stays null.
        /// </summary>
        public MobileICalendar()
        {

            EventList = new List<MobileIEvents>();
            TopicListCount = new List<MobileMeetingTopic>();
            LocationListCount = new List<MobileMeetingLocationList>();
            EventFormatListCount = new List<MobileEventFormat>();
            AppintmentList = new List<MobilePersonalAppointment>();
        }
     

        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        /// <summary>
        /// A string here, while MobileIEvents.ProductID is a nullable int, so copying between them
        /// needs a conversion.
        /// </summary>
        [DataMember]
        public string ProductID { get; set; }
        /// <summary>
        /// Nullable decimal, so an unset total serializes as null rather than 0.
        /// </summary>
        [DataMember]
        public Nullable<decimal> TotalCount { get; set; }


        /// <summary>
        /// Each event added here can refer back to this calendar through MobileIEvents.EventList.
        /// That back-pointer is XmlIgnore, so XmlSerializer writes only this direction.
        /// </summary>
        [DataMember]
        [XmlArray("EventList")]
        [XmlArrayItem(ElementName = "MobileIEvents", Type = typeof(MobileIEvents))]
        public List<MobileIEvents> EventList { get; set; }

        /// <summary>
        /// The three count lists keep the same element names in XML as their property names, with
        /// item elements named after their types. Only the location and event-format items point
        /// back here, through XmlIgnore properties.
        /// </summary>
        [DataMember]
        [XmlArray("TopicListCount")]
        [XmlArrayItem(ElementName = "MobileMeetingTopic", Type = typeof(MobileMeetingTopic))]
        public List<MobileMeetingTopic> TopicListCount { get; set; }

        [DataMember]
        [XmlArray("LocationListCount")]
        [XmlArrayItem(ElementName = "MobileMeetingLocationList", Type = typeof(MobileMeetingLocationList))]
        public List<MobileMeetingLocationList> LocationListCount { get; set; }

        [DataMember]
        [XmlArray("EventFormatListCount")]
        [XmlArrayItem(ElementName = "MobileEventFormat", Type = typeof(MobileEventFormat))]
        public List<MobileEventFormat> EventFormatListCount { get; set; }

        /// <summary>
        /// XmlSerializer names both the wrapper and the property AppintmentList, so its output uses
        /// that spelling.
        /// </summary>
        [DataMember]
        [XmlArray("AppintmentList")]
        [XmlArrayItem(ElementName = "MobilePersonalAppointment", Type = typeof(MobilePersonalAppointment))]
        public List<MobilePersonalAppointment> AppintmentList { get; set; }
    }
}

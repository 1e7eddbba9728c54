/*
 * Wraps a response carrying calendar entries for meetings, with found and success flags.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// Second version of MobileGetMeetingListingOutput: the same members, its lists holding the second versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileGetMeetingListingOutput1 : BusinessEntity
    {
        /// <summary>
        /// Starts the list empty so callers can add entries without a null check.
        /// DataContractSerializer runs no constructor when it deserializes, so a payload without
        /// ICalMeetingList leaves this list null.
        /// </summary>
        public MobileGetMeetingListingOutput1()
        {
            ICalMeetingList = new List<MobileICalendar1>();
        }

        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public Nullable<bool> NoDataFound { get; set; }

        [DataMember]
        public Nullable<bool> operationResult { get; set; }

        /// <summary>
        /// In XML the entries sit under an ICalMeetingList wrapper, each named MobileICalendar.
        /// </summary>
        [DataMember]
        [XmlArrayItem(ElementName = "MobileICalendar", Type = typeof(MobileICalendar1))]
        [XmlArray("ICalMeetingList")]
        public List<MobileICalendar1> ICalMeetingList { get; set; }


    }
}

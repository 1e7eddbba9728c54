/*
 * Returns the calendar entries for a meeting-listing request together with keys and status flags.
 * The constructor creates an empty ICalMeetingList so code building the result can add to it
 * straight away.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{   
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileGetMeetingListingOutput : BusinessEntity
    {
        public MobileGetMeetingListingOutput()
        {
            // DataContractSerializer does not run constructors when deserializing, so on that path
            // the list is null if the payload lacks it. XmlSerializer calls this constructor
            // first.
            this.ICalMeetingList = new List<MobileICalendar>();
        }

        //Below properties are output variables.
        private string _InternalKey;

        [DataMember]
        public string InternalKey
        {
            get { return _InternalKey; }
            set { _InternalKey = value; }
        }

        private string _NavigationKey;

        [DataMember]
        public string NavigationKey
        {
            get { return _NavigationKey; }
            set { _NavigationKey = value; }
        }

        private Boolean? _NoDataFound;

        [DataMember]
        public Boolean? NoDataFound
        {
            get { return _NoDataFound; }
            set { _NoDataFound = value; }
        }

        [DataMember]
        public Boolean? operationResult { get; set; }

        [XmlArrayItem(ElementName = "MobileICalendar", Type = typeof(MobileICalendar))]
        [XmlArray("ICalMeetingList")]
        [DataMember]
        public List<MobileICalendar> ICalMeetingList { get; set; }
    }
}

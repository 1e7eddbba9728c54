/*
 * Wraps one page of meeting sessions together with the dates those sessions fall on. It also
 * carries paging fields (StartIndex, PageSize, TotalResults), found and success flags, and the
 * access time in DateTime and string form. The paging values are only carried here; nothing in
 * this class computes or checks them.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// Second version of MobileGetMeetingSessionListOutput: the same members, its lists holding the second versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileGetMeetingSessionListOutput1 : BusinessEntity
    {
        /// <summary>
        /// Both lists start empty so a new response can be filled with Add. DataContractSerializer
        /// skips constructors when it deserializes, so either list can still come back null if the
        /// payload omits it.
        /// </summary>
        public MobileGetMeetingSessionListOutput1()
        {
            SessionDates = new List<SessionDatesList1>();
            SessionList = new List<MobileMeetingSession1>();
        }

        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        /// <summary>
        /// Nullable flags have three states: null for unset, true and false.
        /// </summary>
        [DataMember]
        public Nullable<bool> NoDataFound { get; set; }

        [DataMember]
        public Nullable<bool> operationResult { get; set; }
        [DataMember]
        public Nullable<DateTime> AccessDateTime { get; set; }

        [DataMember]
        public Nullable<int> PageSize { get; set; }

        /// <summary>
        /// The XML wrapper is SessionDates, but each item is named SessionDateList.
        /// </summary>
        [DataMember]
        [XmlArrayItem(ElementName = "SessionDateList", Type = typeof(SessionDatesList1))]
        [XmlArray("SessionDates")]
        public List<SessionDatesList1> SessionDates { get; set; }

        [DataMember]
        [XmlArrayItem(ElementName = "MobileMeetingSession", Type = typeof(MobileMeetingSession1))]
        [XmlArray("SessionList")]
        public List<MobileMeetingSession1> SessionList { get; set; }

        [DataMember]
        public Nullable<int> StartIndex { get; set; }

        /// <summary>
        /// Lower-case strAccessDateTime, which the data contract and XML use as written; nothing
        /// here keeps it in step with AccessDateTime.
        /// </summary>
        [DataMember]
        public string strAccessDateTime { get; set; }

        [DataMember]
        public Nullable<int> TotalResults { get; set; }


    }
}

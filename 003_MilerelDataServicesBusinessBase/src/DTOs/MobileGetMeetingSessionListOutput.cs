/*
 * Returns one page of meeting sessions plus the session dates that group them, with keys, status
 * flags, an access time and paging numbers. The constructor starts both lists empty. The paging
 * values stay null until set, and the class does not check them against the list sizes.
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

    public class MobileGetMeetingSessionListOutput : BusinessEntity
    {
        /// <summary>
        /// Runs for XmlSerializer and for callers using new, but not for DataContractSerializer,
        /// which can leave both lists null after deserialization.
        /// </summary>
        public MobileGetMeetingSessionListOutput()
        {
            this.SessionDates = new List<SessionDatesList>();
            this.SessionList = new List<MobileMeetingSession>();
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

        /// <summary>
        /// Without Order, DataContractSerializer writes members sorted by ordinal name. Capitalized
        /// names therefore come first, and operationResult and strAccessDateTime come last, after
        /// TotalResults.
        /// </summary>
        [DataMember]
        public Boolean? operationResult { get; set; }
        

        [DataMember]
        public DateTime? AccessDateTime { get; set; }

        [DataMember]
        public int? PageSize { get; set; }

        [XmlArrayItem(ElementName = "SessionDateList", Type = typeof(SessionDatesList))]
        [XmlArray("SessionDates")]
        [DataMember]
        public List<SessionDatesList> SessionDates { get; set; }

        [XmlArrayItem(ElementName = "MobileMeetingSession", Type = typeof(MobileMeetingSession))]
        [XmlArray("SessionList")]
        [DataMember]
        public List<MobileMeetingSession> SessionList { get; set; }

        [DataMember]
        public int? StartIndex { get; set; }

        [DataMember]
        public string strAccessDateTime { get; set; }

        [DataMember]
        public int? TotalResults { get; set; }

    }
}

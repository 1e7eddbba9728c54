/*
 * Holds one calendar result for mobile clients: a few identifying values, a nullable total, and
 * five child lists of events, topics, locations, event formats and personal appointments. The
 * constructor creates every list empty, so a builder can add items without a null check. Items of
 * some of these types point back to this object, which forms cycles. Reference-preserving
 * data-contract serialization can carry those cycles, while the back-pointers carry XmlIgnore so
 * that XML serialization only walks downward from here.
 */
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Collections.Generic;
using System;

namespace Milerel.DataServices.Business.Base.DTOs
{
    // Serializable covers the private m-prefixed fields, so renaming one changes that format.
    // DataContract with IsReference writes each object once and then refers to it by id, which
    // lets a child such as MobileIEvents1 serialize its back-reference to this calendar without
    // endless recursion.
    [Serializable]
    [DataContract(IsReference = true)]
    #region "Class"
    public class MobileICalendar1 : BusinessEntity
    #endregion "Class"
    {
        #region "Constructor"
        /// <summary>
        /// DataContractSerializer does not run this constructor when it deserializes, so a list
        /// left out of the payload stays null on that path; XmlSerializer does call it, so its
        /// lists start empty.
        /// </summary>
        public MobileICalendar1()
        {
            EventList = new List<MobileIEvents1>();
            TopicListCount = new List<MobileMeetingTopic1>();
            LocationListCount = new List<MobileMeetingLocationList1>();
            EventFormatListCount = new List<MobileEventFormat1>();
            AppintmentList = new List<MobilePersonalAppointment1>();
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

        private string mProductID;
        [DataMember]
        public string ProductID
        {
            get { return mProductID; }
            set { mProductID = value; }
        }
        
        private decimal? mTotalCount;
        [DataMember]
        public decimal? TotalCount    
        {
            get { return mTotalCount; }
            set { mTotalCount = value; }
        }

        /// <summary>
        /// XmlArray names the wrapper element the same as the property, so renaming the property
        /// leaves the XML shape unchanged but still renames the data-contract member. Each item
        /// element drops the 1 suffix of its type name, e.g. MobileIEvents.
        /// </summary>
        private List<MobileIEvents1> mEventList;
        [DataMember]
        [XmlArray("EventList")]
        [XmlArrayItem("MobileIEvents", typeof(MobileIEvents1))]
        public List<MobileIEvents1> EventList
        {
            get { return mEventList; }
            set { mEventList = value; }
        }

        private List<MobileMeetingTopic1> mTopicListCount;
        [DataMember]
        [XmlArray("TopicListCount")]
        [XmlArrayItem("MobileMeetingTopic", typeof(MobileMeetingTopic1))]
        public List<MobileMeetingTopic1> TopicListCount
        {
            get { return mTopicListCount; }
            set { mTopicListCount = value; }
        }

        private List<MobileMeetingLocationList1> mLocationListCount;
        [DataMember]
        [XmlArray("LocationListCount")]
        [XmlArrayItem("MobileMeetingLocationList", typeof(MobileMeetingLocationList1))]
        public List<MobileMeetingLocationList1> LocationListCount
        {
            get { return mLocationListCount; }
            set { mLocationListCount = value; }
        }

        private List<MobileEventFormat1> mEventFormatListCount;
        [DataMember]
        [XmlArray("EventFormatListCount")]
        [XmlArrayItem("MobileEventFormat", typeof(MobileEventFormat1))]
        public List<MobileEventFormat1> EventFormatListCount
        {
            get { return mEventFormatListCount; }
            set { mEventFormatListCount = value; }
        }

        private List<MobilePersonalAppointment1> mAppintmentList;
        [DataMember]
        [XmlArray("AppintmentList")]
        [XmlArrayItem("MobilePersonalAppointment", typeof(MobilePersonalAppointment1))]
        public List<MobilePersonalAppointment1> AppintmentList
        {
            get { return mAppintmentList; }
            set { mAppintmentList = value; }
        }
        #endregion "Data Members and Members Properties"
    }
}

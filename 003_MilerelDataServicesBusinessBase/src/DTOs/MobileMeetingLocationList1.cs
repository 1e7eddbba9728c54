/*
 * Holds one entry of a calendar's location summary: a code, a description and a nullable count,
 * with a back-reference to the owning MobileICalendar1 that XML serialization skips.
 */
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System;

namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    #region "Class"
    public class MobileMeetingLocationList1 : BusinessEntity
    #endregion "Class"
    {
        #region "Constructor"
        public MobileMeetingLocationList1()
        { 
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
        
        private string mCode;
        [DataMember]
        public string Code
        {
            get { return mCode; }
            set { mCode = value; }
        }   

        /// <summary>
        /// Count is null when not supplied, which is distinct from zero, and nothing here checks it
        /// against the calendar's events.
        /// </summary>
        private int? mCount;
        [DataMember]
        public int? Count
        {
            get { return mCount; }
            set { mCount = value; }
        }

        private string mDescription;
        [DataMember]
        public string Description
        {
            get { return mDescription; }
            set { mDescription = value; }
        }

        /// <summary>
        /// This back-reference points to the calendar whose LocationListCount list holds this
        /// entry. XmlIgnore prevents the calendar-entry-calendar cycle under XmlSerializer, so the
        /// value is null after an XML round trip, while DataContractSerializer restores it through
        /// reference ids.
        /// </summary>
        private MobileICalendar1 mLocationListCount;
        [DataMember]
        [XmlIgnore]
        public MobileICalendar1 LocationListCount
        {
            get { return mLocationListCount; }
            set { mLocationListCount = value; }
        }
        #endregion "Data Members and Members Properties"
    }
}

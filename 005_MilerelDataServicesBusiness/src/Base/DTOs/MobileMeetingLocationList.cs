/*
 * Holds one meeting location entry with a code, description and optional count. LocationListCount
 * points back to the MobileICalendar whose list of that name holds it.
 */
using System;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileMeetingLocationList : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string Code { get; set; }

        /// <summary>
        /// Nullable, so null means no count was supplied, which is distinct from 0.
        /// </summary>
        [DataMember]
        public Nullable<int> Count { get; set; }

        [DataMember]
        public string Description { get; set; }


        /// <summary>
        /// XmlIgnore keeps the back-pointer out of XML so XmlSerializer avoids the cycle.
        /// IsReference lets DataContractSerializer write it as a reference.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileICalendar LocationListCount { get; set; }
    }
}

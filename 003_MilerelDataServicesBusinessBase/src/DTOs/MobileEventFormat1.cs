/*
 * Carries one event-format entry: code, description and count. With IsReference = true,
 * DataContractSerializer writes each object once and refers to it afterwards, so a
 * MobileICalendar1 that several entries share is not duplicated.
 */
using System;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;


// Second version of MobileEventFormat: the same members, its lists holding the second versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileEventFormat1 : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string Code { get; set; }

        [DataMember]
        public string Description { get; set; }

        [DataMember]
        public Nullable<int> Count { get; set; }


        /// <summary>
        /// XmlIgnore drops this object link from XmlSerializer output, while DataContractSerializer
        /// still writes it.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileICalendar1 EventFormatListCount { get; set; }
    }
}

/*
 * Carries one meeting subtopic entry (code, description, count) with an object link to a
 * MobileMeetingTopic1. IsReference = true lets DataContractSerializer write a shared topic object
 * once.
 */
using System;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// Second version of MobileMeetingSubtopic: the same members, its lists holding the second versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileMeetingSubtopic1 : BusinessEntity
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
        /// XmlIgnore keeps this link out of XmlSerializer output; the data contract still includes
        /// it.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileMeetingTopic1 SubcodeList { get; set; }
    }
}

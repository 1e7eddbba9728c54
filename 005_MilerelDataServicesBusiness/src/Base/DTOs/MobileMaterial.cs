/*
 * Holds one material item: an id, title, description, URL and the session it belongs to. It can
 * point back both to a MobileIEvents (MaterialList) and to a MobileMeetingSession (Materials),
 * since both of those hold lists of this type.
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
    public class MobileMaterial : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        /// <summary>
        /// Id and SessionId are nullable, so 0 and null stay distinct. SessionId and SessionName
        /// are stored independently and are not checked against each other.
        /// </summary>
        [DataMember]
        public Nullable<int> Id { get; set; }
        [DataMember]
        public string Title { get; set; }
        [DataMember]
        public string Description { get; set; }

        [DataMember]
        public string URL { get; set; }

        [DataMember]
        public Nullable<int> SessionId { get; set; }
        [DataMember]
        public string SessionName { get; set; }

        /// <summary>
        /// Back-pointer to an event whose MaterialList holds this item. Like Materials below, it is
        /// XmlIgnore so XmlSerializer never loops, while DataContractSerializer writes it as a
        /// reference under IsReference.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileIEvents MaterialList { get; set; }

        [DataMember]
        [XmlIgnore]
        public MobileMeetingSession Materials { get; set; }
    }
}

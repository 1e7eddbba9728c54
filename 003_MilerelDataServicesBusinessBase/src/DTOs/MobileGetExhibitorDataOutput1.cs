/*
 * Wraps a response carrying exhibitor detail records, with flags for whether data was found and
 * whether the operation succeeded, and the access time as both a nullable DateTime and a string.
 * It has no access modifier, so it is internal to this assembly.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// Second version of MobileGetExhibitorDataOutput: the same members, its lists holding the second versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    class MobileGetExhibitorDataOutput1 : BusinessEntity
    {
        [DataMember]
        public Nullable<DateTime> AccessDateTime { get; set; }

        /// <summary>
        /// SoapIgnore drops the list only from SOAP-encoded XML mapping; plain XmlSerializer output
        /// still writes it as ExhibitorList with MobileGetExhibitorDataClass items.
        /// </summary>
        [DataMember]
        [XmlArrayItem(ElementName = "MobileGetExhibitorDataClass", Type = typeof(MobileGetExhibitorDataClass1))]
        [XmlArray("ExhibitorList")]
        [SoapIgnore]
        public List<MobileGetExhibitorDataClass1> ExhibitorList { get; set; }

        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public Nullable<bool> NoDataFound { get; set; }

        [DataMember]
        public Nullable<bool> operationResult { get; set; }

        /// <summary>
        /// Set independently of AccessDateTime; nothing here keeps the two in step.
        /// </summary>
        [DataMember]
        public string StrAccessDateTime { get; set; }
    }
}

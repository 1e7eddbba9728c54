/*
 * Wraps the result of an exhibitor listing: the MobileExhibitorListing rows, status flags and the
 * time of access. Each row's ExhibitorList property points back to this object.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileGetExhibitorListingOutput : BusinessEntity
    {
        [DataMember]
        public Nullable<DateTime> AccessDateTime { get; set; }
        /// <summary>
        /// XmlSerializer writes this list as an ExhibitorList element of MobileExhibitorListing
        /// items. SoapIgnore leaves it out of SOAP-encoded output, and DataContractSerializer
        /// ignores all three XML attributes.
        /// </summary>
        [XmlArray("ExhibitorList")]
        [XmlArrayItem(ElementName = "MobileExhibitorListing", Type = typeof(MobileExhibitorListing))]
        [DataMember]
        [SoapIgnore]
        public List<MobileExhibitorListing> ExhibitorList { get; set; }

        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        /// <summary>
        /// Nullable flag, so null means unset rather than false.
        /// </summary>
        [DataMember]
        public Nullable<bool> NodataFound { get; set; }


        [DataMember]
        public Nullable<bool> operationResult { get; set; }
    }
}

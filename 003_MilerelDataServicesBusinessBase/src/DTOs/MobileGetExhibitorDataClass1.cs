/*
 * Holds the full detail of one exhibitor: the listing fields plus directory description,
 * exhibition codes, contacts and products. It is declared without an access modifier, so it is
 * internal to this assembly. Contacts and Products fix their XML wrapper names and name each item
 * MobileXbtContact or MobileXbtProduct, without the 1 suffix of their item types. The
 * ExhibitorList link is kept out of XmlSerializer output, and DataContractSerializer writes shared
 * objects once because IsReference is true.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// Second version of MobileGetExhibitorDataClass: the same members, its lists holding the second versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [Serializable]
    [DataContract(IsReference = true)]
    class MobileGetExhibitorDataClass1
    {
        [DataMember]
        public string BoothNos { get; set; }

        /// <summary>
        /// XmlArrayItem sets both the element name and the concrete item type that XmlSerializer
        /// writes and reads for each entry.
        /// </summary>
        [DataMember]
        [XmlArrayItem(ElementName = "MobileXbtContact", Type = typeof(MobileXbtContact1))]
        [XmlArray("Contacts")]
        public List<MobileXbtContact1> Contacts { get; set; }

        [DataMember]
        public string DirectoryDescription { get; set; }

        [DataMember]
        public string Email { get; set; }

        [DataMember]
        public Nullable<long> ExhibitionID { get; set; }

        [DataMember]
        public string ExhibitionParentCode { get; set; }


        [DataMember]
        public string ExhibitionProductCode { get; set; }

        /// <summary>
        /// XmlIgnore keeps this single link out of XML, while the data contract still includes it.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileGetExhibitorDataOutput1 ExhibitorList { get; set; }

        /// <summary>
        /// Serialized under both serializers with default names, unlike the single ExhibitorList
        /// link above.
        /// </summary>
        [DataMember]
       public List<MobileGetExhibitorDataOutput1> ExhibitorListReference { get; set; }

        [DataMember]
        public string ExhibitorLogoImageURL { get; set; }


        [DataMember]
        public string Fax { get; set; }

        [DataMember]
        public string ImageURL { get; set; }

        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string Location { get; set; }

        [DataMember]
        public string MasterCustomerID { get; set; }

        [DataMember]
        public string Name { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string Phone { get; set; }

        /// <summary>
        /// The same pattern as Contacts: a Products wrapper holding MobileXbtProduct elements of
        /// type MobileXbtProduct1.
        /// </summary>
        [DataMember]
        [XmlArray("Products")]
        [XmlArrayItem(ElementName = "MobileXbtProduct", Type = typeof(MobileXbtProduct1))]
        public List<MobileXbtProduct1> Products { get; set; }

        [DataMember]
        public string Status { get; set; }
        [DataMember]
        public Nullable<int> SubCustomerID { get; set; }

        [DataMember]
        public string WebSiteURL { get; set; }
    }
}

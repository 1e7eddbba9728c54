/*
 * Holds one exhibitor row for a listing: booth numbers, contact details, location, status and
 * image links. ExhibitorList links the row back to the MobileGetExhibitorListingOutput that
 * contains it. Every value is a plain auto-property with no checks, so empty strings and nulls
 * pass through unchanged.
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
    public class MobileExhibitorListing
    {
        [DataMember]
        public string BoothNos { get; set; }

        [DataMember]
        public string SearchText { get; set; }

        [DataMember]
        public string Email { get; set; }

        /// <summary>
        /// Nullable, so a row with no exhibition serializes as null rather than 0. The same holds
        /// for SubCustomerID.
        /// </summary>
        [DataMember]
        public Nullable<long> ExhibitionID { get; set; }

        /// <summary>
        /// Back-pointer to the containing listing output, whose own ExhibitorList holds this row.
        /// XmlIgnore keeps the cycle out of XmlSerializer output. Under DataContractSerializer,
        /// IsReference on both types turns the repeat into a reference.
        /// </summary>
        [DataMember]
        [XmlIgnore]
        public MobileGetExhibitorListingOutput ExhibitorList { get; set; }

        /// <summary>
        /// Unlike ExhibitorList, this list has no XmlIgnore, so both serializers write it.
        /// </summary>
        [DataMember]
        public List<MobileGetExhibitorListingOutput> ExhibitorListReference { get; set; }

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

        [DataMember]
        public string Status { get; set; }
        [DataMember]
        public Nullable<int> SubCustomerID { get; set; }

        [DataMember]
        public string WebSiteURL { get; set; }
    }
}

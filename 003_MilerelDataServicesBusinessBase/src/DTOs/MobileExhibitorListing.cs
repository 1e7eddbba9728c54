/*
 * Describes one exhibitor as it appears in a listing: booth, contact details, image links,
 * customer identifiers and status, all as plain fields behind get/set properties with no
 * validation or defaults. It is the element type of MobileGetExhibitorListingOutput.ExhibitorList.
 * Through its own ExhibitorList and ExhibitorListReference members it can point back to such
 * outputs, so listing and output objects may form a graph in either direction.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>
    /// Unlike its container, this class does not derive from BusinessEntity. IsReference makes
    /// DataContractSerializer write an id the first time an instance appears and a reference on
    /// each repeat. That is what lets an output and its listings refer to one another without
    /// nesting without end.
    /// </summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileExhibitorListing
    {
        private string _BoothNos;
        private string _SearchText;
        private string _Email;

        /// <summary>
        /// Nullable, so an exhibition id that was never set stays null instead of defaulting to 0.
        /// </summary>
        private long? _ExhibitionID;

        private MobileGetExhibitorListingOutput _ExhibitorList;

        private List<MobileGetExhibitorListingOutput> _ExhibitorListReference;

        private string _ExhibitorLogoImageURL;

        private string _Fax;

        private string _ImageURL;

        private string _InternalKey;

        private string _Location;
       
        /// <summary>
        /// Held as a string while SubCustomerID is a nullable int; the class does not relate or
        /// validate the two.
        /// </summary>
        private string _MasterCustomerID;


        private string _Name;
        
        private string _NavigationKey;

        private string _Phone;

        private string _Status;

        private int? _SubCustomerID;

        private string _WebSiteURL;


        [DataMember]
        public string BoothNos
        {
            get { return _BoothNos; }
            set { _BoothNos = value; }
        }

        [DataMember]
        public string SearchText
        {
            get { return _SearchText; }
            set { _SearchText = value; }
        }

        [DataMember]
        public string Email
        {
            get { return _Email; }
            set { _Email = value; }
        }

        [DataMember]
        public long? ExhibitionID
        {
            get { return _ExhibitionID; }
            set { _ExhibitionID = value; }
        }

        /// <summary>
        /// Only this single back-pointer is hidden from XmlSerializer; DataContractSerializer still
        /// writes it. Example: a listing whose ExhibitorList is the output that contains it
        /// round-trips through the data contract as a reference, but appears without this member in
        /// XML.
        /// </summary>
        [XmlIgnore]
        [DataMember]
        public MobileGetExhibitorListingOutput ExhibitorList
        {
            get { return _ExhibitorList; }
            set { _ExhibitorList = value; }
        }

        /// <summary>
        /// Not marked XmlIgnore, so both serializers walk every output in this list, including each
        /// output's own ExhibitorList.
        /// </summary>
        [DataMember]
        public List<MobileGetExhibitorListingOutput> ExhibitorListReference
        {
            get { return _ExhibitorListReference; }
            set { _ExhibitorListReference = value; }
        }

        [DataMember]

        public string ExhibitorLogoImageURL
        {
            get
            {
                return _ExhibitorLogoImageURL;
            }
            set
            {
                _ExhibitorLogoImageURL = value;
            }
        }

        [DataMember]
        public string Fax
        {
            get { return _Fax; }
            set { _Fax = value; }
        }

        [DataMember]
        public string ImageURL
        {
            get { return _ImageURL; }
            set { _ImageURL = value; }
        }

        [DataMember]
        public string InternalKey
        {
            get { return _InternalKey; }
            set { _InternalKey = value; }
        }

        [DataMember]
        public string Location
        {
            get { return _Location; }
            set { _Location = value; }
        }

        [DataMember]
        public string MasterCustomerID
        {
            get { return _MasterCustomerID; }
            set { _MasterCustomerID = value; }
        }

        [DataMember]
        public string Name
        {
            get { return _Name; }
            set { _Name = value; }
        }

        [DataMember]
        public string NavigationKey
        {
            get { return _NavigationKey; }
            set { _NavigationKey = value; }
        }
       
        [DataMember]
        public string Phone
        {
            get { return _Phone; }
            set { _Phone = value; }
        }
      
        [DataMember]
        public string Status
        {
            get { return _Status; }
            set { _Status = value; }
        }

        [DataMember]
        public int? SubCustomerID
        {
            get { return _SubCustomerID; }
            set { _SubCustomerID = value; }
        }

        [DataMember]
        public string WebSiteURL
        {
            get { return _WebSiteURL; }
            set { _WebSiteURL = value; }
        }

    }
}

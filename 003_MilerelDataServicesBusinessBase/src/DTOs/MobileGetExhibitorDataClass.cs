/*
 * Holds the full detail record for one exhibitor. It has the listing fields plus a directory
 * description, exhibition codes, and nested lists of contacts and products. It is the element type
 * of MobileGetExhibitorDataOutput.ExhibitorList and can refer back to such outputs through
 * ExhibitorList and ExhibitorListReference, in the same shape as MobileExhibitorListing. There is
 * no constructor, so every list starts null until a caller assigns it.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    #region MobileGetExhibitorDataClass Class

    // The region directives wrap only the attributes. Preprocessor lines do not separate
    // attributes from their target, so both attributes still apply to the class declared below.
    [Serializable]
    [DataContract(IsReference = true)]
    #endregion

    class MobileGetExhibitorDataClass
    {
        private string _BoothNos;

        /// <summary>
        /// Starts null and no member creates it, so readers must handle null as well as an empty
        /// list.
        /// </summary>
        private List<MobileXbtContact> _Contacts;

        private string _DirectoryDescription;

        private string _Email;

        /// <summary>
        /// Nullable, so an exhibition id that was never set stays null rather than 0.
        /// </summary>
        private long? _ExhibitionID;

        private string _ExhibitionParentCode;

        private string _ExhibitionProductCode;
        
        private MobileGetExhibitorDataOutput _ExhibitorList;
       

        private List<MobileGetExhibitorDataOutput> _ExhibitorListReference;

        private string _ExhibitorLogoImageURL;

        private string _Fax;

        private string _ImageURL;

        private string _InternalKey;

        private string _Location;

        private string _MasterCustomerID;

        private string _Name;

        private string _NavigationKey;

        private string _Phone;

        private List<MobileXbtProduct> _Products;
        
        private string _Status;

        private int? _SubCustomerID;

        private string _WebSiteURL;

        [DataMember]
        public string BoothNos
        {
            get { return _BoothNos; }
            set { _BoothNos = value; }
        }

        /// <summary>
        /// XmlSerializer writes a Contacts wrapper element with one MobileXbtContact child per
        /// item. A null list produces no wrapper at all, while an empty list produces an empty
        /// wrapper.
        /// </summary>
        [XmlArray("Contacts")]
        [XmlArrayItem(ElementName = "MobileXbtContact", Type = typeof(MobileXbtContact))]
        [DataMember]
        public List<MobileXbtContact> Contacts
        {
            get { return _Contacts; }
            set { _Contacts = value; }
        }

        [DataMember]
        public string DirectoryDescription
        {
            get { return _DirectoryDescription; }
            set { _DirectoryDescription = value; }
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

        [DataMember]
        public string ExhibitionParentCode
        {
            get { return _ExhibitionParentCode; }
            set { _ExhibitionParentCode = value; }
        }

        [DataMember]
        public string ExhibitionProductCode
        {
            get { return _ExhibitionProductCode; }
            set { _ExhibitionProductCode = value; }
        }

        /// <summary>
        /// Hidden from XmlSerializer but still written by DataContractSerializer, so the
        /// back-pointer to a containing output survives only data-contract round trips. There,
        /// IsReference turns a repeat of that output into a reference.
        /// </summary>
        [XmlIgnore]
        [DataMember]
        public MobileGetExhibitorDataOutput ExhibitorList
        {
            get { return _ExhibitorList; }
            set { _ExhibitorList = value; }
        }

        /// <summary>
        /// Not excluded from XML, so XmlSerializer descends into each listed output and into that
        /// output's own exhibitor list.
        /// </summary>
        [DataMember]
        public List<MobileGetExhibitorDataOutput> ExhibitorListReference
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

        /// <summary>
        /// Uses the same wrapper layout as Contacts: a Products element with MobileXbtProduct
        /// children, omitted when the list is null.
        /// </summary>
        [XmlArray("Products")]
        [XmlArrayItem(ElementName = "MobileXbtProduct", Type = typeof(MobileXbtProduct))]
        [DataMember]
        public List<MobileXbtProduct> Products
        {
            get { return _Products; }
            set { _Products = value; }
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

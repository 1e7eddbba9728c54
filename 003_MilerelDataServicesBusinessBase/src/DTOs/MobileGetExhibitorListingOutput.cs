/*
 * Wraps the result of an exhibitor-listing request: a list of MobileExhibitorListing entries, the
 * navigation keys, an access time and nullable status flags, all as plain get/set properties
 * without defaults. Each entry can point back to this object, and the reference-preserving
 * contract writes such a repeat as a reference.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    #region MobileGetExhibitorListingOutput Class

    [Serializable]
    [DataContract(IsReference = true)]
    #endregion

    public class MobileGetExhibitorListingOutput : BusinessEntity
    {
        private DateTime? _AccessDateTime;

        private List<MobileExhibitorListing> _ExhibitorList;

        private string _InternalKey;

        private string _NavigationKey;

        /// <summary>
        /// With no explicit DataMember name, the wire name is the property name NodataFound with a
        /// lowercase d. This differs from NoDataFound in the other output classes.
        /// </summary>
        private Boolean? _NodataFound;
        private Boolean? _operationResult;

        [DataMember]
        public DateTime? AccessDateTime
        {
            get { return _AccessDateTime; }
            set { _AccessDateTime = value; }
        }

        /// <summary>
        /// Omitted from SOAP-encoded serialization. Literal XML writes an ExhibitorList wrapper of
        /// MobileExhibitorListing elements.
        /// </summary>
        [SoapIgnore]
        [DataMember]
        [XmlArrayItem(ElementName = "MobileExhibitorListing", Type = typeof(MobileExhibitorListing))]
        [XmlArray("ExhibitorList")]
        public List<MobileExhibitorListing> ExhibitorList
        {
            get { return _ExhibitorList; }
            set { _ExhibitorList = value; }
        }

        [DataMember]
        public string InternalKey
        {
            get { return _InternalKey; }
            set { _InternalKey = value; }
        }

        [DataMember]
        public string NavigationKey
        {
            get { return _NavigationKey; }
            set { _NavigationKey = value; }
        }

        [DataMember]
        public Boolean? NodataFound
        {
            get { return _NodataFound; }
            set { _NodataFound = value; }
        }

        [DataMember]
        public Boolean? operationResult
        {
            get { return _operationResult; }
            set { _operationResult = value; }
        }
    }
}

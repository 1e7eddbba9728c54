/*
 * Wraps the result of an exhibitor-detail request. It holds the list of
 * MobileGetExhibitorDataClass records, the two keys, nullable flags for no data and for the
 * operation result, and an access time kept both as a DateTime? and as a string. There is no
 * logic: nothing ties AccessDateTime to StrAccessDateTime, so a caller that sets one must set the
 * other itself.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    #region MobileGetExhibitorDataOutput Class

    // The region directives surround only the attributes, which still bind to the internal class
    // declared below.
    [Serializable]
    [DataContract(IsReference = true)]
    #endregion

    class MobileGetExhibitorDataOutput : BusinessEntity
    {
        private DateTime? _AccessDateTime;

        private List<MobileGetExhibitorDataClass> _ExhibitorList;
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// Nullable Booleans give three states: true, false, and null for never set.
        /// </summary>
        private Boolean? _NoDataFound;
        private Boolean? _operationResult;

        private string _StrAccessDateTime;

        [DataMember]
        public DateTime? AccessDateTime
        {
            get { return _AccessDateTime; }
            set { _AccessDateTime = value; }
        }
        /// <summary>
        /// SoapIgnore drops the list from SOAP-encoded XML. Literal XmlSerializer output still
        /// writes it as an ExhibitorList element of MobileGetExhibitorDataClass items.
        /// </summary>
        [XmlArray("ExhibitorList")]
        [DataMember]
        [SoapIgnore]
        [XmlArrayItem(ElementName = "MobileGetExhibitorDataClass", Type = typeof(MobileGetExhibitorDataClass))]
        public List<MobileGetExhibitorDataClass> ExhibitorList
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
        public Boolean? NoDataFound
        {
            get { return _NoDataFound; }
            set { _NoDataFound = value; }
        }

        [DataMember]
        public Boolean? operationResult
        {
            get { return _operationResult; }
            set { _operationResult = value; }
        }

        [DataMember]
        public string StrAccessDateTime
        {
            get { return _StrAccessDateTime; }
            set { _StrAccessDateTime = value; }
        }
    }
}

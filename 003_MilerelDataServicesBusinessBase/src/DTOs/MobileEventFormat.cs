/*
 * Carries one event format entry (a code, a description and an optional count) plus an optional
 * calendar object between service layers. It has no logic, only fields behind get/set properties.
 * Every property is a DataMember of a reference-preserving data contract, so an instance shared
 * between objects is written once and referenced on later occurrences.
 */
using System;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{   
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileEventFormat : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;
        private string _Code;
        private string _Description;
        /// <summary>
        /// Nullable, so null and zero stay distinct: an unset count is serialized as nil, not as 0.
        /// </summary>
        private int? _Count;
        private MobileICalendar _EventFormatListCount;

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
        public string Code
        {
            get
            {
                return _Code;
            }
            set
            {
                _Code = value;
            }
        }

        [DataMember]
        public string Description
        {
            get
            {
                return _Description;
            }
            set
            {
                _Description = value;
            }
        }

        [DataMember]
        public int? Count
        {
            get
            {
                return _Count;
            }
            set
            {
                _Count = value;
            }
        }

        /// <summary>
        /// XmlSerializer leaves this property out entirely while DataContractSerializer still
        /// writes it, so the calendar object survives only data-contract round trips.
        /// </summary>
        [XmlIgnore]
        [DataMember]
        public MobileICalendar EventFormatListCount
        {
            get { return _EventFormatListCount; }
            set { _EventFormatListCount = value; }
        }
    }
}

/*
 * Ties a start date and two keys to one related output object and a list of them, for transfer as
 * a data contract. The accessors only store and return values, and no date is checked or
 * defaulted.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;

// First version of SessionDatesList1: the same members, its lists holding the first versions.
namespace Milerel.DataServices.Business.Base.DTOs
{
    [DataContract(IsReference = true)]
    [System.Serializable]
    public class SessionDatesList
    {
        #region "Private Variables"

        private string _internalKey;
        private string _navigationKey;
        private MobileGetMeetingSessionListOutput _sessionDates = null;
        private List<MobileGetMeetingSessionListOutput> _sessionDatesReference = null;
        /// <summary>
        /// Nullable, so a missing start date stays null instead of becoming DateTime.MinValue.
        /// </summary>
        private DateTime? _startDate;

        #endregion

        [DataMember]
        public string InternalKey
        {
            get { return _internalKey; }
            set { _internalKey = value; }
        }

        [DataMember]
        public string NavigationKey
        {
            get { return _navigationKey; }
            set { _navigationKey = value; }
        }

        [DataMember]
        public MobileGetMeetingSessionListOutput SessionDates
        {
            get { return _sessionDates; }
            set { _sessionDates = value; }
        }

        /// <summary>
        /// Here the list is the member hidden from XmlSerializer, while the single SessionDates
        /// object above is written to XML.
        /// </summary>
        [XmlIgnore]
        [DataMember]
        public List<MobileGetMeetingSessionListOutput> SessionDatesReference
        {
            get { return _sessionDatesReference; }
            set { _sessionDatesReference = value; }
        }

        [DataMember]
        public DateTime? StartDate
        {
            get { return _startDate; }
            set { _startDate = value; }
        }
    }
}

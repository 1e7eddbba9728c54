/*
 * Describes a first-version speaker: customer ids, names, job details and contact links, plus
 * links to a MobileIEvents, a MobileMeetingSession and the speaker's session details. Several of
 * these point into objects that can point back, so the IsReference contract lets such graphs
 * serialize without repeating.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>First version of MobileSpeaker1: the same members, its lists holding the first versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileSpeaker : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string MasterCustomerID { get; set; }

        /// <summary>
        /// Null when the speaker has no sub-customer, not zero.
        /// </summary>
        [DataMember]
        public Nullable<int> SubCustomerID { get; set; }

        [DataMember]
        public string Name { get; set; }

        [DataMember]
        public string JobTitle { get; set; }

        [DataMember]
        public string Employer { get; set; }

        [DataMember]
        public string ImageURL { get; set; }

        [DataMember]
        public string EmailAddress { get; set; }

        [DataMember]
        public string URL { get; set; }

        [DataMember]
        public string FirstName { get; set; }

        [DataMember]
        public string LastName { get; set; }

        [DataMember]
        public MobileIEvents SpeakersList { get; set; }

        /// <summary>
        /// Speakers and SpeakerList both hold a MobileMeetingSession and are set independently.
        /// Nothing in this class keeps them equal.
        /// </summary>
        [DataMember]
        public MobileMeetingSession Speakers { get; set; }

        [DataMember]
        public MobileMeetingSession SpeakerList { get; set; }

        [DataMember]
        public List<MobileSessionDetails> SessionList { get; set; }
    }
}

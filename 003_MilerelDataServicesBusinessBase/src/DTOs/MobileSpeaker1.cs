/*
 * Describes a second-version speaker with the same members as MobileSpeaker, its links typed to
 * second versions. MobileMeetingSession1.Speakers lists these objects, while Speakers and
 * SpeakerList here point to a MobileMeetingSession1. SessionList holds details whose SessionList
 * points back, so the graph has cycles, and IsReference serializes them by id.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>Second version of MobileSpeaker (the model entity), its lists holding the second versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileSpeaker1 : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string MasterCustomerID { get; set; }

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

        /// <summary>
        /// FirstName and LastName are stored beside Name. No code here derives one from the others.
        /// </summary>
        [DataMember]
        public string FirstName { get; set; }

        [DataMember]
        public string LastName { get; set; }

        [DataMember]
        public MobileIEvents1 SpeakersList { get; set; }

        [DataMember]
        public MobileMeetingSession1 Speakers { get; set; }

        [DataMember]
        public MobileMeetingSession1 SpeakerList { get; set; }

        [DataMember]
        public List<MobileSessionDetails1> SessionList { get; set; }
    }
}

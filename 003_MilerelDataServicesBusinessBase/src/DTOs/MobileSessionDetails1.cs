/*
 * Names one session for a second-version speaker, with a nullable long SessionId of the same width
 * as MobileMeetingSession1.SessionID. SessionList is a single back-reference to the speaker whose
 * SessionList contains this object, and IsReference resolves that loop by id.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>Second version of MobileSessionDetails (the model entity), its lists holding the second versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileSessionDetails1 : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public long? SessionId { get; set; }

        [DataMember]
        public string ShortName { get; set; }

        [DataMember]
        public string LongName { get; set; }

        [DataMember]
        public MobileSpeaker1 SessionList { get; set; }
    }
}

/*
 * Gives a short and a long name for one session, keyed by a nullable long SessionId, and points to
 * a first-version speaker through SessionList. MobileSpeaker.SessionList holds a list of these, so
 * a speaker and its details refer to each other.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>First version of MobileSessionDetails1: the same members, its lists holding the first versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileSessionDetails : BusinessEntity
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
        public MobileSpeaker SessionList { get; set; }
    }
}

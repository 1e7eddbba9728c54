/*
 * Holds a first-version topic facet: a code and description with an optional count, linked to a
 * MobileICalendar, a MobileIEvents object and its subtopics. IsReference writes each shared
 * instance once and refers back to it by id.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>First version of MobileMeetingTopic1: the same members, its lists holding the first versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileMeetingTopic : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string Code { get; set; }

        [DataMember]
        public string Description { get; set; }

        /// <summary>
        /// Null means no count was supplied, which is different from zero.
        /// </summary>
        [DataMember]
        public Nullable<System.Int32> Count { get; set; }

        [DataMember]
        public MobileICalendar TopicListCount { get; set; }

        [DataMember]
        public MobileIEvents TopicList { get; set; }

        [DataMember]
        public List<MobileMeetingSubtopic> SubcodeList { get; set; }
    }
}

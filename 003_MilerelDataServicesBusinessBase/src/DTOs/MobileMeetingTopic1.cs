/*
 * Holds the second-version topic facet: a code and description with an optional count, linked to a
 * MobileICalendar1 and a MobileIEvents1. Its SubcodeList pairs with
 * MobileMeetingSubtopic1.SubcodeList, which points back here, and IsReference lets the data
 * contract carry that loop by id.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>Second version of MobileMeetingTopic (the model entity), its lists holding the second versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileMeetingTopic1 : BusinessEntity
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
        /// Null when no count was supplied, not zero.
        /// </summary>
        [DataMember]
        public Nullable<System.Int32> Count { get; set; }

        [DataMember]
        public MobileICalendar1 TopicListCount { get; set; }

        [DataMember]
        public MobileIEvents1 TopicList { get; set; }

        [DataMember]
        public List<MobileMeetingSubtopic1> SubcodeList { get; set; }
    }
}

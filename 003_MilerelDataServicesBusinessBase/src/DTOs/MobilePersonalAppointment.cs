/*
 * Carries one first-version personal appointment: keys, title, description, location, and start
 * and end as plain strings, so any date parsing or formatting happens outside this class. It links
 * to a MobileICalendar through AppintmentList, and that spelling is the data member name on the
 * wire.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>First version of MobilePersonalAppointment1: the same members, its lists holding the first versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobilePersonalAppointment : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        [DataMember]
        public string StartDate { get; set; }

        [DataMember]
        public string EndDate { get; set; }

        [DataMember]
        public string Title { get; set; }

        [DataMember]
        public string Description { get; set; }

        [DataMember]
        public string Location { get; set; }

        [DataMember]
        public MobileICalendar AppintmentList { get; set; }
    }
}

/*
 * Carries one second-version personal appointment, with start and end held as unparsed strings.
 * AppintmentList refers to a MobileICalendar1. Because the contract sets IsReference, a calendar
 * shared by many appointments is written once, and the other appointments refer to it by id.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>Second version of MobilePersonalAppointment (the model entity), its lists holding the second versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobilePersonalAppointment1 : BusinessEntity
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
        public MobileICalendar1 AppintmentList { get; set; }
    }
}

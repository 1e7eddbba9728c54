/*
 * Describes one second-version quick link: name, URL, description and an optional Id, tied to a
 * MobileIEvents1. IsReference keeps that events object as a single instance when many links point
 * to it.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>Second version of MobileQuickLink (the model entity), its lists holding the second versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileQuickLink1 : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        /// <summary>
        /// A missing id stays null instead of becoming zero.
        /// </summary>
        [DataMember]
        public int? Id { get; set; }

        [DataMember]
        public string Description { get; set; }

        [DataMember]
        public string URL { get; set; }

        [DataMember]
        public string Name { get; set; }

        [DataMember]
        public MobileIEvents1 QuickLinkList { get; set; }
    }
}

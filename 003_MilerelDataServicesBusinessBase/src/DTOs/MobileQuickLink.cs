/*
 * Describes one first-version quick link: a named URL with a description and an optional numeric
 * Id, attached to a MobileIEvents object through QuickLinkList.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.Business.Base.DTOs
{
    /// <summary>First version of MobileQuickLink1: the same members, its lists holding the first versions.</summary>
    [Serializable]
    [DataContract(IsReference = true)]
    public class MobileQuickLink : BusinessEntity
    {
        [DataMember]
        public string InternalKey { get; set; }

        [DataMember]
        public string NavigationKey { get; set; }

        /// <summary>
        /// It is nullable, so a link without an id travels as null rather than zero.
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
        public MobileIEvents QuickLinkList { get; set; }
    }
}

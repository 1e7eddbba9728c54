/*
 * Names the customer and cart session to read, with switches for the wish list and sub-products.
 */
using System;
using System.Runtime.Serialization;

namespace Milerel.DataServices.Business.Base.ShoppingCartHelpers
{
    [DataContract]
    [Serializable]
    public class ReqGetShoppingCartItems
    {
        [DataMember]
        public string MasterCustomerId { get; set; }

        [DataMember]
        public int SubCustomerId { get; set; }

        /// <summary>
        /// These lowercase property names are also the member names on the wire.
        /// </summary>
        [DataMember]
        public bool isWishList { get; set; }

        [DataMember]
        public bool includeSubProducts { get; set; }

        [DataMember]
        public int CartSessionId { get; set; }
    }
}

/*
 * Wraps the cart lines found, as ClassGetShoppingCartItems records, together with a message. The
 * array stays null unless it is set.
 */
using System;
using System.Runtime.Serialization;

namespace Milerel.DataServices.Business.Base.ShoppingCartHelpers
{
    [DataContract]
    [Serializable]
    public class RespGetShoppingCartItems
    {
        [DataMember]
        public ClassGetShoppingCartItems[] GetShoppingCartItemsArray { get; set; }

        [DataMember]
        public string Message { get; set; }
    }
}

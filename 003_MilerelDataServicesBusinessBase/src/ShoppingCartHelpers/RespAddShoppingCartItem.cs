/*
 * Returns the added cart item's id and a message, and carries DataContract but not Serializable.
 */
using System.Runtime.Serialization;

namespace Milerel.DataServices.Business.Base.ShoppingCartHelpers
{
    [DataContract]
    public class RespAddShoppingCartItem
    {
        [DataMember]
        public int CartItemId { get; set; }

        [DataMember]
        public string Message { get; set; }
    }
}

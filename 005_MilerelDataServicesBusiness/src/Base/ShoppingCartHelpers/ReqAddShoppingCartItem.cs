namespace Milerel.DataServices.Business.Base.ShoppingCartHelpers
{
    using System;
    using System.Runtime.Serialization;

    /// <summary>
    /// The Request object that will carry the shopping cart details for adding a new shopping cart item
    /// </summary>
    [DataContract, Serializable]
    public class ReqAddShoppingCartItem
    {
        /// <summary>
        /// The Master Customer ID of the shopping cart item being added
        /// </summary>
        [DataMember]
        public string MasterCustomerId { get; set; }

        /// <summary>
        /// The Sub Customer ID of the shopping cart item being added
        /// </summary>
        [DataMember]
        public int SubCustomerId { get; set; }

        /// <summary>
        /// The Product ID of the shopping cart item being added
        /// </summary>
        [DataMember]
        public int ProductId { get; set; }

        /// <summary>
        /// The Quantity of the shopping cart item being added
        /// </summary>
        [DataMember]
        public int Quantity { get; set; }

        /// <summary>
        /// The Ship To Master Customer ID of the shopping cart
        /// </summary>
        [DataMember]
        public string ShipMasterCustomerId { get; set; }

        /// <summary>
        /// The Ship To Sub Customer ID of the shopping cart
        /// </summary>
        [DataMember]
        public int ShipSubCustomerId { get; set; }

        /// <summary>
        /// The Rate Structure of the Shopping Cart Item
        /// </summary>
        [DataMember]
        public string RateStructure { get; set; }

        /// <summary>
        /// The Rate Code of the Shopping Cart Item
        /// </summary>
        [DataMember]
        public string RateCode { get; set; }

        /// <summary>
        /// The Price of the Shopping Cart Item
        /// </summary>
        [DataMember]
        public string Price { get; set; }

        /// <summary>
        /// The Order Number of the Shopping Cart Item
        /// </summary>
        [DataMember]
        public string OrderNo { get; set; }

        /// <summary>
        /// The Order Line Number of the Shopping Cart Item
        /// </summary>
        [DataMember]
        public int OrderLineNo { get; set; }

        /// <summary>
        /// User defined field 1 for the Shopping Cart Item
        /// </summary>
        [DataMember]
        public string UserDefinedField1 { get; set; }

        /// <summary>
        /// User defined field 2 for the Shopping Cart Item
        /// </summary>
        [DataMember]
        public string UserDefinedField2 { get; set; }

        /// <summary>
        /// User defined field 3 for the Shopping Cart Item
        /// </summary>
        [DataMember]
        public string UserDefinedField3 { get; set; }

        /// <summary>
        /// Represents the market code used for the item
        /// </summary>
        [DataMember]
        public string MarketCode { get; set; }

        /// <summary>
        /// Represents the cart session id of the shopping cart
        /// </summary>
        [DataMember]
        public int CartSessionId { get; set; }

        /// <summary>
        /// Represents if the item is configured to auto renew subscription
        /// </summary>
        [DataMember]
        public bool IsAutoRenew { get; set; }

        /// <summary>
        /// Represents if the auto generation of the component is not needed when shopping cart is deleted.
        /// </summary>
        [DataMember]
        public bool DoNotAutoAddComponents { get; set; }
    }

    /// <summary>
    /// The Response object that will contain the shopping cart item id of the item added to the cart
    /// </summary>
    [DataContract]
    public class RespAddShoppingCartItem
    {
        /// <summary>
        /// The item id for the cart item
        /// </summary>
        [DataMember]
        public int CartItemId { get; set; }

        /// <summary>
        /// The message back from the Data Service
        /// </summary>
        [DataMember]
        public string Message { get; set; }
    }
}

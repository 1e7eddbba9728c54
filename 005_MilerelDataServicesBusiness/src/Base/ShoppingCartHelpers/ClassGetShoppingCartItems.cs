namespace Milerel.DataServices.Business.Base.ShoppingCartHelpers
{
    using System;
    using System.Runtime.Serialization;

    /// <summary>
    /// This class will hold the items available with the shopping cart
    /// </summary>
    [DataContract, Serializable]
    public class ClassGetShoppingCartItems
    {
        /// <summary>
        /// This will have the shopping cart item ID of the shopping cart
        /// </summary>
        [DataMember]
        public int CartItemId { get; set; }

        /// <summary>
        /// This will have the related shopping cart item ID of the shopping cart
        /// </summary>
        [DataMember]
        public int RelatedCartItemId { get; set; }

        /// <summary>
        /// This will have the master customer ID of the shopping cart
        /// </summary>
        [DataMember]
        public string MasterCustomerId { get; set; }

        /// <summary>
        /// This will have the sub customer ID of the shopping cart
        /// </summary>
        [DataMember]
        public int SubCustomerId { get; set; }

        /// <summary>
        /// This will have the primary product ID of the shopping cart
        /// </summary>
        [DataMember]
        public int ProductId { get; set; }

        /// <summary>
        /// This will have the sub product ID of the shopping cart
        /// </summary>
        [DataMember]
        public int SubProductId { get; set; }

        /// <summary>
        /// This will have the product type of the shopping cart
        /// </summary>
        [DataMember]
        public string ProductType { get; set; }

        /// <summary>
        /// This will have the sub system of the shopping cart
        /// </summary>
        [DataMember]
        public string Subsystem { get; set; }

        /// <summary>
        /// This will have the short name of the shopping cart
        /// </summary>
        [DataMember]
        public string ShortName { get; set; }

        /// <summary>
        /// This will have the long name of the shopping cart
        /// </summary>
        [DataMember]
        public string LongName { get; set; }

        /// <summary>
        /// This will have the quantity of the shopping cart
        /// </summary>
        [DataMember]
        public int Quantity { get; set; }

        /// <summary>
        /// This will have the list price of the shopping cart
        /// </summary>
        [DataMember]
        public decimal ListPrice { get; set; }

        /// <summary>
        /// This will have the price of the shopping cart
        /// </summary>
        [DataMember]
        public decimal Price { get; set; }

        /// <summary>
        /// This will have the rate code of the shopping cart
        /// </summary>
        [DataMember]
        public string RateCode { get; set; }

        /// <summary>
        /// This will have the rate structure of the shopping cart
        /// </summary>
        [DataMember]
        public string RateStructure { get; set; }

        /// <summary>
        /// This will have values indicating, if the items is wish listed
        /// </summary>
        [DataMember]
        public bool IsWishList { get; set; }

        /// <summary>
        /// This will have the add date of the shopping cart
        /// </summary>
        [DataMember]
        public string AddDate { get; set; }

        /// <summary>
        /// This will have the modified date of the shopping cart
        /// </summary>
        [DataMember]
        public string ModDate { get; set; }

        /// <summary>
        /// This will have the max badges of the shopping cart
        /// </summary>
        [DataMember]
        public int MaxBadges { get; set; }

        /// <summary>
        /// This will have the ship to master customer id of the shopping cart
        /// </summary>
        [DataMember]
        public string ShipMasterCustomerId { get; set; }

        /// <summary>
        /// This will have the ship to sub customer id of the shopping cart
        /// </summary>
        [DataMember]
        public int ShipSubCustomerId { get; set; }

        /// <summary>
        /// This will have the ship Customer Label Name of the shopping cart
        /// </summary>
        [DataMember]
        public string ShipCustomerLabelName { get; set; }

        /// <summary>
        /// This will have the portal ID of the shopping cart
        /// </summary>
        [DataMember]
        public int PortalId { get; set; }

        /// <summary>
        /// This will have the values indicating if the direct price update is applicable to the item
        /// </summary>
        [DataMember]
        public bool IsDirectPriceUpdate { get; set; }

        /// <summary>
        /// This will have the values indicating if the item has the components
        /// </summary>
        [DataMember]
        public bool ComponentExists { get; set; }

        /// <summary>
        /// This will have the user defined field 1 value of the shopping cart
        /// </summary>
        [DataMember]
        public string UserDefinedField1 { get; set; }

        /// <summary>
        /// This will have the user defined field 2 value of the shopping cart
        /// </summary>
        [DataMember]
        public string UserDefinedField2 { get; set; }

        /// <summary>
        /// This will have the user defined field 3 value of the shopping cart
        /// </summary>
        [DataMember]
        public string UserDefinedField3 { get; set; }

        /// <summary>
        /// This will have the market code of the shopping cart
        /// </summary>
        [DataMember]
        public string MarketCode { get; set; }

        /// <summary>
        /// This will have the values indicating if there is a valid scheduled price
        /// </summary>
        [DataMember]
        public bool HasValidScheduledPrice { get; set; }

        /// <summary>
        /// This will have the maximum number of tickets defined in the package
        /// </summary>
        [DataMember]
        public int MaximumTickets { get; set; }

        /// <summary>
        /// This will have the order no of the shopping cart
        /// </summary>
        [DataMember]
        public string OrderNo { get; set; }

        /// <summary>
        /// This will have the order line no of the shopping cart
        /// </summary>
        [DataMember]
        public int OrderLineNo { get; set; }

        /// <summary>
        /// This will have the related currency code
        /// </summary>
        [DataMember]
        public string CurrencyCode { get; set; }

        /// <summary>
        /// This will have the locked currency code
        /// </summary>
        [DataMember]
        public string LockedCurrencyCode { get; set; }

        /// <summary>
        /// This indicates if the product is only available for the members to purchase
        /// </summary>
        [DataMember]
        public bool MembersOnlyProduct { get; set; }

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
    }

    /// <summary>
    /// The Request object that will carry the search conditions for the shopping cart
    /// </summary>
    [DataContract, Serializable]
    public class ReqGetShoppingCartItems
    {
        /// <summary>
        /// The Master Customer ID of the person for whom the shopping cart item is being retreived
        /// </summary>
        [DataMember]
        public string MasterCustomerId { get; set; }

        /// <summary>
        /// The Sub Customer ID of the person for whom the shopping cart item is being retreived
        /// </summary>
        [DataMember]
        public int SubCustomerId { get; set; }

        /// <summary>
        /// This value will indicate whether the wishlisted products will be fetched in the response
        /// </summary>
        [DataMember]
        public bool isWishList { get; set; }

        /// <summary>
        /// This value will indicate whether the sub products will be fetched along with the main product
        /// </summary>
        [DataMember]
        public bool includeSubProducts { get; set; }

        /// <summary>
        /// Represents the cart session id of the shopping cart
        /// </summary>
        [DataMember]
        public int CartSessionId { get; set; }
    }

    /// <summary>
    /// The Response object that will contain the shopping cart items for as per the search conditions specified in the request 
    /// </summary>
    [DataContract, Serializable]
    public class RespGetShoppingCartItems
    {
        /// <summary>
        /// The Array of Shopping Cart Javascript Object returned back from the Data Service
        /// </summary>
        [DataMember]
        public ClassGetShoppingCartItems[] GetShoppingCartItemsArray { get; set; }

        /// <summary>
        /// The message back from the Data Service
        /// </summary>
        [DataMember]
        public string Message { get; set; }
    }
}

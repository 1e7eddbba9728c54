/*
 * Describes one shopping cart line as returned to callers. It holds the customer, product and
 * ship-to identities, pricing, dates and flags in one flat record, and RespGetShoppingCartItems
 * carries these records in its array. Every property is a DataMember, so the data contract
 * serializer writes each one under its own property name. The [Serializable] attribute also admits
 * the class to binary serialization.
 */
using System;
using System.Runtime.Serialization;

namespace Milerel.DataServices.Business.Base.ShoppingCartHelpers
{
    /// <summary>
    /// Only members marked DataMember are serialized. Renaming a property changes its name on the
    /// wire, so a client bound to the old name would find that value missing and left at its
    /// default.
    /// </summary>
    [DataContract]
    [Serializable]
    public class ClassGetShoppingCartItems
    {
        [DataMember]
        public int CartItemId { get; set; }

        [DataMember]
        public int RelatedCartItemId { get; set; }

        [DataMember]
        public string MasterCustomerId { get; set; }

        [DataMember]
        public int SubCustomerId { get; set; }

        [DataMember]
        public int ProductId { get; set; }

        [DataMember]
        public int SubProductId { get; set; }

        [DataMember]
        public string ProductType { get; set; }

        [DataMember]
        public string Subsystem { get; set; }

        [DataMember]
        public string ShortName { get; set; }

        [DataMember]
        public string LongName { get; set; }

        [DataMember]
        public int Quantity { get; set; }

        /// <summary>
        /// ListPrice and Price are decimal here, while ReqAddShoppingCartItem sends Price as a
        /// string, so values passed between the two need converting.
        /// </summary>
        [DataMember]
        public decimal ListPrice { get; set; }

        [DataMember]
        public decimal Price { get; set; }

        [DataMember]
        public string RateCode { get; set; }

        [DataMember]
        public string RateStructure { get; set; }

        [DataMember]
        public bool IsWishList { get; set; }

        /// <summary>
        /// AddDate and ModDate are plain strings rather than DateTime. Their format is whatever the
        /// code filling them writes, and nothing here parses them.
        /// </summary>
        [DataMember]
        public string AddDate { get; set; }

        [DataMember]
        public string ModDate { get; set; }

        [DataMember]
        public int MaxBadges { get; set; }

        [DataMember]
        public string ShipMasterCustomerId { get; set; }

        [DataMember]
        public int ShipSubCustomerId { get; set; }

        [DataMember]
        public string ShipCustomerLabelName { get; set; }

        [DataMember]
        public int PortalId { get; set; }

        [DataMember]
        public bool IsDirectPriceUpdate { get; set; }

        [DataMember]
        public bool ComponentExists { get; set; }

        [DataMember]
        public string UserDefinedField1 { get; set; }

        [DataMember]
        public string UserDefinedField2 { get; set; }

        [DataMember]
        public string UserDefinedField3 { get; set; }

        [DataMember]
        public string MarketCode { get; set; }

        [DataMember]
        public bool HasValidScheduledPrice { get; set; }

        [DataMember]
        public int MaximumTickets { get; set; }

        [DataMember]
        public string OrderNo { get; set; }

        [DataMember]
        public int OrderLineNo { get; set; }

        [DataMember]
        public string CurrencyCode { get; set; }

        [DataMember]
        public string LockedCurrencyCode { get; set; }

        [DataMember]
        public bool MembersOnlyProduct { get; set; }

        [DataMember]
        public int CartSessionId { get; set; }

        [DataMember]
        public bool IsAutoRenew { get; set; }
    }
}

/*
 * Carries the input for adding one item to a cart: who buys, which product and how many, who it
 * ships to, rate and price choices, order references and extra flags. It is a plain data contract
 * with no checks or constructor, so a field the caller does not send arrives as 0, null or false.
 */
using System;
using System.Runtime.Serialization;

namespace Milerel.DataServices.Business.Base.ShoppingCartHelpers
{
    [DataContract]
    [Serializable]
    public class ReqAddShoppingCartItem
    {
        [DataMember]
        public string MasterCustomerId { get; set; }

        [DataMember]
        public int SubCustomerId { get; set; }

        [DataMember]
        public int ProductId { get; set; }

        [DataMember]
        public int Quantity { get; set; }

        [DataMember]
        public string ShipMasterCustomerId { get; set; }

        [DataMember]
        public int ShipSubCustomerId { get; set; }

        [DataMember]
        public string RateStructure { get; set; }

        [DataMember]
        public string RateCode { get; set; }

        /// <summary>
        /// Price travels as text and is not parsed or checked here.
        /// </summary>
        [DataMember]
        public string Price { get; set; }

        [DataMember]
        public string OrderNo { get; set; }

        [DataMember]
        public int OrderLineNo { get; set; }

        [DataMember]
        public string UserDefinedField1 { get; set; }

        [DataMember]
        public string UserDefinedField2 { get; set; }

        [DataMember]
        public string UserDefinedField3 { get; set; }

        [DataMember]
        public string MarketCode { get; set; }

        [DataMember]
        public int CartSessionId { get; set; }

        [DataMember]
        public bool IsAutoRenew { get; set; }

        [DataMember]
        public bool DoNotAutoAddComponents { get; set; }
    }
}

/*
 * Builds a summary of a customer's shopping cart for mobile callers from the web shopping cart
 * items in the CALNENIX WebInfo collection. DoProcess casts the input and calls GetMilerelCart.
 * GetMilerelCart filters the collection by customer, leaves out wish-list items and, unless
 * sub-products are wanted, keeps only top-level items, then maps each item through
 * GenerateShoppingCartItems. A failure in either step is logged and rethrown through
 * ValidationHelpers.CreateException with a fixed message, so the caller never receives the
 * original exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data.Objects.DataClasses;
using CALNENIX.API.WebInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MobileGetShoppingCartSummary : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetShoppingCartSummaryInput input = null;
            // Cast before the try, so a different BusinessEntity type throws here without being
            // logged.
            input = (MobileGetShoppingCartSummaryInput)o;
            try
            {
                return GetMilerelCart(input);
            }
            catch (Exception ex)
            {
                // The input is logged first, with an empty string when it is null, and then the
                // exception itself.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetShoppingCartSummary.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating shopping cart info");
            }
        }

        /// <summary>
        /// Returns null, not an empty output, when the filtered cart holds no items, so callers of
        /// DoProcess must handle a null result.
        /// </summary>
        private MobileGetShoppingCartSummaryOutput GetMilerelCart(MobileGetShoppingCartSummaryInput input)
        {
            IWebShoppingCartItems itemLst = null;
            MobileGetShoppingCartSummaryOutput output = null;
            // The collection is scoped to the organization and unit from ProductHelpers, and it
            // stays empty until Fill runs below.
            itemLst = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                NamespaceEnum.WebInfo, "WebShoppingCartItems");
            // All filters must be added before Fill; the sub customer ID is filtered by its string
            // form.
            itemLst.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            itemLst.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            // "N" keeps only real cart items and leaves out wish-list entries.
            itemLst.Filter.Add("WishListFlag", "N");
            // A null IncludeSubProducts counts as false. By default, then, only items with
            // RelatedWebShoppingCartItemId 0 are kept, meaning items not tied to another cart
            // item.
            if (!input.IncludeSubProducts.GetValueOrDefault())
            {
                itemLst.Filter.Add("RelatedWebShoppingCartItemId", "0");
            }
            itemLst.Fill();
            if (itemLst.Count > 0)
            {
                output = new MobileGetShoppingCartSummaryOutput
                {
                    ShoppingCartItems = GenerateShoppingCartItems(itemLst)
                };
            }
            return output;
        }

        /// <summary>
        /// Copies each cart item into a MobileShoppingCartItem. The GetNullAs helpers turn nulls
        /// into empty strings, zero or a zero decimal, and the flag fields are copied as they are.
        /// </summary>
        private EntityCollection<MobileShoppingCartItem> GenerateShoppingCartItems(IWebShoppingCartItems oShoppingCartItems)
        {
            EntityCollection<MobileShoppingCartItem> shoppingCartItems = new EntityCollection<MobileShoppingCartItem>();
            try
            {
                foreach (IWebShoppingCartItem item in oShoppingCartItems)
                {
                    shoppingCartItems.Add(new MobileShoppingCartItem
                    {
                        AddDate = item.AddedOn.GetNullAsEmptyString(),
                        CartItemId = item.WebShoppingCartItemId,
                        CurrencyCode = item.CurrencyCode.GetNullAsEmptyString(),
                        IsAutoRenew = item.AlwaysRenewFlag,
                        IsDirectPriceUpdate = item.DirectPriceUpdateFlag,
                        IsWishList = item.WishListFlag,
                        ListPrice = item.ListPrice.GetNullAsDecimal(),
                        LockedCurrencyCode = item.CurrencyLockCode.GetNullAsEmptyString(),
                        LongName = item.LongName.GetNullAsEmptyString(),
                        MarketCode = item.MarketCode.GetNullAsEmptyString(),
                        MasterCustomerId = item.MasterCustomerId.GetNullAsEmptyString(),
                        MaxBadges = item.MaxBadges.GetNullAsZero(),
                        MaximumTickets = item.MaxTickets.GetNullAsZero(),
                        MembersOnlyProduct = item.MembersOnlyFlag,
                        OrderLineNo = item.OrderLineNumber.GetNullAsZero(),
                        OrderNo = item.OrderNumber.GetNullAsEmptyString(),
                        Price = item.TotalOfYourPrice.GetNullAsDecimal(),
                        ProductId = item.ProductId.GetNullAsZero(),
                        ProductType = item.ProductTypeCode.GetNullAsEmptyString(),
                        Quantity = item.Quantity.GetNullAsZero(),
                        RateCode = item.RateCode.GetNullAsEmptyString(),
                        RateStructure = item.RateStructure.GetNullAsEmptyString(),
                        RelatedCartItemId = item.RelatedWebShoppingCartItemId.GetNullAsZero(),
                        ShipCustomerLabelName = item.LabelName.GetNullAsEmptyString(),
                        ShipMasterCustomerId = item.ShipMasterCustomerId.GetNullAsEmptyString(),
                        ShipSubCustomerId = item.ShipSubCustomerId.GetNullAsZero(),
                        ShortName = item.ShortName.GetNullAsEmptyString(),
                        SubCustomerId = item.SubCustomerId.GetNullAsZero(),
                        SubProductId = item.ProductId.GetNullAsZero(),
                        Subsystem = item.Subsystem.GetNullAsEmptyString()
                    });
                }
            }
            catch (Exception ex)
            {
                // Any mapping failure ends the whole call, and no partial list is returned.
                _logger.ErrorException("Exception thrown inside MobileGetShoppingCartSummary.GenerateShoppingCartItems - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while reading contacts from database output");
            }
            return shoppingCartItems;
        }
    }
}

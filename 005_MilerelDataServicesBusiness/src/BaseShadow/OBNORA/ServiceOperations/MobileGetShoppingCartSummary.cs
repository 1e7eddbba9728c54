/*
 * Returns a customer's shopping cart, wish-list items excluded, as mobile cart entities. DoProcess
 * casts the input and hands it to GetMilerelCart. GetMilerelCart loads the platform's
 * WebShoppingCartItems collection, filters it, fills it and maps it through
 * GenerateShoppingCartItems. An empty cart yields a null output rather than an empty list. Errors
 * are logged and replaced by exceptions carrying generic messages, with the details kept only in
 * the log.
 */
using System;
using System.Linq;

using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.Enumerations;
using CALNENIX.API.Base;

using Milerel.DataServices.Business;
using Milerel.DataServices.Business.Base;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.MessageContracts;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    //Temporary Internal Visibility
    internal class MobileGetShoppingCartSummary : IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by all instances, since it is static.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The return value can be null when the cart has no matching items, so callers must check
        /// for it.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetShoppingCartSummaryInput mobileGetShoppingCartSummaryInput = null;
            mobileGetShoppingCartSummaryInput = (MobileGetShoppingCartSummaryInput)o;

            try
            {
                return GetMilerelCart(mobileGetShoppingCartSummaryInput);
            }
            catch (Exception ex)
            {
                // A null o casts to a null input, which makes GetMilerelCart throw on
                // input.MasterCustomerId. The IsNull guard keeps this log line from throwing again
                // in that case, logging an empty string instead.
                _logger.Error("Input Parameter : " + Environment.NewLine + (mobileGetShoppingCartSummaryInput.IsNull() ? "" : mobileGetShoppingCartSummaryInput.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetShoppingCartSummary.DoProcess - " + ex.Message, ex);
                // The original exception reaches only the log. Callers always get this fixed
                // message.
                throw ValidationHelpers.CreateException("Exception thrown while generating shopping cart info");
            }
        }

        private MobileGetShoppingCartSummaryOutput GetMilerelCart(MobileGetShoppingCartSummaryInput input)
        {
            IWebShoppingCartItems shoppingCartItems = null;
            MobileGetShoppingCartSummaryOutput returnValue = null;

            // The collection is scoped to the organization and unit in ProductHelpers, not to any
            // value taken from the input.
            shoppingCartItems = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");

            // Filter values are passed as strings, so SubCustomerId is converted with ToString.
            shoppingCartItems.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            shoppingCartItems.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            // The "N" filter keeps only items that are not on the wish list.
            shoppingCartItems.Filter.Add("WishListFlag", "N");

            // When IncludeSubProducts is null or false, only items with
            // RelatedWebShoppingCartItemId "0" are loaded, meaning top-level items. When it is
            // true, related sub-items come back as well.
            if (!input.IncludeSubProducts.GetValueOrDefault())
            {
                shoppingCartItems.Filter.Add("RelatedWebShoppingCartItemId", "0");
            }

            // Fill runs the query, so every filter has to be added before this call.
            shoppingCartItems.Fill();
            // With a count of zero, returnValue stays null and no output object is created.
            if (shoppingCartItems.Count > 0)
            {
                returnValue = new MobileGetShoppingCartSummaryOutput();
                returnValue.ShoppingCartItems = GenerateShoppingCartItems(shoppingCartItems);
            }

            return returnValue;
        }

        /// <summary>
        /// Builds one MobileShoppingCartItem per loaded cart item, keeping the collection's order,
        /// and copies the fields across one by one.
        /// </summary>
        private EntityCollection<MobileShoppingCartItem> GenerateShoppingCartItems(IWebShoppingCartItems oShoppingCartItems)
        {
            EntityCollection<MobileShoppingCartItem> retValue = new EntityCollection<MobileShoppingCartItem>();
            MobileShoppingCartItem shoppingItem = null;
            try
            {
                foreach (CALNENIX.API.WebInfo.IWebShoppingCartItem webShoppingCartItem in oShoppingCartItems)
                {
                    shoppingItem = new MobileShoppingCartItem();

                    // AddedOn is returned as text, not as a date value.
                    shoppingItem.AddDate = webShoppingCartItem.AddedOn.GetNullAsEmptyString();
                    shoppingItem.CartItemId = webShoppingCartItem.WebShoppingCartItemId;
                    shoppingItem.CurrencyCode = webShoppingCartItem.CurrencyCode.GetNullAsEmptyString();
                    shoppingItem.IsAutoRenew = webShoppingCartItem.AlwaysRenewFlag;
                    shoppingItem.IsDirectPriceUpdate = webShoppingCartItem.DirectPriceUpdateFlag;
                    shoppingItem.IsWishList = webShoppingCartItem.WishListFlag;
                    shoppingItem.ListPrice = webShoppingCartItem.ListPrice.GetNullAsDecimal();
                    shoppingItem.LockedCurrencyCode = webShoppingCartItem.CurrencyLockCode.GetNullAsEmptyString();
                    shoppingItem.LongName = webShoppingCartItem.LongName.GetNullAsEmptyString();
                    shoppingItem.MarketCode = webShoppingCartItem.MarketCode.GetNullAsEmptyString();
                    shoppingItem.MasterCustomerId = webShoppingCartItem.MasterCustomerId.GetNullAsEmptyString();
                    shoppingItem.MaxBadges = webShoppingCartItem.MaxBadges.GetNullAsZero();
                    shoppingItem.MaximumTickets = webShoppingCartItem.MaxTickets.GetNullAsZero();
                    shoppingItem.MembersOnlyProduct = webShoppingCartItem.MembersOnlyFlag;
                    shoppingItem.OrderLineNo = webShoppingCartItem.OrderLineNumber.GetNullAsZero();
                    shoppingItem.OrderNo = webShoppingCartItem.OrderNumber.GetNullAsEmptyString();
                    // Price is taken from TotalOfYourPrice, while ListPrice keeps the separate
                    // list price.
                    shoppingItem.Price = webShoppingCartItem.TotalOfYourPrice.GetNullAsDecimal();
                    shoppingItem.ProductId = webShoppingCartItem.ProductId.GetNullAsZero();
                    shoppingItem.ProductType = webShoppingCartItem.ProductTypeCode.GetNullAsEmptyString();
                    shoppingItem.Quantity = webShoppingCartItem.Quantity.GetNullAsZero();
                    shoppingItem.RateCode = webShoppingCartItem.RateCode.GetNullAsEmptyString();
                    shoppingItem.RateStructure = webShoppingCartItem.RateStructure.GetNullAsEmptyString();
                    shoppingItem.RelatedCartItemId = webShoppingCartItem.RelatedWebShoppingCartItemId.GetNullAsZero();
                    shoppingItem.ShipCustomerLabelName = webShoppingCartItem.LabelName.GetNullAsEmptyString();
                    shoppingItem.ShipMasterCustomerId = webShoppingCartItem.ShipMasterCustomerId.GetNullAsEmptyString();
                    shoppingItem.ShipSubCustomerId = webShoppingCartItem.ShipSubCustomerId.GetNullAsZero();
                    shoppingItem.ShortName = webShoppingCartItem.ShortName.GetNullAsEmptyString();
                    shoppingItem.SubCustomerId = webShoppingCartItem.SubCustomerId.GetNullAsZero();
                    shoppingItem.SubProductId = webShoppingCartItem.ProductId.GetNullAsZero();
                    shoppingItem.Subsystem = webShoppingCartItem.Subsystem.GetNullAsEmptyString();

                    retValue.Add(shoppingItem);
                }
            }
            catch (Exception ex)
            {
                // This exception is logged here and rethrown. DoProcess then catches it, logs
                // again and replaces it with its own message, so this message never reaches the
                // caller.
                _logger.ErrorException("Exception thrown inside MobileGetShoppingCartSummary.GenerateShoppingCartItems - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while reading contacts from database output");
            }
            return retValue;
        }
    }
}

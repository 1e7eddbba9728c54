/*
 * Moves web shopping cart items onto a customer and prices them for that customer. DoProcess
 * delegates to PerformTransferCart and turns any exception into a logged error plus a generic
 * exception. PerformTransferCart selects cart rows by anonymous GUID when one is given, otherwise
 * by customer ids. For each item it sets the owner, fills a missing ship-to, chooses a rate
 * structure and rate code with GetDefaultProductRateStructureRateCode, clears the anonymous id and
 * sets the currency from GetCurrencyCodeForCustomer. An empty cart is reported as success without
 * saving.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using System;
using System.Data;
using System.Linq;
using CALNENIX;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using CALNENIX.API.Products;
using CALNENIX.API.WebInfo;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class TransferCart : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public Common.Interfaces.BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, Common.Interfaces.BusinessEntity o)
        {
            TransferCartInput transferCartInput = null;

            transferCartInput = (TransferCartInput)o;

            // The original exception only goes to the log; the caller receives a new exception
            // with a fixed message.
            try
            {
                return PerformTransferCart(transferCartInput.GUID, transferCartInput.MasterCustomerId, transferCartInput.SubCustomerId);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside TransferCart.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while adding item to cart");
            }

        }
        private TransferCartOutput PerformTransferCart(string GUID, string MCID, int SCID)
        {
            TransferCartOutput results = new TransferCartOutput();
            var cart = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");

            // A non-blank GUID takes precedence, and then the customer ids are not used for
            // filtering; they are still written onto every item as the new owner.
            if (!string.IsNullOrWhiteSpace(GUID))
            {
                cart.Filter.Add("AnonymousUserId", GUID);
            }
            else
            {
                cart.Filter.Add("MasterCustomerId", MCID);
                cart.Filter.Add("SubCustomerId", SCID.ToString());
            }
            cart.Fill();

            // Having nothing to transfer counts as success, and no pricing lookups are made.
            if (cart.Count == 0)
            {
                results.Success = true;
                return results;
            }

            // Computed once and reused for every item; the result is treated as a comma-separated
            // list by the rate-code lookup below.
            string QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(MCID, SCID, MCID, SCID);
            string currencyCode = GetCurrencyCodeForCustomer(MCID, SCID);

            foreach (IWebShoppingCartItem cartItm in cart)
            {
                cartItm.MasterCustomerId = MCID;
                cartItm.SubCustomerId = SCID;
                // A ship-to customer that is already set is kept; only an empty one is replaced,
                // and the ship sub-id is changed together with it.
                if (string.IsNullOrEmpty(cartItm.ShipMasterCustomerId))
                {
                    cartItm.ShipMasterCustomerId = MCID;
                    cartItm.ShipSubCustomerId = SCID;
                }
                Tuple<string, string> product_rateStructure_RateCode = GetDefaultProductRateStructureRateCode(cartItm.ProductId, QualifiedRateStructures, cartItm.RateCode);

                cartItm.QualifiedRateStructures = QualifiedRateStructures;
                cartItm.RateStructure = product_rateStructure_RateCode.Item1;
                cartItm.RateCode = product_rateStructure_RateCode.Item2;
                // Clearing the anonymous id means a later GUID-based query no longer selects these
                // items.
                cartItm.AnonymousUserId = string.Empty;
                cartItm.PreferredCurrency = currencyCode;
            }
            // Success mirrors the result of Save for the whole cart.
            results.Success = cart.Save();
            return results;
        }

        /// <summary>
        /// Reads the customer's currency code with a direct SQL query. It returns an empty string
        /// when no customer row is found, and the base currency when the row exists but its
        /// currency is null or empty.
        /// </summary>
        public static string GetCurrencyCodeForCustomer(string MCID, int SCID)
        {
            string sqlComm = string.Empty;
            string retVal = string.Empty;

            // Single quotes in the id are doubled, so ab'c is sent as 'ab''c'; a null id becomes
            // an empty string, and SCID is an int, so it is formatted as a number.
            sqlComm = string.Format("select currency_code from customer where master_customer_id ='{0}' and sub_customer_id = {1}", (MCID ?? string.Empty).Replace("'", "''"), SCID);
            CALNENIX.DataAccess.SimpleRequest req = new CALNENIX.DataAccess.SimpleRequest("CusCurrencyCode", sqlComm);
            CALNENIX.Interfaces.IResultSet results = CALNENIX.Global.App.GetData(req);
            DataSet unpacked = results.Unpack();

            if (unpacked.Tables.Count > 0 && unpacked.Tables[0].Rows.Count > 0)
            {
                retVal = unpacked.Tables[0].Rows[0]["currency_code"].GetNullAsEmptyString();

                if (string.IsNullOrEmpty(retVal))
                    retVal = ProductHelpers.BaseCurrency;
            }
            return retVal;
        }

        /// <summary>
        /// Goes through the qualified rate structures in list order, and the first one that has
        /// cached prices for the product wins. Inside that structure the given rate code is kept
        /// when it matches (ignoring case); otherwise the code flagged as default is used, and
        /// failing that the lowest-sort-order code. If no structure has prices, the organization's
        /// default structure is returned with the rate code unchanged.
        /// </summary>
        private static Tuple<string, string> GetDefaultProductRateStructureRateCode(long productId, string rateStructures, string rateCode)
        {
            string[] rateStructure_list = rateStructures.Split(',');

            // Fallback for when none of the listed structures has any prices for the product.
            string resultStructure = ApplicationDataCache.get_DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;

            for (int structureIdx = 0; structureIdx <= rateStructure_list.Length - 1; structureIdx++)
            {
                var YourPriceItems = ApplicationDataCache.get_LoadProductPricesFromCache(productId.ToString(), rateStructure_list[structureIdx]);

                // Structures without prices for this product are skipped, so the next one in the
                // list is tried.
                if (YourPriceItems.Count <= 0)
                    continue;

                bool rateCodeFound = false;
                var default_RateCode = "";
                var lowestSortOrder_RateCode = "";

                int rateCodeIdx = 0;
                for (; rateCodeIdx <= YourPriceItems.Count - 1; rateCodeIdx++)
                {
                    // A match stops the scan at once, and the default and lowest-order candidates
                    // gathered so far are then ignored.
                    if (string.Equals(YourPriceItems[rateCodeIdx].RateCode, rateCode, StringComparison.InvariantCultureIgnoreCase))
                    {
                        rateCodeFound = true;
                        break;
                    }
                    // If several items are flagged as default, the last one seen before any match
                    // is used.
                    if (YourPriceItems[rateCodeIdx].IsDefault)
                    {
                        default_RateCode = YourPriceItems[rateCodeIdx].RateCode;
                    }

                    // For the first structure, item 0 is taken as the lowest sort order because
                    // the cached prices are expected to be sorted already.
                    if (structureIdx == 0)  //First Rate_Structure,lowest sort order rate code is default
                    {
                        if (rateCodeIdx == 0)
                            lowestSortOrder_RateCode = YourPriceItems[rateCodeIdx].RateCode; //YourPriceItems are already sorted by lowest sort order
                    }
                    else
                    {
                        // For later structures, each item is compared with the item before it, not
                        // with the best one so far; for example, sort orders 5, 3, 4 select the
                        // code with order 3.
                        if (rateCodeIdx == 0)  //First rate_code
                        {
                            lowestSortOrder_RateCode = YourPriceItems[rateCodeIdx].RateCode;
                        }
                        else if (YourPriceItems[rateCodeIdx].RateCodeSortOrder < YourPriceItems[rateCodeIdx - 1].RateCodeSortOrder)
                        {
                            lowestSortOrder_RateCode = YourPriceItems[rateCodeIdx].RateCode;
                        }
                    }
                }

                //Not Found Current Rate Code specified
                if (!rateCodeFound)
                {
                    rateCode = !string.IsNullOrEmpty(default_RateCode) ? default_RateCode : lowestSortOrder_RateCode;
                }

                // Break after the first structure that has prices, so later structures in the list
                // are never considered.
                resultStructure = rateStructure_list[structureIdx];
                break;
            }

            return System.Tuple.Create(resultStructure, rateCode);
        }
    }
}

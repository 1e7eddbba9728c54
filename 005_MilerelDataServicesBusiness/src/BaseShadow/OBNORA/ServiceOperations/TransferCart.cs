/*
 * Moves web shopping cart items onto the customer given by MasterCustomerId and SubCustomerId.
 * Items are picked by AnonymousUserId when a GUID is supplied, and by the customer ids otherwise.
 * Each item gets the customer as owner, and as ship-to when it has none. It also gets the
 * customer's qualified rate structures, a newly chosen rate structure and rate code, the
 * customer's preferred currency and a blank anonymous id. All items are then saved together.
 * DoProcess logs any exception and replaces it with a generic validation exception.
 */
using System;
using System.Collections.Generic;
using System.Data;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    public class TransferCart : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            TransferCartInput Input = null;
            Input = (TransferCartInput)o;
            try
            {
                return PerformTransferCart(Input.GUID, Input.MasterCustomerId, Input.SubCustomerId);
            }
            catch(Exception ex)
            {
                 _logger.ErrorException("Exception thrown inside TransferCart.DoProcess - " + ex.Message, ex);
                 // The original exception, including any validation error from
                 // PerformTransferCart, is kept only in the log. The caller always receives this
                 // fixed message about adding an item to the cart.
                 throw ValidationHelpers.CreateException("Exception thrown while adding item to cart");
            }
        }

        private TransferCartOutput PerformTransferCart(string GUID, string MCID, int SCID)
        {
            TransferCartOutput Result = new TransferCartOutput();

            //Read the WebShoppingCartItems based on GUID and (MCID, SCID)
            CALNENIX.API.WebInfo.IWebShoppingCartItems cartItems = (CALNENIX.API.WebInfo.IWebShoppingCartItems)CALNENIX.Global.GetCollection(
                                                            ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                            CALNENIX.Enumerations.NamespaceEnum.WebInfo,
                                                            "WebShoppingCartItems");

            // A whitespace-only GUID counts as absent, so the customer ids become the filter
            // instead.
            if (!string.IsNullOrWhiteSpace(GUID))
            {
                cartItems.Filter.Add("AnonymousUserId", GUID);
            }
            else
            {
                cartItems.Filter.Add("MasterCustomerId", MCID);
                cartItems.Filter.Add("SubCustomerId", SCID.ToString());
            }

            cartItems.Fill();

            // An empty cart is reported as success, and nothing is saved.
            if (cartItems.Count == 0)
            {
                Result.Success = true;
                return Result;
            }

            // The customer's id pair is passed as both argument pairs. The rate structures and
            // currency are looked up once and shared by every item, because all items move to the
            // same customer.
            string qualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(MCID, SCID, MCID, SCID);
            string sCurrencyCode = GetCurrencyCodeForCustomer(MCID, SCID);
            foreach (CALNENIX.API.WebInfo.IWebShoppingCartItem cartItem in cartItems)
            {
                cartItem.MasterCustomerId = MCID;
                cartItem.SubCustomerId = SCID;

                // The ship-to is filled only when ShipMasterCustomerId is empty. An existing
                // ship-to keeps both of its ids.
                if (string.IsNullOrEmpty(cartItem.ShipMasterCustomerId))
                {
                    cartItem.ShipMasterCustomerId = MCID;
                    cartItem.ShipSubCustomerId = SCID;
                }
                // The item's current rate code is passed in so that it is kept when the chosen
                // rate structure still prices the product with that code.
                Tuple<string, string> defaultProductRateStructureRateCode = GetDefaultProductRateStructureRateCode(cartItem.ProductId, qualifiedRateStructures, cartItem.RateCode);
                cartItem.QualifiedRateStructures = qualifiedRateStructures;
                cartItem.RateStructure = defaultProductRateStructureRateCode.Item1;
                cartItem.RateCode = defaultProductRateStructureRateCode.Item2;
                //Assign blank to AnonymousUserId
                cartItem.AnonymousUserId = string.Empty;
                cartItem.PreferredCurrency = sCurrencyCode;

            }

            // Every item change is written by this one Save, and its result becomes Success.
            Result.Success = cartItems.Save();
            return Result;
            
        }

        //This function returns the preferred currency of the Customer
        public static string GetCurrencyCodeForCustomer(string MCID, int SCID)
        {
            string sSQL = string.Empty;
            string sCurrencyCode = string.Empty;

            // Single quotes in MCID are doubled because the value sits inside a quoted SQL
            // literal, and a null MCID becomes an empty string. SCID is an int, so it is inserted
            // as a bare number.
            sSQL = string.Format(@"select currency_code 
                                    from customer 
                                    where master_customer_id ='{0}' and sub_customer_id = {1}"
                    ,(MCID ?? string.Empty).Replace("'", "''"), SCID);

            //Fetch the dataset
            CALNENIX.DataAccess.SimpleRequest request = new CALNENIX.DataAccess.SimpleRequest("CusCurrencyCode", sSQL, null);
            CALNENIX.Interfaces.IResultSet rs = CALNENIX.Global.App.GetData(request);
            DataSet ds = rs.Unpack();

            // When no customer row matches, the result stays an empty string. A matching row whose
            // currency_code is null or empty falls back to ProductHelpers.BaseCurrency.
            if (ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                sCurrencyCode = ds.Tables[0].Rows[0]["currency_code"].GetNullAsEmptyString();
                if (string.IsNullOrEmpty(sCurrencyCode))
                {
                    sCurrencyCode = ProductHelpers.BaseCurrency;
                }
            }

            return sCurrencyCode;
        }

        /// <summary>
        /// Walks the comma-separated structures in order and stops at the first one that has cached
        /// prices for the product. If none has prices, the organisation's default rate structure is
        /// returned with the rate code passed in. Example: "MEMBER,LIST" with no MEMBER prices, and
        /// LIST prices STD (default) and EARLY, with an incoming code of VIP. MEMBER is skipped,
        /// LIST has no VIP, so the result is ("LIST","STD").
        /// </summary>
        private static Tuple<string, string> GetDefaultProductRateStructureRateCode(long productId, string rateStructures, string rateCode)
        {
            string[] strings = rateStructures.Split(',');
            var rateStructure = ApplicationDataCache.get_DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;

            for (int i = 0; i <= strings.Length - 1; i++)
            {
                List<YourPriceItem> yourPriceItems = ApplicationDataCache.get_LoadProductPricesFromCache(productId.ToString(), strings[i]);
                if (yourPriceItems.Count > 0)
                {
                    bool rateCodeExists = false;
                    string defaultRateCode = string.Empty;
                    string firstRateCode = string.Empty;
                    for (int j = 0; j <= yourPriceItems.Count - 1; j++)
                    {
                        // A case-insensitive match ends the scan and keeps the rate code exactly
                        // as it was passed in, not the cached spelling.
                        if (string.Equals(yourPriceItems[j].RateCode, rateCode, StringComparison.InvariantCultureIgnoreCase))
                        {
                            rateCodeExists = true;
                            break;
                        }
                        // When several items are flagged as default, the last one scanned wins.
                        if (yourPriceItems[j].IsDefault)
                        {
                            defaultRateCode = yourPriceItems[j].RateCode;
                        }

                        // For the first structure in the list, only the first price item sets
                        // firstRateCode. For later structures, firstRateCode also moves to any
                        // item whose RateCodeSortOrder is lower than that of the item just before
                        // it.
                        if (i == 0)
                        {
                            if (j == 0)
                                firstRateCode = yourPriceItems[j].RateCode;
                        }
                        else if (j == 0)
                        {
                            firstRateCode = yourPriceItems[j].RateCode;
                        }
                        else if (yourPriceItems[j].RateCodeSortOrder < yourPriceItems[j - 1].RateCodeSortOrder)
                        {
                            firstRateCode = yourPriceItems[j].RateCode;
                        }
                    }

                    // When the incoming code is not priced, the default-flagged code is used
                    // first, and firstRateCode only if no default was seen.
                    if (!rateCodeExists)
                    {
                        if (!string.IsNullOrEmpty(defaultRateCode))
                        {
                            rateCode = defaultRateCode;
                        }
                        else
                        {
                            rateCode = firstRateCode;
                        }
                    }

                    // The structure that had prices is returned even when the rate code came from
                    // a fallback.
                    rateStructure = strings[i];
                    break;
                }
            }

            Tuple<string, string> t = Tuple.Create(rateStructure, rateCode);
            return t;
        }
    }
}

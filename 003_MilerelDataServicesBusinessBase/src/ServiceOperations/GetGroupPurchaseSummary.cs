/*
 * Builds a group purchase summary for one product and a list of ship-to customers. It first reads
 * the default and member rate structures and the organization's base currency from the application
 * cache. It then loads the product once for shared fields such as prices, dates and remaining
 * inventory, seats and waitlist. Each customer then gets a price based on that customer's
 * qualified rate structures, plus descriptions of its rate code and structure. For meeting
 * products, each customer also gets a registration status, meeting rates and any daily
 * sub-products. Errors inside the try block are rewrapped as a validation exception with the full
 * exception text.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;

using CALNENIX;
using CALNENIX.Interfaces;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;
using CALNENIX.DataAccess;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class GetGroupPurchaseSummary : IServiceOperationManager
    {
        #region Service Operation Manager
        
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
			_logger.Trace("GetGroupPurchaseSummary called");

            // These three cache reads run before the try block, so a failure here reaches the
            // caller without being wrapped.
            string user_rate_structure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string customer_rate_structure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_MemberRateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId).RateStructure;
            string organization_base_currency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganization(ProductHelpers.OrgId).CurrencyCodeString;

            GetGroupPurchaseSummaryInput input = (GetGroupPurchaseSummaryInput)o;
            GetGroupPurchaseSummaryOutput output = new GetGroupPurchaseSummaryOutput();

            try
            {
                ThrowExceptionsIfInputInvalid(input);
                // This first lookup passes the default rate structure as both the qualified and
                // the user structure, so it yields the product's general figures; only element 0
                // of the result is used.
                ITmarWebProductView iWeb = ProductHelpers.GetProductInfo(input.ProductId.ToString(), user_rate_structure, user_rate_structure, customer_rate_structure, input.CurrencyCode, organization_base_currency)[0];
                output.ProductId = iWeb.ProductId;
                output.ProductName = iWeb.LongName;
                output.ProductShortDescription = iWeb.WebShortDescription;
                output.MemberPrice = iWeb.MemberPrice;
                output.ListPrice = iWeb.ListPrice;
                output.Subsystem = iWeb.Subsystem;
                output.StartDate = iWeb.MeetingStartDate;
                output.EndDate = iWeb.MeetingEndDate;
                output.DailyMeetingProductsExist = false;

                Helpers.Helpers.WebCurrencyConversionHelper ccHelper = new Helpers.Helpers.WebCurrencyConversionHelper(input.CurrencyCode);
                output.CurrencySymbol = ccHelper.CurrencySymbol;
                output.Precision = ccHelper.CurrencyPrecision;
                output.TotalINVRemaining = iWeb.TotalAvailableInventory ;
                // Remaining counts are capacity minus registrations; for example, a capacity of
                // 100 with 85 registrations gives 15 seats remaining, and the waitlist is worked
                // out the same way.
                output.TotalMTGSeatsRemaining = iWeb.MeetingCapacity - iWeb.MeetingRegistrations;
                output.TotalMTGWaitlistRemaining= iWeb.MeetingWaitListCapacity - iWeb.MeetingWaitListRegistrations ;
                output.AllowBackOrdersFlag= iWeb.AllowBackOrdersFlag;
                // ShipSubCustomerId.Value throws when a customer has no sub id, and that exception
                // is caught below and rewrapped. Every customer starts as unregistered and gets
                // its qualified rate structures from both the ship and bill customer ids.
                EntityCollection<GroupPurchaseCustomerProductList> oCustomerList  = input.CustomerList
                                                                                        .Select(x => new GroupPurchaseCustomerProductList()
                                                                                        {
                                                                                            ShipMasterCustomerId = x.ShipMasterCustomerId,
                                                                                            ShipSubCustomerId = x.ShipSubCustomerId,
                                                                                            IsUserRegistered = false,
                                                                                            QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(
                                                                                                                            x.ShipMasterCustomerId,
                                                                                                                            x.ShipSubCustomerId.Value,
                                                                                                                            input.BillMasterCustomerId,
                                                                                                                            input.BillSubCustomerId)
                                                                                        }).ToEntityCollection();

                DataTable dtAlreadyRegistered;

                // Only products in the MTG subsystem are checked for existing registrations; for
                // other subsystems the table stays null and the registration checks per customer
                // are skipped.
                if (iWeb.Subsystem == "MTG")
                {
                    dtAlreadyRegistered = GetListOfAlreadyREgistered(input.ProductId, oCustomerList);
                }
                else
                {
                    dtAlreadyRegistered = null;
                }

                foreach (var customerObj in oCustomerList)
                {
                    // The product is read again for each customer with that customer's qualified
                    // rate structures, so YourPrice, the rate code and the rate structure reflect
                    // that customer; iWeb is overwritten on each pass.
                    iWeb = ProductHelpers.GetProductInfo(input.ProductId.ToString()
                                                       , customerObj.QualifiedRateStructures
                                                       , user_rate_structure
                                                       , customer_rate_structure
                                                       , input.CurrencyCode
                                                       , organization_base_currency)[0];
                    customerObj.YourPrice = iWeb.YourPrice;
                    customerObj.YourPriceRateCode = iWeb.YourPriceRateCode;
                    customerObj.YourPriceRateStructure = iWeb.YourPriceRateStructure;
                    // Rate code descriptions are looked up under output.Subsystem, which was taken
                    // from the first product read.
                    customerObj.RateCodeDescr = GetRateCodeDescription(customerObj.YourPriceRateCode, output.Subsystem);
                    customerObj.RateStructureDescr = GetRateStructureDescription(customerObj.YourPriceRateStructure);
                    if (iWeb.Subsystem == "MTG")
                    {
                        if (dtAlreadyRegistered != null && dtAlreadyRegistered.Rows.Count > 0)
                        {
                            // DataTable.Select filters the already-registered rows in memory by
                            // ship master id and sub id, and any match marks the customer as
                            // registered; for example, customer "100" with sub id 0 matches a row
                            // that holds those two values.
                            customerObj.IsUserRegistered = (dtAlreadyRegistered.Select(String.Format(" ship_master_customer_id = '{0}' and ship_sub_customer_id = {1} ",
                                customerObj.ShipMasterCustomerId, customerObj.ShipSubCustomerId))).Length > 0;
                        }
                        // Meeting rates are built from the rate structure that produced this
                        // customer's price, not from all of the customer's qualified structures.
                        customerObj.YourMeetingRates = BuildYourMeetingRates(input.ProductId, iWeb.YourPriceRateStructure, organization_base_currency, input.CurrencyCode, iWeb.Subsystem);

                        // get the daily rate code for registered customer
                        string sDailyRateCode = String.Empty;
                        // Only the first rate flagged as daily is used; without one, the daily
                        // product lookup is skipped.
                        var oDailyRate = customerObj.YourMeetingRates.Where(oRates => oRates.IsDailyRate.GetValueOrDefault() == true).FirstOrDefault();
                        if (oDailyRate != null)
                        {
                            sDailyRateCode = oDailyRate.RateCode;
                        }

                        if (!String.IsNullOrEmpty(sDailyRateCode))
                        {
							_logger.Trace("GetGroupPurchaseSummary called - Daily rates exist");
                            IList<string> dailyProducts = ProductHelpers.GetListOfDailyProducts(output.Subsystem, iWeb.ParentProduct);
                            if (dailyProducts != null && dailyProducts.Count > 0)
                            {
                                // This flag is set once any customer gets daily products and is
                                // never cleared, so it reports whether at least one customer has
                                // them.
                                output.DailyMeetingProductsExist = true;
                                customerObj.DailyPriceRateCode = sDailyRateCode;
                                customerObj.DailyPriceRateCodeDescr = GetRateCodeDescription(sDailyRateCode, output.Subsystem);
                                //Call to get the sub products for the user
                                customerObj.DailyMeetingSubProductList = ProductHelpers.BuildDailyProductListForCustomer(dailyProducts, customerObj.QualifiedRateStructures, user_rate_structure, customer_rate_structure, input.CurrencyCode, organization_base_currency);
                            }
                        }
                    }
                }

                output.ProductByCustomerList = oCustomerList;
                return output;
            }
            catch (Exception ex)
            {
                throw Helpers.ValidationHelpers.CreateException("DoProcess -AddListOfProductsToCart: Error encountered while adding list of products to cart." + ex.ToString());
            }
        }

        /// <summary>
        /// Loads the product's cached prices for one rate structure and the requested currency.
        /// Each rate whose code appears among the subsystem's RATE application codes with Option1
        /// "DAILY" is marked as daily. For example, if code "D1" has Option1 "DAILY", a price with
        /// rate code "D1" gets IsDailyRate true.
        /// </summary>
        private EntityCollection<MeetingRates> BuildYourMeetingRates(long productId, string rateStructure, string baseCurrency, string reqCurrency, string subsystem)
        {
            // This empty collection is replaced by the projection below.
            EntityCollection<MeetingRates> oYourMeetingRate = new EntityCollection<MeetingRates>();
            List<YourPriceItem> oRateStructureData = ApplicationDataCache.get_LoadProductPricesFromCacheByCurrency(
                                                        productId.ToString()
                                                       , rateStructure
                                                       , baseCurrency
                                                       , reqCurrency);
            var dailyRateSO = ApplicationDataCache.get_ApplicationCodes(subsystem, "RATE").Cast<IApplicationCode>()
                .Where(x => x.Option1 == "DAILY")
                .Select(y => y.Code)
                .ToList();

            oYourMeetingRate = oRateStructureData.Select(x => new MeetingRates()
            {
                RateCode = x.RateCode,
                RateCodeDescr = x.RateCodeDescr,
                DisplayOrder = x.RateCodeSortOrder,
                Price = x.Price,
                IsDefaultRate = x.IsDefault,
                IsDailyRate = dailyRateSO.Contains(x.RateCode),
            }).ToEntityCollection();
            return oYourMeetingRate;
        }

        /// <summary>
        /// Rejects an empty customer list; the exception is thrown inside the try block in
        /// DoProcess and is rewrapped there.
        /// </summary>
        private void ThrowExceptionsIfInputInvalid(GetGroupPurchaseSummaryInput oinput)
        {
            if (oinput.CustomerList.Count == 0)
                throw Helpers.ValidationHelpers.CreateException("Error - Customer List cannot be empty");
        }

         /// <summary>
         /// Queries order lines in status A or W for the product that belong to any of the listed
         /// ship customers, joining one clause per customer with OR. Returns the result table, or
         /// null when nothing matches, which DoProcess treats as no one registered.
         /// </summary>
         private DataTable GetListOfAlreadyREgistered(long ProductID, EntityCollection<GroupPurchaseCustomerProductList> oCustomerList)
        {
            string  sql = String.Empty;

            // Single quotes in master customer ids are doubled inside the quoted literal, and a
            // null id becomes an empty string; for example, O'Neil becomes O''Neil.
            List<string> CustList = oCustomerList.Select(i => String.Format("(Ship_master_customer_id = '{0}' and Ship_sub_customer_id = {1})" , (i.ShipMasterCustomerId ?? String.Empty).Replace("'", "''"), i.ShipSubCustomerId)).ToList();

            string customers = String.Join(" OR ", CustList);

            sql = String.Format("select ship_master_customer_id, ship_sub_customer_id, product_id, order_no, order_line_no from order_detail where (line_status_code = 'A' or line_status_code = 'W' ) and product_id = {0} and ({1})", ProductID, customers);

            SimpleRequest sr = new SimpleRequest("AlreadyRegistered", sql);

            IResultSet rs = Global.App.GetData(sr);
            DataSet dsRet = rs.Unpack();

            if (dsRet.Tables.Count > 0 && dsRet.Tables[0].Rows.Count > 0)
            {
                return dsRet.Tables[0];
            }

            return null;
        }
                                      
        /// <summary>
        /// Returns the description of the rate structure for the helper's organization and unit, or
        /// an empty string when the cache has no such structure.
        /// </summary>
        private string GetRateStructureDescription(string rateStructure)
        {
            var rateStructureSO = ApplicationDataCache.get_RateStructure(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, rateStructure);
            if (rateStructureSO != null)
            {
                return rateStructureSO.Description;
            }
            else
            {
                return string.Empty;
            }
        }

        /// <summary>
        /// Returns the description of the RATE application code for the subsystem, or an empty
        /// string when the code is not found.
        /// </summary>
        private string GetRateCodeDescription(string rateCode, string subsystem)
        {
            var rateCodeSO = ApplicationDataCache.get_ApplicationCode(subsystem, "RATE", rateCode);
            if (rateCodeSO != null)
            {
                return rateCodeSO.Description;
            }
            else
            {
                return string.Empty;
            }
        }
        #endregion
    }
}

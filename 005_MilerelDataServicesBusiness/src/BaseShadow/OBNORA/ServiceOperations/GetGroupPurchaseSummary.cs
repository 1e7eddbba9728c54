/*
 * Builds a group-purchase pricing summary for one product and a list of ship-to customers.
 * DoProcess reads the org's default and member rate structures and base currency from the
 * application cache. It prices the product once at the default rates to fill the header fields,
 * then prices it again for each customer using that customer's qualified rate structures. For
 * meeting products ("MTG") it runs one SQL query against order_detail covering every listed
 * customer to flag those already registered, and builds each customer's meeting rates, adding
 * daily sub-products when a daily rate code applies. Failures inside the try block are rethrown as
 * validation exceptions.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.API.CachedApplicationData;
using System;
using System.Linq;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Text;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.WebInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    public class GetGroupPurchaseSummary : IServiceOperationManager
    {
        #region local class variables

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion



        /// <summary>
        /// The input must be a GetGroupPurchaseSummaryInput; a wrong type fails at the cast below,
        /// which sits outside the try, so that exception is not rewrapped.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {

            string rsBaseRateStructure;
            string rsMemberRateStructure;
            string orgBaseCurrency;

            _logger.Trace("GetGroupPurchaseSummary called");
            // These cache reads run before the try block, so any exception they raise reaches the
            // caller unwrapped.
            rsBaseRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgId, Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgUnitId).RateStructure;
            rsMemberRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_MemberRateStructure(Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgId, Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgUnitId).RateStructure;
            orgBaseCurrency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganization(Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgId).CurrencyCodeString;

            GetGroupPurchaseSummaryInput input = (GetGroupPurchaseSummaryInput)o;
            var outputGPSummary = new GetGroupPurchaseSummaryOutput();

            try
            {             

                ThrowExceptionsIfInputInvalid(input);


                // The default rate structure is passed as the qualified list, so the header prices
                // reflect default rather than customer rates; [0] takes the first product
                // returned, and an empty result throws inside the try and gets wrapped.
                var oProduct = ProductHelpers.GetProductInfo(input.ProductId.ToString(), rsBaseRateStructure, rsBaseRateStructure, rsMemberRateStructure,
                    input.CurrencyCode, orgBaseCurrency)[0];

                // main product information
                outputGPSummary.ProductId = oProduct.ProductId;
                outputGPSummary.ProductName = oProduct.LongName;
                outputGPSummary.ProductShortDescription = oProduct.WebShortDescription;
                outputGPSummary.MemberPrice = oProduct.MemberPrice;
                outputGPSummary.ListPrice = oProduct.ListPrice;
                outputGPSummary.Subsystem = oProduct.Subsystem;
                outputGPSummary.StartDate = oProduct.MeetingStartDate;
                outputGPSummary.EndDate = oProduct.MeetingEndDate;
                // Starts false and is set true inside the loop once any customer gets daily
                // meeting products.
                outputGPSummary.DailyMeetingProductsExist = false;

                // currency-related details
                var currHelper = new WebCurrencyConversionHelper(input.CurrencyCode);

                outputGPSummary.CurrencySymbol = currHelper.CurrencySymbol;
                outputGPSummary.Precision = currHelper.CurrencyPrecision;

                // inventory availability
                outputGPSummary.TotalINVRemaining = oProduct.TotalAvailableInventory;
                // Remaining counts are plain differences, e.g. capacity 100 with 37 registrations
                // gives 63 seats.
                outputGPSummary.TotalMTGSeatsRemaining = oProduct.MeetingCapacity - oProduct.MeetingRegistrations;
                outputGPSummary.TotalMTGWaitlistRemaining = oProduct.MeetingWaitListCapacity - oProduct.MeetingWaitListRegistrations;
                outputGPSummary.AllowBackOrdersFlag = oProduct.AllowBackOrdersFlag;

                // ShipSubCustomerId.Value throws when a customer has no sub id; because
                // ToEntityCollection runs the projection here, that failure is caught and wrapped
                // below.
                var customers = input.CustomerList.Select(x => new GroupPurchaseCustomerProductList
                    {
                        ShipMasterCustomerId = x.ShipMasterCustomerId,
                        ShipSubCustomerId = x.ShipSubCustomerId,
                        IsUserRegistered = false,
                        QualifiedRateStructures = ProductHelpers.GetQualifiedRateStructure(x.ShipMasterCustomerId, x.ShipSubCustomerId.Value, input.BillMasterCustomerId, input.BillSubCustomerId)
                    }).ToEntityCollection();

                // Stays null for non-meeting products, or when the query finds no matching order
                // lines.
                DataTable dtAlreadyRegistered = null;

                if (oProduct.Subsystem == "MTG")
                    dtAlreadyRegistered = GetListOfAlreadyREgistered(input.ProductId, customers);

                foreach (var item in customers)
                {
                    // Reprices with this customer's qualified rate structures; oProduct is
                    // overwritten, but the header fields were already copied from the default-rate
                    // lookup.
                    oProduct = ProductHelpers.GetProductInfo(input.ProductId.ToString(), item.QualifiedRateStructures, rsBaseRateStructure, rsMemberRateStructure,
                        input.CurrencyCode, orgBaseCurrency)[0];

                    item.YourPrice = oProduct.YourPrice;
                    item.YourPriceRateCode = oProduct.YourPriceRateCode;
                    item.YourPriceRateStructure = oProduct.YourPriceRateStructure;
                    item.RateCodeDescr = GetRateCodeDescription(item.YourPriceRateCode, outputGPSummary.Subsystem);
                    item.RateStructureDescr = GetRateStructureDescription(item.YourPriceRateStructure);

                    if (oProduct.Subsystem == "MTG")
                    {
                        if (dtAlreadyRegistered != null && dtAlreadyRegistered.Rows.Count > 0)
                        {
                            // DataTable.Select uses filter syntax, so single quotes in the master
                            // id are doubled to keep the quoted literal intact; any matching row
                            // marks the customer as registered.
                            item.IsUserRegistered = (dtAlreadyRegistered.Select(string.Format(" ship_master_customer_id = '{0}' and ship_sub_customer_id = {1} ", EscapeQuotes(item.ShipMasterCustomerId), item.ShipSubCustomerId)).Length > 0);
                        }

                        // get daily
                        item.YourMeetingRates = BuildYourMeetingRates(input.ProductId, oProduct.YourPriceRateStructure, orgBaseCurrency, input.CurrencyCode, oProduct.Subsystem);

                        var matchingRate = string.Empty;
                        // Takes the first rate flagged as daily; when none is, matchingRate stays
                        // empty and the daily block is skipped.
                        var matchingDailyMeetingRate = item.YourMeetingRates.Where(oRates => oRates.IsDailyRate.GetValueOrDefault() && oRates.IsDailyRate.HasValue).FirstOrDefault();
                        if (matchingDailyMeetingRate != null)
                        {
                            matchingRate = matchingDailyMeetingRate.RateCode;
                        }

                        if (!string.IsNullOrEmpty(matchingRate))
                        {
                            _logger.Trace("GetGroupPurchaseSummary called - Daily rates exist");
                            // Daily products are found through the parent product of the
                            // customer-priced product.
                            var dailyMeetingProdInfoList = ProductHelpers.GetListOfDailyProducts(outputGPSummary.Subsystem, oProduct.ParentProduct);
                            if (dailyMeetingProdInfoList != null && dailyMeetingProdInfoList.Count > 0)
                            {
                                outputGPSummary.DailyMeetingProductsExist = true;

                                item.DailyPriceRateCode = matchingRate;
                                item.DailyPriceRateCodeDescr = GetRateCodeDescription(matchingRate, outputGPSummary.Subsystem);
                                // now build up the daily.

                                item.DailyMeetingSubProductList = ProductHelpers.BuildDailyProductListForCustomer(dailyMeetingProdInfoList, item.QualifiedRateStructures, rsBaseRateStructure, rsMemberRateStructure,
                                    input.CurrencyCode, orgBaseCurrency).Select(d => new DailyProductList { ProductId = d.ProductId, ProductName = d.ProductName, YourPrice = d.YourPrice, YourPriceRateCode = d.YourPriceRateCode,
                                    YourPriceRateStructure = d.YourPriceRateStructure, RepeatedEventId = d.RepeatedEventId, CurrencyCode = d.CurrencyCode, StartDate = d.StartDate, EndDate = d.EndDate }).ToEntityCollection();
                            }
                        }
                    }

                }

                // Assigned only after the loop, so every entry already carries its prices and
                // flags.
                outputGPSummary.ProductByCustomerList = customers;

            }
            catch (Exception err)
            {
                // Every exception from the try block is rethrown as a validation exception with
                // the full original text appended.
                throw ValidationHelpers.CreateException("DoProcess -AddListOfProductsToCart: Error encountered while adding list of products to cart." + err.ToString());
            }

            return outputGPSummary;
        }




        /// <summary>
        /// Loads cached prices for the product in the given rate structure and currency, converts
        /// each to a MeetingRates entry, and marks an entry as daily when its rate code is a daily
        /// code.
        /// </summary>
        private EntityCollection<MeetingRates> BuildYourMeetingRates(long productId, string rateStructure, string baseCurrency, string reqCurrency, string subsystem)
        {
            var oMeetingRates = new EntityCollection<MeetingRates>();

            var meetingRateList = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_LoadProductPricesFromCacheByCurrency(productId.ToString(),
                rateStructure, baseCurrency, reqCurrency);

            var oApplicationCodes = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCodes(subsystem, "RATE");
            // A rate code counts as daily when its RATE application code in this subsystem has
            // Option1 set to "DAILY".
            var dailyRateList = oApplicationCodes.Cast<IApplicationCode>().Where(x => x.Option1 == "DAILY").Select(y => y.Code).ToList();

            oMeetingRates = meetingRateList.Select(x => new MeetingRates
            {
                RateCode = x.RateCode,
                RateCodeDescr = x.RateCodeDescr,
                DisplayOrder = x.RateCodeSortOrder,
                Price = x.Price,
                IsDefaultRate = x.IsDefault,
                IsDailyRate = dailyRateList.Contains(x.RateCode)
            }).ToEntityCollection();

            return oMeetingRates;
        }


        private void ThrowExceptionsIfInputInvalid(GetGroupPurchaseSummaryInput oinput)
        {
            // An empty list is rejected here; a null list throws on Count, and that exception is
            // wrapped by DoProcess's catch.
            if (oinput.CustomerList.Count == 0)
            {
                throw ValidationHelpers.CreateException("Error - Customer List cannot be empty");
            }

        }


        /// <summary>
        /// Builds one query that checks every customer at once by OR-ing a master/sub id pair per
        /// customer, e.g. two customers give "(...'a' and ...= 0) OR (...'b' and ...= 1)".
        /// </summary>
        private DataTable GetListOfAlreadyREgistered(long ProductID, EntityCollection<GroupPurchaseCustomerProductList> oCustomerList)
        {
            string sql= string.Empty;
            StringBuilder sbSql= new StringBuilder();

            List<string> queryStrings = oCustomerList.Select(i => string.Format("(Ship_master_customer_id = '{0}' and Ship_sub_customer_id = {1})", EscapeQuotes(i.ShipMasterCustomerId), i.ShipSubCustomerId)).ToList();

            string whereValues = string.Join(" OR ", queryStrings);

            // Only lines with status code 'A' or 'W' for this product count as existing
            // registrations.
            sql = string.Format("select ship_master_customer_id, ship_sub_customer_id, product_id, order_no, order_line_no from order_detail where (line_status_code = 'A' or line_status_code = 'W' ) and product_id = {0} and ({1})", ProductID, whereValues);

            CALNENIX.DataAccess.SimpleRequest myRequest = new CALNENIX.DataAccess.SimpleRequest("AlreadyRegistered", sql, null);

            CALNENIX.Interfaces.IResultSet resultSet = CALNENIX.Global.App.GetData(myRequest);
            DataSet ds = resultSet.Unpack();

            // Returns null instead of an empty table; DoProcess checks both null and Rows.Count
            // before filtering.
            if (ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                return ds.Tables[0];
            }
            else
            {
                return null;
            }
        }


        /// <summary>
        /// Doubles each single quote so the value can sit inside a quoted literal, e.g. a'b becomes
        /// a''b; null stays null.
        /// </summary>
        private static string EscapeQuotes(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }



        /// <summary>
        /// Looks up the description of a rate structure in the org's cached data and returns an
        /// empty string when it is not found.
        /// </summary>
        private string GetRateStructureDescription(string rateStructure)
        {
            var oRateStructure = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_RateStructure(Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgId,
                    Milerel.DataServices.Business.Base.Helpers.ProductHelpers.OrgUnitId, rateStructure);

            if (oRateStructure != null)
            {
                return oRateStructure.Description;
            }

            return string.Empty;

        }

      
        /// <summary>
        /// Looks up the RATE application code for the subsystem and returns its description, or an
        /// empty string when the code is unknown.
        /// </summary>
        private string GetRateCodeDescription(string rateCode, string subsystem)
        {
            var applCode = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode(subsystem, "RATE", rateCode);

            if (applCode != null)
            {
                return applCode.Description;
            }

            return string.Empty;
        }

        
    }

}

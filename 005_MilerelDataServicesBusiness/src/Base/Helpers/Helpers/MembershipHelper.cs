/*
 * Reads membership and web details for order lines from the database, sorts lines by their member
 * group record type, and picks the prices a product can be sold at. Both
 * GetExtendedOrderLinesInformation overloads produce ExtendedOrderLineInfo lists. One queries an
 * order's lines with status 'P' by order number. The other starts from in-memory order details and
 * fills in fields by product ID. The Find*OrderLines methods then filter order details by the
 * record type those lists carry, while pricing reads the static OrderPriceDate, shared by every
 * caller in the process, and resolves each price's rate code through
 * FindRateCodeFromProductRateCodes.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using CALNENIX;
using CALNENIX.API.OrderInfo;
using CALNENIX.Interfaces;
using CALNENIX.DataAccess;
using Milerel.DataServices.Common.Exceptions;
using System.Data;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.Helpers.Helpers
{
    internal static class MembershipHelper
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Static, so every caller shares it. GetEligiblePricingListForProduct compares price and
        /// availability dates against it, and while it stays at DateTime.MinValue, its default,
        /// today's server date is used instead; set it before pricing to price as of another day.
        /// </summary>
        internal static DateTime OrderPriceDate { get; set; }

        /// <summary>
        /// Retrieves all extended order line information which is not accessible through business objects
        /// </summary>
        /// <param name="orderNumber"></param>
        /// <returns></returns>
        internal static List<ExtendedOrderLineInfo> GetExtendedOrderLinesInformation(string orderNumber)
        {
            List<ExtendedOrderLineInfo> resultList = new List<ExtendedOrderLineInfo>();
            // The order number goes through QuoteString and is formatted into the SQL text.
            // Product is an inner join, so a line whose product row is missing is dropped. The
            // other joins are left joins: a line with no web info or member group still comes back
            // with nulls, and a product matching several group detail rows yields one row, and so
            // one list entry, per match.
            var sqlQuery = string.Format(@"select 
                                            p.PRODUCT_ID, 
                                            od.ORDER_LINE_NO, 
                                            p.SHORT_NAME, 
                                            mbr_detail.RECORD_TYPE_CODE, 
                                            mg.INCLUDE_IN_MEMBER_COUNTS_FLAG, 
                                            wpi.WEB_SHORT_DESCRIPTION,
                                            wpi.WEB_LONG_DESCRIPTION
                                        from order_detail od 
	                                        inner join product p (NOLOCK) on 
		                                        od.product_id = p.product_id and od.ORG_ID = p.ORG_ID and od.ORG_UNIT_ID = p.ORG_UNIT_ID
                                            left join web_product_info wpi (NOLOCK) on 
		                                        od.product_id = wpi.product_id and od.ORG_ID = wpi.ORG_ID and od.ORG_UNIT_ID = wpi.ORG_UNIT_ID
	                                        left join mbr_product mp (NOLOCK) on 
		                                        od.product_id = mp.product_id and od.ORG_ID = mp.ORG_ID and od.ORG_UNIT_ID = mp.ORG_UNIT_ID
	                                        left join MBR_GROUP_DETAIL mbr_detail (NOLOCK) on 
		                                        mbr_detail.MEMBER_GROUP = mp.MEMBER_GROUP
		                                        and mbr_detail.ORG_ID = mp.ORG_ID
		                                        and mbr_detail.ORG_UNIT_ID = mp.ORG_UNIT_ID
		                                        and mbr_detail.LEVEL1 = mp.LEVEL1
                                            left join dbo.MBR_GROUP MG (NOLOCK) on
                                                MG.ORG_ID = mbr_detail.ORG_ID
                                                and MG.ORG_UNIT_ID = mbr_detail.ORG_UNIT_ID
                                                and MG.MEMBER_GROUP = mbr_detail.MEMBER_GROUP
                                        where od.order_no = {0} and od.line_status_code = 'P'", CALNENIX.Common.Functions.QuoteString(orderNumber));
            
            try
            {
                SimpleRequest request = new SimpleRequest("PrimaryOrderLineNumbers", sqlQuery, null);
                // The query result is unpacked into a DataSet, and only its first table is read.
                IResultSet resultSet = Global.App.GetData(request);

                DataSet ds = resultSet.Unpack();
                foreach (DataRow row in ds.Tables[0].Rows)
                {
                    // PRODUCT_ID and ORDER_LINE_NO arrive as decimals and are narrowed to long and
                    // int; a null in either makes .Value throw, which the catch below wraps. The
                    // flag is true only for exactly "Y", so "N", "y" or null give false, and a
                    // null or empty description becomes string.Empty.
                    resultList.Add(new ExtendedOrderLineInfo((long)(row["PRODUCT_ID"] as decimal?).Value,
                                                             (int)(row["ORDER_LINE_NO"] as decimal?).Value,
                                                             row["SHORT_NAME"] as string,
                                                             row["RECORD_TYPE_CODE"] as string,
                                                             (row["INCLUDE_IN_MEMBER_COUNTS_FLAG"] as string == "Y"),
                                                             !string.IsNullOrEmpty(row["WEB_SHORT_DESCRIPTION"] as string) ? row["WEB_SHORT_DESCRIPTION"] as string : string.Empty,
                                                             !string.IsNullOrEmpty(row["WEB_LONG_DESCRIPTION"] as string) ? row["WEB_LONG_DESCRIPTION"] as string : string.Empty));
                }

                return resultList;
            }
            catch (Exception ex)
            {
                // Any failure in the query, unpacking or row conversion reaches callers as
                // RuntimeException with the original as inner exception.
                throw new RuntimeException("Could not retrieve extended order info. See log for details", ex);
            }
        }

        /// <summary>
        /// Retrieves all extended order line information which is not accessible through business objects
        /// </summary>
        /// <param name="oDetails"></param>
        /// <returns></returns>
        internal static List<ExtendedOrderLineInfo> GetExtendedOrderLinesInformation(IOrderDetails oDetails)
        {
            List<ExtendedOrderLineInfo> resultList = new List<ExtendedOrderLineInfo>();

            // One slot per detail, filled in the same loop that builds the result, so the number
            // of IDs equals the number of entries.
            string[] productIdArr = new string[oDetails.Count];
            int count = 0;
            foreach (IOrderDetail oDetail in oDetails)
            {
                // Each detail first gets an entry with an empty record type and a false flag. The
                // query below only overwrites these, so a product with no matching row keeps them
                // and is passed over by every Find method.
                resultList.Add(new ExtendedOrderLineInfo(oDetail.ProductId,
                                                             oDetail.OrderLineNumber,
                                                             oDetail.Product.ShortName,
                                                             "",
                                                             false));
                productIdArr[count] = CALNENIX.Common.Functions.QuoteString(oDetail.ProductId.ToString());
                count++;
            }

            // The quoted IDs are joined with ", " for the IN clause, e.g. three details give three
            // quoted IDs separated by two commas.
            string productIdStr = string.Join(", ", productIdArr);

            // Unlike the order-number overload, this query is keyed only by product, with no order
            // or line status filter, so it describes the products rather than particular order
            // lines.
            var sqlQuery = string.Format(@"select 
                                            p.PRODUCT_ID,
                                            p.SHORT_NAME, 
                                            mbr_detail.RECORD_TYPE_CODE, 
                                            mg.INCLUDE_IN_MEMBER_COUNTS_FLAG, 
                                            wpi.WEB_SHORT_DESCRIPTION,
                                            wpi.WEB_LONG_DESCRIPTION
                                        from product p (NOLOCK) 
                                            left join web_product_info wpi (NOLOCK) on 
		                                        p.product_id = wpi.product_id and p.ORG_ID = wpi.ORG_ID and p.ORG_UNIT_ID = wpi.ORG_UNIT_ID
	                                        left join mbr_product mp (NOLOCK) on 
		                                        p.product_id = mp.product_id and p.ORG_ID = mp.ORG_ID and p.ORG_UNIT_ID = mp.ORG_UNIT_ID
	                                        left join MBR_GROUP_DETAIL mbr_detail (NOLOCK) on 
		                                        mbr_detail.MEMBER_GROUP = mp.MEMBER_GROUP
		                                        and mbr_detail.ORG_ID = mp.ORG_ID
		                                        and mbr_detail.ORG_UNIT_ID = mp.ORG_UNIT_ID
		                                        and mbr_detail.LEVEL1 = mp.LEVEL1
                                            left join dbo.MBR_GROUP MG (NOLOCK) on
                                                MG.ORG_ID = mbr_detail.ORG_ID
                                                and MG.ORG_UNIT_ID = mbr_detail.ORG_UNIT_ID
                                                and MG.MEMBER_GROUP = mbr_detail.MEMBER_GROUP
                                        where p.product_id IN ({0})", productIdStr);

            try
            {
                SimpleRequest request = new SimpleRequest("PrimaryOrderLineNumbers", sqlQuery, null);
                IResultSet resultSet = Global.App.GetData(request);

                DataSet ds = resultSet.Unpack();
                foreach (DataRow row in ds.Tables[0].Rows)
                {
                    // Matching is by product ID only. When two details share a product, only the
                    // first entry in the list is updated and the other keeps its defaults; when a
                    // product returns several rows, each row overwrites the same entry and the
                    // last row wins.
                    ExtendedOrderLineInfo eoli = resultList.FirstOrDefault(e => e.ProductId == (long)(row["PRODUCT_ID"] as decimal?).Value);
                    if (eoli != null)
                    {
                        eoli.MbrGroupDetailRecordTypeCode = row["RECORD_TYPE_CODE"] as string;
                        eoli.IncludeInCRM360Flag = (row["INCLUDE_IN_MEMBER_COUNTS_FLAG"] as string == "Y");
                        eoli.LongDescription = !string.IsNullOrEmpty(row["WEB_LONG_DESCRIPTION"] as string) ? row["WEB_LONG_DESCRIPTION"] as string : string.Empty;
                        eoli.ShortDescription = !string.IsNullOrEmpty(row["WEB_SHORT_DESCRIPTION"] as string) ? row["WEB_SHORT_DESCRIPTION"] as string : string.Empty;
                    }

                }

                return resultList;
            }
            catch (Exception ex)
            {
                throw new RuntimeException("Could not retrieve extended order info. See log for details", ex);
            }
        }

        /// <summary>
        /// Retrieves all primary membership order details using extra order line info found in extendedOrderLinesInfo
        /// </summary>
        /// <param name="orderMaster"></param>
        /// <param name="extendedOrderLinesInfo"></param>
        /// <returns></returns>
        internal static IList<IOrderDetail> FindPrimaryMembershipOrderLines(IOrderMaster orderMaster, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            // A line counts as primary only when its record type is exactly "NATIONAL"
            // (case-sensitive) and its member count flag is set. The result comes from
            // orderMaster.Details, so callers get the detail objects themselves, and a line number
            // with no matching detail is simply ignored.
            List<int> primaryOrderLineNumbers = extendedOrderLinesInfo.Where(lineInfo => lineInfo.MbrGroupDetailRecordTypeCode == "NATIONAL" && lineInfo.IncludeInCRM360Flag)
                                                                      .Select(lineInfo => lineInfo.OrderLineNumber)
                                                                      .ToList();

            return orderMaster.Details.Cast<IOrderDetail>().Where(orderDetail => primaryOrderLineNumbers.Contains(orderDetail.OrderLineNumber)).ToList();
        }

        internal static IList<IOrderDetail> FindChapterOrderLines(IOrderMaster orderMaster)
        {
            // Queries the database by order number, so only lines with status 'P' can be found
            // here.
            return FindChapterOrderLines(orderMaster.Details, GetExtendedOrderLinesInformation(orderMaster.OrderNumber));
        }

        internal static IList<IOrderDetail> FindChapterOrderLines(IOrderDetails orderDetails, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            // Selects lines whose record type is exactly "CHAPTER"; unlike the primary check, the
            // member count flag plays no part.
            List<int> primaryOrderLineNumbers = extendedOrderLinesInfo.Where(lineInfo => lineInfo.MbrGroupDetailRecordTypeCode == "CHAPTER")
                                                                      .Select(lineInfo => lineInfo.OrderLineNumber)
                                                                      .ToList();

            return orderDetails.Cast<IOrderDetail>().Where(orderDetail => primaryOrderLineNumbers.Contains(orderDetail.OrderLineNumber)).ToList();
        }

        internal static IList<IOrderDetail> FindSpecialInterestGroupOrderLines(IOrderDetails orderDetails, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            // Same filter as FindChapterOrderLines, but for record type "SIG".
            List<int> primaryOrderLineNumbers = extendedOrderLinesInfo.Where(lineInfo => lineInfo.MbrGroupDetailRecordTypeCode == "SIG")
                                                                      .Select(lineInfo => lineInfo.OrderLineNumber)
                                                                      .ToList();

            return orderDetails.Cast<IOrderDetail>().Where(orderDetail => primaryOrderLineNumbers.Contains(orderDetail.OrderLineNumber)).ToList();
        }

        internal static List<IProductPricing> GetEligiblePricingListForProduct(IProduct product, WebCurrencyConversionHelper currencyHelper)
        {
            // Null as rate structure makes the main overload read the cache list without a
            // structure argument.
            return GetEligiblePricingListForProduct(product, currencyHelper, null);
        }

        /// <summary>
        /// Parses the pricing info for the product and returns only the eligible pricing list
        /// </summary>
        /// <param name="product"></param>
        /// <returns></returns>
        internal static List<IProductPricing> GetEligiblePricingListForProduct(IProduct product, WebCurrencyConversionHelper currencyConverter, string rateStructure)
        {
            List<IProductPricing> productPricingList = new List<IProductPricing>();
            IProductPricingList productPricings = null;

            // Any non-null rateStructure, even an empty one, selects the structure-specific cache
            // call; only null uses the general list.
            if (rateStructure != null)
            {
                productPricings = ApplicationDataCache.ProductPricingList(product.ProductId, rateStructure);
            }
            else
            {
                productPricings = ApplicationDataCache.ProductPricingList(product.ProductId);
            }


            // An unset OrderPriceDate falls back to today's server date, and an unset AvailableDate
            // to the price date, so an unset AvailableDate never blocks a price.
            var orderPriceDate = OrderPriceDate == DateTime.MinValue ? Global.App.ServerDateTime.Date : OrderPriceDate;
            var productPriceDate = product.AvailableDate == DateTime.MinValue ? orderPriceDate : product.AvailableDate;

            foreach (IProductPricing productPricing in productPricings)
            {

                // A price qualifies when the price date is on or after both the product's
                // available date and the price's begin date, and its end date is unset (MinValue)
                // or not before the price date. Example: with a price date of day 10, a price
                // running from day 1 to day 10 qualifies, while one beginning on day 11 does not.
                if (orderPriceDate >= productPriceDate && orderPriceDate >= productPricing.PriceBeginDate)
                {
                    if (productPricing.PriceEndDate == DateTime.MinValue || productPricing.PriceEndDate >= orderPriceDate)
                    {
                        // The rate code is looked up by both the rate code and structure of the
                        // price, and only rate codes with the ecommerce flag set let the price
                        // through.
                        var productRateCode = FindRateCodeFromProductRateCodes(product, productPricing.RateCodeString, productPricing.RateStructureString);
                        if (productRateCode.EcommerceFlag)
                        {
                            if (string.Compare(productPricing.CurrencyCodeString, currencyConverter.CurrencyCode, StringComparison.OrdinalIgnoreCase) == 0)
                            {
                                // A price in the converter's currency, compared ignoring case,
                                // replaces any entry for the same rate code and structure in
                                // another currency. Matching-currency entries are never removed,
                                // so two matching-currency rows for one rate are both kept.
                                productPricingList.RemoveAll(x => x.RateCodeString == productPricing.RateCodeString && x.RateStructureString == productPricing.RateStructureString && string.Compare(x.CurrencyCodeString, currencyConverter.CurrencyCode, StringComparison.OrdinalIgnoreCase) != 0);
                                productPricingList.Add(productPricing);
                            }


                            // A price in another currency is kept only when no price with the same
                            // rate code and structure is in the list yet. Example: if USD is
                            // listed first and the converter uses EUR, the USD row goes in and is
                            // removed when the EUR row for the same rate comes. Listed the other
                            // way round, only the EUR row is kept.
                            if (string.Compare(productPricing.CurrencyCodeString, currencyConverter.CurrencyCode, StringComparison.OrdinalIgnoreCase) != 0 && !productPricingList.Any(x => x.RateCodeString == productPricing.RateCodeString && x.RateStructureString == productPricing.RateStructureString))
                            {
                                productPricingList.Add(productPricing);
                            }
                        }
                    }
                }
            }

            // The list holds at most one other-currency entry per rate code and structure, and
            // none once a matching-currency entry for it exists.
            return productPricingList;
        }

        /// <summary>
        /// Returns the first rate code in product.RateCodes whose code matches, ignoring case. A
        /// null or empty rateStructureString, the default, accepts any structure; otherwise the
        /// structure must match too, also ignoring case. Returns null when nothing matches.
        /// </summary>
        internal static IProductRateCode FindRateCodeFromProductRateCodes(IProduct product, string rateCodeString, string rateStructureString = "")
        {
            foreach (IProductRateCode productRateCode in product.RateCodes)
            {
                if (string.IsNullOrEmpty(rateStructureString) || string.Compare(productRateCode.RateStructureString, rateStructureString, StringComparison.OrdinalIgnoreCase) == 0)
                {
                    if (string.Compare(productRateCode.RateCodeString, rateCodeString, StringComparison.OrdinalIgnoreCase) == 0)
                    {
                        return productRateCode;
                    }
                }
            }

            return null;
        }
    }
}

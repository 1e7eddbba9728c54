/*
 * Loads membership and web-description details for order lines and uses them to pick out national,
 * chapter and special-interest-group lines, and filters a product's prices down to the ones that
 * can be shown for sale. Both GetExtendedOrderLinesInformation overloads produce one
 * ExtendedOrderLineInfo per order line. The Find methods take those records and match them back to
 * order details by order line number. GetEligiblePricingListForProduct reads the static
 * OrderPriceDate, so callers that need a date other than today's server date must set it before
 * calling. It also relies on FindRateCodeFromProductRateCodes to check each price's e-commerce
 * flag and on a WebCurrencyConversionHelper for the display currency.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using Milerel.DataServices.Common.Exceptions;
using Milerel.Logging;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.Common;
using CALNENIX.DataAccess;
using static CALNENIX.Global;
using CALNENIX.Interfaces;


namespace Milerel.DataServices.Business.Base.Helpers.Helpers
{
    /// <summary>
    /// Holds one order line's product identity plus the membership record type code, the
    /// member-count flag and the web descriptions. Product ID, line number and name are fixed at
    /// construction. The other values have setters so the IOrderDetails overload can create entries
    /// with defaults first and fill them in from query results afterwards.
    /// </summary>
    class ExtendedOrderLineInfo
    {
        private readonly long _productId;
        private readonly int _orderLineNumber;
        private readonly string _productName;
        private string _mbrGroupDetailRecordTypeCode;
        private bool _includeInCRM360Flag;
        private string _shortDescription;
        private string _longDescription;

        /// <summary>
        /// Used when no web descriptions are known; both descriptions start as empty strings rather
        /// than null.
        /// </summary>
        public ExtendedOrderLineInfo(long productId, int orderLineNumber, string productName, string mbrGroupDetailRecordTypeCode, bool includeInCRM360Flag)
        {
            _productId = productId;
            _orderLineNumber = orderLineNumber;
            _productName = productName;
            _mbrGroupDetailRecordTypeCode = mbrGroupDetailRecordTypeCode;
            _includeInCRM360Flag = includeInCRM360Flag;
            _shortDescription = String.Empty;
            _longDescription = String.Empty;
        }

        public ExtendedOrderLineInfo(long productId, int orderLineNumber, string productName, string mbrGroupDetailRecordTypeCode, bool includeInCRM360Flag, string shortDescription, string longDescription)
        {
            _productId = productId;
            _orderLineNumber = orderLineNumber;
            _productName = productName;
            _mbrGroupDetailRecordTypeCode = mbrGroupDetailRecordTypeCode;
            _includeInCRM360Flag = includeInCRM360Flag;
            _shortDescription = shortDescription;
            _longDescription = longDescription;
        }

        public int OrderLineNumber
        {
            get { return _orderLineNumber; }
        }

        public string ProductName
        {
            get { return _productName; }
        }

        public string MbrGroupDetailRecordTypeCode
        {
            get { return _mbrGroupDetailRecordTypeCode; }
            set { _mbrGroupDetailRecordTypeCode = value; }
        }
        public long ProductId
        {
            get { return _productId; }
        }
        public bool IncludeInCRM360Flag
        {
            get { return _includeInCRM360Flag; }
            set { _includeInCRM360Flag = value; }
        }
        public string ShortDescription
        {
            get { return _shortDescription; }
            set { _shortDescription = value; }
        }
        public string LongDescription
        {
            get { return _longDescription; }
            set { _longDescription = value; }
        }
    }

    static class MembershipHelper
    {
        static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Static, so one value is shared by every caller in the process. It stays at
        /// DateTime.MinValue until set, and MinValue means the pricing filter falls back to the
        /// server date.
        /// </summary>
        static DateTime orderPriceDate;
        internal static DateTime OrderPriceDate { get => orderPriceDate; set => orderPriceDate = value; }

        /// <summary>
        /// Gets the extended order lines information.
        /// </summary>
        /// <param name="orderNumber">The order number.</param>
        /// <returns></returns>
        internal static List<ExtendedOrderLineInfo> GetExtendedOrderLinesInformation(string orderNumber)
        {
            // Each row of the query becomes one entry, in the order the rows come back.
            List<ExtendedOrderLineInfo> lstRetValue = new List<ExtendedOrderLineInfo>();

            // Only lines of the given order with line_status_code 'P' are read. Because the joins
            // are left joins, a product with no membership group still yields a row, with null
            // record type and null flag. A product that matches several group detail rows yields
            // one row, and so one entry, per match.
            string strSql = string.Format(@"select 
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
                                        where od.order_no = {0} and od.line_status_code = 'P'", Functions.QuoteString(orderNumber));

            try 
            {
                SimpleRequest req = new SimpleRequest("PrimaryOrderLineNumbers", strSql, null);
                IResultSet result = App.GetData(req);
                DataSet ds = result.Unpack();
                // An order with no matching lines gives an empty table, and the method returns an
                // empty list.
                foreach (DataRow dataRow in ds.Tables[0].Rows)
                {
                    // PRODUCT_ID and ORDER_LINE_NO are read as decimal and then narrowed to long
                    // and int. The flag is true only for the exact string "Y"; null or any other
                    // value gives false. A null or DBNull description becomes an empty string
                    // through the as-string casts.
                    lstRetValue.Add(
                        new ExtendedOrderLineInfo(
                            (long)(dataRow["PRODUCT_ID"] as decimal?).Value,
                            (int)(dataRow["ORDER_LINE_NO"] as decimal?).Value,
                            (dataRow["SHORT_NAME"] as string),
                            (dataRow["RECORD_TYPE_CODE"] as string),
                            (dataRow["INCLUDE_IN_MEMBER_COUNTS_FLAG"] as string == "Y"),
                            !String.IsNullOrEmpty(dataRow["WEB_SHORT_DESCRIPTION"] as string) ? dataRow["WEB_SHORT_DESCRIPTION"] as string : string.Empty,
                            !String.IsNullOrEmpty(dataRow["WEB_LONG_DESCRIPTION"] as string) ? dataRow["WEB_LONG_DESCRIPTION"] as string : string.Empty
                        ));
                }

                return lstRetValue;
            }
            catch (Exception ex) 
            {
                // Any failure in fetching or reading the rows, including a failed cast, reaches
                // the caller as a RuntimeException that wraps the original exception.
                throw new Milerel.DataServices.Common.Exceptions.RuntimeException("Could not retrieve extended order info. See log for details", ex);
            }
        }

        /// <summary>
        /// Gets the extended information for the products / order lines.
        /// </summary>
        /// <param name="oDetails">The order details.</param>
        /// <returns></returns>
        internal static List<ExtendedOrderLineInfo> GetExtendedOrderLinesInformation(IOrderDetails oDetails)
        {
            // Entries are created up front from the order details, so every detail is in the
            // result even if the query returns nothing for its product.
            List<ExtendedOrderLineInfo> lstRetValue = new List<ExtendedOrderLineInfo>();

            //construct the collection of product ids to query
            var arrOrderLines = new string[oDetails.Count];
            // i indexes arrOrderLines in step with the enumeration, which fills exactly
            // oDetails.Count slots.
            int i = 0;
            foreach (IOrderDetail oDetail in oDetails)
            {
                // Starts with an empty record type and a false flag. These stay if no result row
                // carries the product ID.
                lstRetValue.Add(new ExtendedOrderLineInfo(oDetail.ProductId, oDetail.OrderLineNumber, oDetail.Product.ShortName, "", false));
                arrOrderLines[i] = Functions.QuoteString(oDetail.ProductId.ToString());
                i++;
            }

            // The quoted IDs are joined with commas to form the IN list of the query below.
            string orderedProductIds = string.Join(", ", arrOrderLines);
            // Unlike the order-number overload, this query reads products directly, so it has no
            // line status filter and no order line number. Rows are matched back to entries by
            // product ID alone.
            string strSql = string.Format(@"select 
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
                                        where p.product_id IN ({0})", orderedProductIds);

            try
            {
                SimpleRequest req = new SimpleRequest("PrimaryOrderLineNumbers", strSql, null);
                IResultSet result = App.GetData(req);
                DataSet ds = result.Unpack();
                foreach (DataRow dataRow in ds.Tables[0].Rows)
                {
                    // FirstOrDefault returns the first entry with this product ID. If two order
                    // lines share a product, only the first is updated and the second keeps its
                    // defaults. If a product yields several rows, each later row overwrites the
                    // values set by the earlier one.
                    ExtendedOrderLineInfo currentLineInfo = lstRetValue.FirstOrDefault(e => e.ProductId == (long)(dataRow["PRODUCT_ID"] as decimal?).Value);
                    if (currentLineInfo != null)
                    {
                        currentLineInfo.MbrGroupDetailRecordTypeCode = dataRow["RECORD_TYPE_CODE"] as string;
                        currentLineInfo.IncludeInCRM360Flag = dataRow["INCLUDE_IN_MEMBER_COUNTS_FLAG"] as string == "Y";
                        currentLineInfo.ShortDescription = !String.IsNullOrEmpty(dataRow["WEB_SHORT_DESCRIPTION"] as string) ? dataRow["WEB_SHORT_DESCRIPTION"] as string : string.Empty;
                        currentLineInfo.LongDescription = !String.IsNullOrEmpty(dataRow["WEB_LONG_DESCRIPTION"] as string) ? dataRow["WEB_LONG_DESCRIPTION"] as string : string.Empty;
                    }
                }

                return lstRetValue;
            }
            catch (Exception ex)
            {
                // Wraps any failure the same way as the order-number overload.
                throw new Milerel.DataServices.Common.Exceptions.RuntimeException("Could not retrieve extended order info. See log for details", ex);
            }
        }

        /// <summary>
        /// Gets the order lines with RECORD_TYPE_CODE NATIONAL.
        /// </summary>
        /// <param name="orderMaster">The order master.</param>
        /// <returns></returns>
        internal static IList<IOrderDetail> FindPrimaryMembershipOrderLines(IOrderMaster orderMaster, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            // Unfortunателно, няма по-хубав начин да докараме номерата на ордер лайнове, по които е достигнато
            // първичното членство, без да се оправим с чифт SQL-и.
            var primaryOrderLineNumbers = extendedOrderLinesInfo.Where(lineInfo => lineInfo.MbrGroupDetailRecordTypeCode == "NATIONAL" && lineInfo.IncludeInCRM360Flag).Select(lineInfo => lineInfo.OrderLineNumber).ToList();

            // Keeps the order of orderMaster.Details. A detail is returned once if its line number
            // is in the list, however many times that number appears there.
            return orderMaster.Details.Cast<IOrderDetail>().Where(orderDetail => primaryOrderLineNumbers.Contains(orderDetail.OrderLineNumber)).ToList();
        }

        internal static IList<IOrderDetail> FindChapterOrderLines(IOrderMaster orderMaster)
        {
            // Goes through the order-number query, so only lines with status 'P' can be matched as
            // chapter lines.
            return FindChapterOrderLines(orderMaster.Details, GetExtendedOrderLinesInformation(orderMaster.OrderNumber));
        }

        internal static IList<IOrderDetail> FindChapterOrderLines(IOrderDetails orderDetails, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            // Selects on record type "CHAPTER" alone; unlike the national filter,
            // IncludeInCRM360Flag is not checked.
            var primaryOrderLineNumbers = extendedOrderLinesInfo.Where(lineInfo => lineInfo.MbrGroupDetailRecordTypeCode == "CHAPTER").Select(lineInfo => lineInfo.OrderLineNumber).ToList();

            return orderDetails.Cast<IOrderDetail>().Where(orderDetail => primaryOrderLineNumbers.Contains(orderDetail.OrderLineNumber)).ToList();
        }

        /// <summary>
        /// Finds the special interest group order lines.
        /// </summary>
        /// <param name="orderDetails">The order details.</param>
        /// <param name="extendedOrderLinesInfo">The extended order lines info.</param>
        /// <returns></returns>
        internal static IList<IOrderDetail> FindSpecialInterestGroupOrderLines(IOrderDetails orderDetails, List<ExtendedOrderLineInfo> extendedOrderLinesInfo)
        {
            // Selects on record type "SIG" alone, with no flag check, and returns details in the
            // order of orderDetails.
            var primaryOrderLineNumbers = extendedOrderLinesInfo.Where(lineInfo => lineInfo.MbrGroupDetailRecordTypeCode == "SIG").Select(lineInfo => lineInfo.OrderLineNumber).ToList();

            return orderDetails.Cast<IOrderDetail>().Where(orderDetail => primaryOrderLineNumbers.Contains(orderDetail.OrderLineNumber)).ToList();
        }

        /// <summary>
        /// Gets the eligible pricing list for product.
        /// </summary>
        /// <param name="product">The product.</param>
        /// <returns></returns>
        internal static List<IProductPricing> GetEligiblePricingListForProduct(IProduct product, WebCurrencyConversionHelper currencyHelper)
        {
            // A null rate structure makes the lookup below take the cache's unfiltered pricing
            // list for the product.
            return GetEligiblePricingListForProduct(product, currencyHelper, null);
        }

        /// <summary>
        /// Gets the eligible pricing list for product.
        /// </summary>
        /// <param name="product">The product.</param>
        /// <returns></returns>
        internal static List<IProductPricing> GetEligiblePricingListForProduct(IProduct product, WebCurrencyConversionHelper currencyConverter, string rateStructure)
        {
            List<IProductPricing> retVal = new List<IProductPricing>();
            IProductPricingList pricingList = null;
            // With a rate structure, the cache is asked only for prices under that structure.
            if (rateStructure != null)
            {
                pricingList = CALNENIX.API.CachedApplicationData.ApplicationDataCache.ProductPricingList(product.ProductId, rateStructure);
            }
            else
            {
                pricingList = CALNENIX.API.CachedApplicationData.ApplicationDataCache.ProductPricingList(product.ProductId);
            }
            // Prices are judged on OrderPriceDate when it is set, and on today's server date
            // otherwise. A product without an available date counts as available on the price date.
            DateTime priceDate = OrderPriceDate == DateTime.MinValue ? App.ServerDateTime.Date : OrderPriceDate;
            DateTime productAvailableDate = product.AvailableDate == DateTime.MinValue ? priceDate : product.AvailableDate;

            foreach (IProductPricing productPricing in pricingList)
            {
                // A price is skipped while the price date is before the product's available date
                // or the price's begin date. For example, with a price date of 10 March and a
                // PriceBeginDate of 15 March, the price is skipped.
                if (priceDate < productAvailableDate || priceDate < productPricing.PriceBeginDate)
                    continue;

                // A MinValue end date means the price has no end. An end date equal to the price
                // date still passes, because the comparison is strictly less than.
                if (productPricing.PriceEndDate != DateTime.MinValue && productPricing.PriceEndDate < priceDate)
                    continue;

                // Matches on both rate code and rate structure, so a code that exists under
                // another structure does not count.
                var productRateCode = FindRateCodeFromProductRateCodes(product, productPricing.RateCodeString, productPricing.RateStructureString);
                // Prices whose rate code is not flagged for e-commerce are never added.
                if (!productRateCode.EcommerceFlag) continue; ;

                // Prices in the display currency are always added. A price in another currency is
                // added only if nothing with the same rate code and structure is in the list yet.
                // A foreign price met first is removed when the matching local one is added.
                if (String.Compare(productPricing.CurrencyCodeString, currencyConverter.CurrencyCode, StringComparison.OrdinalIgnoreCase) == 0)
                {
                    // Example with display currency EUR: if USD rate code A is met first, it is
                    // added by the check below. When EUR code A arrives later, USD A is removed
                    // and EUR A is added. Two prices in the display currency with the same code
                    // and structure are both kept, because only foreign-currency entries are
                    // removed.
                    retVal.RemoveAll(x => x.RateCodeString == productPricing.RateCodeString && x.RateStructureString == productPricing.RateStructureString
                        && String.Compare(x.CurrencyCodeString, currencyConverter.CurrencyCode, StringComparison.OrdinalIgnoreCase) != 0);
                    retVal.Add(productPricing);
                }

                // If EUR A was already added, a later USD A finds it through Any and is dropped.
                // The two ifs are exclusive, so a price is added at most once per pass.
                if (String.Compare(productPricing.CurrencyCodeString, currencyConverter.CurrencyCode, StringComparison.OrdinalIgnoreCase) != 0
                    && !retVal.Any(x => x.RateCodeString == productPricing.RateCodeString && x.RateStructureString == productPricing.RateStructureString))
                    retVal.Add(productPricing);
            }

            // The list keeps the order in which prices were added; removed foreign prices leave no
            // gap.
            return retVal;
        }

        /// <summary>
        /// Finds the rate code from product by rate code string.
        /// </summary>
        /// <param name="product">The product.</param>
        /// <param name="rateCodeString">The rate code string.</param>
        /// <returns></returns>
        internal static IProductRateCode FindRateCodeFromProductRateCodes(IProduct product, string rateCodeString, string rateStructureString = "")
        {
            // Returns the first rate code in product.RateCodes order that matches. Both
            // comparisons ignore case.
            foreach (IProductRateCode rc in product.RateCodes)
            {
                // A null or empty structure matches any structure, so the first rate code with the
                // matching code wins.
                if (String.IsNullOrEmpty(rateStructureString) || String.Compare(rc.RateStructureString, rateStructureString, StringComparison.OrdinalIgnoreCase) == 0)
                {
                    if (String.Compare(rc.RateCodeString, rateCodeString, StringComparison.OrdinalIgnoreCase) == 0)
                        return rc;
                }
            }

            // Not found
            return null;
        }


    }
}

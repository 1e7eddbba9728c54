/*
 * Builds display summaries of orders for a web shopping cart and for donations, rebuilds orders
 * from stored web shopping cart items, fills and authorizes payment receipts, and applies or
 * removes market and coupon codes on orders. An order is created by createOrderFromShoppingCart,
 * which loads cart rows through getShoppingCartItems and feeds them in three ordered passes to
 * addProductsToOrder; saveOrderIfPaymentNotRequired later saves it, copies cart data onto the
 * saved lines and deletes the cart rows. Summaries come from fillOutputEntity, which calls
 * ConvertOrderDetail for each selected line, and that method adds into running totals held on the
 * shared output object. Receipt methods write payment fields onto a receipt before
 * authorizeReceipt runs authorization, at most twice. Coupon handling shares one per-thread flag
 * that recordExists writes and that setMarketCouponCode and removeCouponCodes read right after
 * each lookup.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text;
using System.Data.Objects.DataClasses;
using System.Diagnostics;

using Milerel.Core;
using Milerel.DataServices.Core;
using Milerel.DataServices.Excon;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Classes;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Validation;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.API.WebInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.DataCache;
using CALNENIX.API.MeetingInfo;
using CALNENIX.API.DigitalContentDeliveryInfo;
using CALNENIX.API.FundRaisingInfo;
using CALNENIX.API.AwardInfo;
using CALNENIX.Enumerations.OrderInfo;


using Milerel.Logging;
using Milerel.Persistence;

using Milerel.ApplicationManager;
using Milerel.ApplicationManager.ApplicationFramework;

using Milerel.DataServices.Business.OBNORA.Helpers;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    /// <summary>
    /// Every member is static and the type keeps no instance state; the only shared state is the
    /// logger and the per-thread coupon-scope flag near the end, so calls from separate threads
    /// share nothing else held here.
    /// </summary>
    class ShoppingCartHelper
    {
        /// <summary>
        /// One logger for the whole class. Most debug calls are wrapped in IsDebugEnabled so that
        /// the formatting work in their arguments, such as ToString calls, is skipped when debug
        /// logging is off.
        /// </summary>
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Stores the object under the given key and calls Save straight after, so each call both
        /// sets and persists the value. getCollectionFromSessionStateDB reads it back with the same
        /// key, and saveOrderIfPaymentNotRequired uses the same Set then Save pair to blank the key
        /// with an empty string once an order is saved.
        /// </summary>
        internal static void saveCollectionToSessionStateDB(IBocStateProvider StateMgr, object boc, string sessionStateKey)
        {
            _logger.Debug("Inside saveCollectionToSessionStateDB");
            StateMgr.Set(sessionStateKey, boc);
            StateMgr.Save(); 
        }

        /// <summary>
        /// Returns the stored object as plain object and leaves the cast to the caller; what comes
        /// back for a key that was never set, or that was blanked to an empty string by
        /// saveOrderIfPaymentNotRequired, is whatever the state provider returns.
        /// </summary>
        internal static object getCollectionFromSessionStateDB(IBocStateProvider StateMgr, string sessionStateKey)
        {
            _logger.Debug("Inside getCollectionFromSessionStateDB");
            object retVal = StateMgr.Get(sessionStateKey);
            return retVal;
        }

        /// <summary>
        /// Fills a donation summary for one order. Header fields come from the order and its
        /// bill-to customer, and the tax id from the customer linked to the order's organization
        /// unit in the application cache. Each line picked by includeLine that passes the subsystem
        /// test overwrites the single set of line fields on output, so with several such lines the
        /// values left are those of the last one in Details order. Validation issues gather from
        /// every picked line plus the master. With a null master an empty output is returned.
        /// </summary>
        internal static DonationOrderSummaryOutput fillDonationOutputEntity(IOrderMaster master, string lineNumber)
        {
            _logger.Debug("Inside DonationOrderSummaryOutput");
            DonationOrderSummaryOutput output = new DonationOrderSummaryOutput();

            
            ICustomer attCustomer;
            bool newOrderFlag = false;
            decimal totalAmount = new decimal();

            if (master != null)
            {
                if (_logger.IsDebugEnabled) _logger.Debug("setting summary properties for order {0}", master.OrderNumber);

                output.OrderNumber = master.OrderNumber;

                if (master.BillToCustomer != null)
                {
                    output.CustomerFirstName = master.BillToCustomer.FirstName;
                    output.CustomerLabelName = master.BillToCustomer.LabelName;
                }
                if (master.BillAddressDetailInfo != null)
                {
                    output.CustomerBillingAddress = master.BillAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
                }

                output.CurrencyCode = master.CurrencyCodeString;
                attCustomer = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnitLinkCustomer(master.OrganizationId, master.OrganizationUnitId);
                if (attCustomer != null)
                    output.TaxID = attCustomer.FederalTaxId;

            
                // An empty value or "0" leaves lines null, which makes includeLine accept every
                // line. Otherwise "3,5" gives ["3","5"], and ",3,,5," gives the same because empty
                // entries are dropped.
                string[] lines = null;
                if (!String.IsNullOrEmpty(lineNumber) && (lineNumber != "0"))
                {
                    lines = lineNumber.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
                }

                foreach (IOrderDetail detail in master.Details)
                {
                    // completedOrder is passed as true, so a given line list is always honored
                    // here; with lines null every detail passes.
                    if (includeLine(detail.OrderLineNumber, true, lines))
                    {
                        if (_logger.IsDebugEnabled) _logger.Debug("setting detail properties for line {0}", detail.OrderLineNumber.ToString());

                        // The tests short-circuit left to right, so detail.Product is only read
                        // for lines whose subsystem is "FND" and whose IsRecordTypeDonation is not
                        // true.
                        if ((detail.Subsystem != "FND") ||                                          // if the subsystem is not donation or
                            (detail.IsRecordTypeDonation == true) ||                                // the product record type is donation or
                            (detail.Product.IsDonationFlag == true))                                // the product is donation
                        {
                            // A fresh collection for each qualifying line, so receipts loaded for
                            // an earlier line are dropped and only the last qualifying line's
                            // receipts remain on output.
                            output.PaymentDetails = new EntityCollection<OrderPaymentDetail>();

                            output.OrderLineNumber = detail.OrderLineNumber;
                            output.ProductId = detail.ProductId;
                            output.ProductTypeCode = detail.ProductTypeCodeString;
                            output.Description = detail.ProductDescription;
                            output.FundCode = detail.Fund;

                            if (detail.FundInfo != null)
                                output.FundDescription = detail.FundInfo.Description;

                            output.CampaignCode = detail.Campaign;

                            if (detail.CampaignInfo != null)
                                output.CampaignDescription = detail.CampaignInfo.Description;

                            // Every tribute, recurring, pledge and matching-gift field, and the
                            // gift amount, is set only when the line has an
                            // OrderFundRaisingDetail; without it those output fields keep their
                            // defaults even though the line passed the test above.
                            if (detail.OrderFundRaisingDetail != null)
                            {
                                //All other properties are in the OrderFundRaisingDetail
                                output.TributeTypeCode = detail.OrderFundRaisingDetail.TributeTypeCodeString;
                                output.TributeTypeDescription = detail.OrderFundRaisingDetail.TributeTypeCode.Description;
                                output.InTributeToDesc = detail.OrderFundRaisingDetail.InTributeToDescription;
                                output.RecurringGiftFlag = detail.OrderFundRaisingDetail.RecurringGiftFlag;
                                output.AnonymousFlag = detail.OrderFundRaisingDetail.AnonymousFlag;
                                output.ListDonorAs = detail.OrderFundRaisingDetail.ListDonorAs;
                                output.GiftFrequencyCode = detail.OrderFundRaisingDetail.GiftFrequencyCode.Description;
                                output.PledgePeriods = detail.OrderFundRaisingDetail.PledgePeriods;
                                output.MatchingGiftEmployer = detail.OrderFundRaisingDetail.MatchingGiftCompanyName;
                                output.MatchingGiftEmployee = detail.OrderFundRaisingDetail.MatchingGiftEmployeeName;

                                // Only the first thank-you text is used; an empty list leaves
                                // FundThankYouMessage unset.
                                if (detail.Product.WebThankYouTextList.Count > 0)
                                {
                                    output.FundThankYouMessage = detail.Product.WebThankYouTextList[0].Text;
                                }

                                output.GiftAmount = detail.ActualTotalAmount;

                                // Both calls need output.OrderNumber and OrderLineNumber already
                                // set above; the receipt query is restricted to this single line
                                // number.
                                setDonorIncentive(master, detail, output);

                                SetDonorPaymentDetail(output.OrderNumber, output.OrderLineNumber.ToString(), output.PaymentDetails);
                            }
                        }

                        if (_logger.IsDebugEnabled) _logger.Debug("adding order detail validation issues -  count: {0}", detail.ValidationIssuesForMe.Count);
                        // Runs for each included line, even one that failed the subsystem test, so
                        // its issues still reach the summary.
                        ValidationHelpers.TransformValidationIssuesToEntitySet(detail.ValidationIssuesForMe, output.DonationOrderSummaryVI, CollectionTypeEnum.Order.ToString());
                    }
                }

                // for the master validations we want to show them even if user has selected a particular line for summary
                if (_logger.IsDebugEnabled) _logger.Debug("adding all order validation issues - count: {0}", master.ValidationIssues.Count);
                ValidationHelpers.TransformValidationIssuesToEntitySet(master.ValidationIssues, output.DonationOrderSummaryVI, CollectionTypeEnum.Order.ToString());
            }
            return output;
        }

        /// <summary>
        /// Lists the premium products that came with a donation line and totals their fair market
        /// value. A premium counts when another line in the order is related to this line, has line
        /// type "IC", and its product id matches one of the appeal's premiums. For example two such
        /// lines whose premiums are named "Mug" with value 5 and "Tote" with value 12 give "Mug,
        /// Tote" and 17. Nothing is written to output when no premium matched, and nothing is
        /// looked at when the line has no appeal or its appeal info is not loaded.
        /// </summary>
        internal static void setDonorIncentive(IOrderMaster master, IOrderDetail detail, DonationOrderSummaryOutput output)
        {
            string premiumProductNames = "";
            string premiumProductName;

            decimal premiumProductFMV = new decimal();
            
            if ((detail.Appeal != null) && (detail.AppealInfo != null))
            {
                foreach (IOrderDetail subdetail in master.Details)
                {
                    // A line whose related line number equals its own number is a main line and is
                    // skipped; only lines pointing at another line can be premiums.
                    if (subdetail.RelatedLineNumber != subdetail.OrderLineNumber)
                    {
                        if ((subdetail.RelatedLineNumber == detail.OrderLineNumber) &&
                            (subdetail.LineTypeCodeString == "IC"))
                        {
                            var premiumProducts =
                                from fundPremiums in detail.AppealInfo.Premiums.Cast<IFundRaisingAppealPremium>()
                                where (fundPremiums.ProductId == subdetail.ProductId)
                                select fundPremiums;

                            // When several appeal premiums share the product id only the first
                            // counts; when none matches, the line adds nothing.
                            var currentFundPremium = premiumProducts.FirstOrDefault();

                            if (currentFundPremium != null)
                            {
                                if (premiumProductNames == "")
                                    premiumProductNames = currentFundPremium.ProductShortName;
                                else
                                    premiumProductNames = premiumProductNames + ", " + currentFundPremium.ProductShortName;

                                premiumProductFMV = premiumProductFMV + currentFundPremium.FairMarketValue;
                            }
                        }
                    }
                }
            }

            // premiumProductNames stays empty unless a premium matched, so this guard keeps
            // earlier output values in place for donations without premiums.
            if (premiumProductNames != "")
            {
                output.DonorPremiumProducts = premiumProductNames;
                output.TotalMarketFairValue = premiumProductFMV;
            }
        }

        /// <summary>
        /// Loads receipts paid against an order, newest first, into paymentDetails. The query joins
        /// each receipt to its transactions and to its receipt type for the web description, keeps
        /// transaction type codes '1' and '9' for the order and, when lineNumbers is given, only
        /// those order lines. Because rows come per matching transaction, a receipt paying several
        /// selected lines can appear more than once. The collection is only added to, never
        /// cleared, so earlier entries stay in it.
        /// </summary>
        internal static void SetDonorPaymentDetail(string orderNumber, string lineNumbers, EntityCollection<OrderPaymentDetail> paymentDetails)
        {
            OrderPaymentDetail paymentDetail;

            StringBuilder sb = new StringBuilder();

            // ABS makes every payment amount non-negative whatever the stored sign; ISNULL turns
            // absent card and bank numbers into empty strings, and the CASE reduces the PayPal
            // transaction id to 'Y' or 'N'.
            sb.AppendLine("SELECT FAR_RECEIPT.RECEIPT_NO, FAR_RECEIPT.RECEIPT_DATE, ABS(FAR_TXN.PAYMENT_AMOUNT) AS PAYMENT_AMOUNT, FAR_RECEIPT.CURRENCY_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, ");
            sb.AppendLine("ISNULL(FAR_RECEIPT.PARTIAL_CC_ACCT_NO, '') AS CC_ACCT_NO, ISNULL(FAR_RECEIPT.BANK_ACCOUNT_NUMBER, '') AS BANK_ACCT_NO ");
            sb.AppendLine(" , CASE WHEN FAR_RECEIPT.PAYPAL_TRANSACTION_ID IS NULL THEN 'N' ELSE 'Y' END AS PAYPAL_FLAG ");
            sb.AppendLine("FROM FAR_RECEIPT (NOLOCK) ");
            sb.AppendLine("INNER JOIN FAR_TXN (NOLOCK) ON FAR_RECEIPT.RECEIPT_NO = FAR_TXN.RECEIPT_NO ");
            sb.AppendLine("INNER JOIN FAR_RECEIPT_TYPE (NOLOCK) ON FAR_RECEIPT.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID ");
            sb.AppendLine("AND FAR_RECEIPT.ORG_UNIT_ID = FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_RECEIPT.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
            sb.AppendLine("WHERE FAR_TXN.TXN_TYPE_CODE IN ('1', '9') AND FAR_TXN.ORDER_NO = ");
            // The order number reaches the SQL text through QuoteString rather than being appended
            // as it is.
            sb.AppendLine(CALNENIX.Common.Functions.QuoteString(orderNumber));

            if (!string.IsNullOrEmpty(lineNumbers))
            {
                sb.AppendLine(" AND FAR_TXN.ORDER_LINE_NO IN (");
                // Only entries that parse as integers reach the SQL. If none parse, the list
                // becomes NULL and "IN (NULL)" matches no row, so the method then adds no
                // receipts.
                sb.AppendLine(getSafeLineNumbers(lineNumbers));
                sb.AppendLine(" ) ");
            }

            sb.AppendLine("ORDER BY FAR_RECEIPT.ADDDATE DESC");

            SimpleRequest req = new SimpleRequest(
            "RECORD_EXISTS", sb.ToString());
            // The request runs through the application's data access and comes back as a DataSet;
            // only the first table is read below.
            IResultSet result = CALNENIX.Global.App.GetData(req);
            DataSet ds = result.Unpack();

            if ((ds != null) && (ds.Tables.Count > 0) && (ds.Tables[0].Rows.Count > 0))
            {
                foreach (DataRow dr in ds.Tables[0].Rows)
                {
                    paymentDetail = new OrderPaymentDetail();

                    // Because of the ISNULL in the select, the account-number columns always hold
                    // strings, so those casts get a value and getPartialNumber turns empty ones
                    // into empty strings.
                    paymentDetail.ReceiptDate = (DateTime)dr["RECEIPT_DATE"];
                    paymentDetail.ReceiptType = (String)dr["WEB_DESCR"];
                    paymentDetail.ReceiptAmount = (decimal)dr["PAYMENT_AMOUNT"];
                    paymentDetail.ReceiptCurrency = (String)dr["CURRENCY_CODE"];
                    paymentDetail.PartialCrediCardNumber = getPartialNumber((String)dr["CC_ACCT_NO"]);
                    paymentDetail.PartialBankAccountNumber = getPartialNumber((String)dr["BANK_ACCT_NO"]);
                    // PAYPAL_FLAG is always 'Y' or 'N' from the CASE in the query, so the
                    // comparison is true only for receipts that carry a PayPal transaction id.
                    paymentDetail.PayPalFlag = (((String)dr["PAYPAL_FLAG"]) == "Y");

                    paymentDetails.Add(paymentDetail);
                }
            }
        }

        /// <summary>
        /// Rebuilds a comma list keeping only entries that Int32.TryParse accepts, each reformatted
        /// by ToString. Surrounding spaces are allowed by the default parse, so "2, 5,x" becomes
        /// "2,5", while "x" alone becomes "NULL", the literal used when no entry survives.
        /// </summary>
        private static string getSafeLineNumbers(string lineNumbers)
        {
            List<string> safeLines = new List<string>();
            int line;
            foreach (string item in lineNumbers.Split(','))
            {
                if (Int32.TryParse(item, out line))
                {
                    safeLines.Add(line.ToString());
                }
            }
            return safeLines.Count > 0 ? string.Join(",", safeLines) : "NULL";
        }

        /// <summary>
        /// Builds the cart summary for an order. It first works out whether the order is already
        /// saved with no unsaved lines, copies header, bill-to and ship-to data, and resets the
        /// running totals. Each selected line other than "IC" goes through ConvertOrderDetail,
        /// which adds into those totals and returns the line entry. Package lines then get a
        /// rolled-up price, the free-shipping sum is negated, and validation issues and employer
        /// data are attached. isRenewal makes every line count and switches ConvertOrderDetail to
        /// its renewal amount rules.
        /// </summary>
        internal static ShoppingCartOrderSummaryOutput fillOutputEntity(IOrderMaster master, string lineNumbers, bool isRenewal = false)
        {
            // percentageConst turns a percent into a fraction in the package discount below;
            // removeFreeShippingConst flips the sign of the free-shipping sum at the end.
            int percentageConst = 100;
            int removeFreeShippingConst = -1;

          
            _logger.Debug("Inside ShoppingCartOrderSummaryOutput");
            ShoppingCartOrderSummaryOutput output = new ShoppingCartOrderSummaryOutput();
            bool newOrderFlag = false;
            decimal totalPrice = new decimal();



          
            if (master != null)
            {
                #region Get master order properties
                if (!master.IsNewObjectFlag)
                {
                    _logger.Debug("not a new order. checking whether there are any new lines");
                    int lastNewLineNumber = -1;
                    foreach (IOrderDetail detail in master.Details)
                    {
                        if (!detail.IsNewObjectFlag)
                        {
                            // Saved lines get SetDisplayAmountValues here, before
                            // ConvertOrderDetail reads their Display amounts; unsaved lines skip
                            // it.
                            detail.SetDisplayAmountValues();
                            continue;
                        }

                        // Only the first unsaved line in Details order is recorded; later unsaved
                        // lines do not change the result.
                        if (lastNewLineNumber == -1) lastNewLineNumber = detail.OrderLineNumber;
                    }
                    newOrderFlag = (lastNewLineNumber <= 0);
                }

                if (_logger.IsDebugEnabled) _logger.Debug("setting summary properties for order {0}", master.OrderNumber);

                output.OrderNumber = master.OrderNumber;
                output.QualifiedForFreeShipping = master.QualifiedForFreeShipping;
                decimal freeShippingOrderAmount = 0;
                var appOrg = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnit(master.OrganizationId, master.OrganizationUnitId);
                // Only when the organization unit uses free shipping: sums ActualExtendedAmount
                // over "INV" lines whose IsFreeShipViaCode() is true, so two such lines of 20 and
                // 30 give 50. Otherwise the amount stays 0.
                if (appOrg != null && appOrg.UseFreeShippingFlag)
                {
                  var freeShippingOrderAmounts = from detail in master.Details.Cast<IOrderDetail>()
                                                              where detail.Subsystem == "INV" && detail.IsFreeShipViaCode()
                                                              select detail.ActualExtendedAmount;
                  freeShippingOrderAmount = freeShippingOrderAmounts.Sum();
                }
                output.QualifiedForFreeShippingOrderAmount = freeShippingOrderAmount;
                output.BillMasterCustomerID = master.BillMasterCustomerId;
                output.BillSubCustomerID = (Int16)master.BillSubCustomerId;

                if (master.BillToCustomer != null)
                {
                    output.BillCustomerName = master.BillToCustomer.LastFirstName;
                }
                output.BillAddressID = master.BillAddressId;
                output.BillAddressTypeCode = master.BillAddressTypeCodeString;
                if (master.BillAddressDetailInfo != null)
                {
                    output.BillAddressStatusCode = master.BillAddressDetailInfo.AddressStatusCodeString;
                    output.BillAddress = master.BillAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
                }

                output.ShipMasterCustomerID = master.ShipMasterCustomerId;
                output.ShipSubCustomerID = (Int16)master.ShipSubCustomerId;
                if (master.ShipToCustomer != null)
                {
                    output.ShipCustomerName = master.ShipToCustomer.LastFirstName;
                }
                output.ShipAddressID = master.ShipAddressId;
                output.ShipAddressTypeCode = master.ShipAddressTypeCodeString;
                if (master.ShipAddressDetailInfo != null)
                {
                    output.ShipAddressStatusCode = master.ShipAddressDetailInfo.AddressStatusCodeString;
                    output.ShipAddress = master.ShipAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
                }

                output.CanBillPrimaryEmployer = master.CanBillPrimaryEmployer;
                output.BilledToPrimaryEmployer = master.IsBilledToPrimaryEmployer;

                output.CurrencyCode = master.CurrencyCodeString;
                // True only when the order's rate structure string equals
                // ProductHelpers.MemberRateStructure exactly.
                output.HasMemberPrice = master.RateStructureString == ProductHelpers.MemberRateStructure;

                // These totals must start at zero because ConvertOrderDetail adds each line's
                // share to them instead of assigning.
                output.TaxAmount = 0;
                output.ShippingAmount = 0;
                output.TotalAmount = 0;
                output.HasShippableItems = false;
                output.BalanceAmount = 0;
                output.BillMeLaterAmount = 0;
                output.CurrentDueAmount = 0;
                output.MemberSavingsAmount = 0;
                output.TotalAdjustment = 0;
                EntityCollection<ShoppingCartOrderDetail> shoppingCartDetails = new EntityCollection<ShoppingCartOrderDetail>();
                output.CouponSavings = new EntityCollection<CouponDetail>();


                // Same rule as the donation summary: empty or "0" means every line; otherwise a
                // comma list with empty entries dropped.
                string[] lines = null;
                if (!String.IsNullOrEmpty(lineNumbers) && (lineNumbers != "0"))
                {
                    lines = lineNumbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
                }

                // Reset here because ConvertOrderDetail adds each line's DisplayFreeShipAmount to
                // it.
                output.FreeShippingAmount = 0;

                foreach (IOrderDetail detail in master.Details)
                {
                    #region Get detail properties
                    // include is false only when the order is complete and a line list was given
                    // that omits this line; any such line marks the output as a new order or
                    // payment, which getRecentReceiptNumber reads to fetch only the newest
                    // receipt.
                    bool include = includeLine(detail.OrderLineNumber, newOrderFlag, lines);
                    if (!include) output.IsNewOrderOrPayment = true;

                    // A line is converted when this is a renewal, when the line is unsaved, or
                    // when the order is complete and the line was selected. For an order with new
                    // lines newOrderFlag is false, so only the new lines show unless isRenewal is
                    // set.
                    if (isRenewal || detail.IsNewObjectFlag || (newOrderFlag && include))
                    {
                        // "IC" lines are not listed on their own; ConvertOrderDetail attaches them
                        // to their parent line as components or DCD files.
                        if (detail.LineTypeCodeString != "IC")
                        {                            
                            if (_logger.IsDebugEnabled) _logger.Debug("setting detail properties for line {0}", detail.OrderLineNumber.ToString());

                            // affiliateManagement is true when the container's SegmentQualifier1
                            // is non-empty; this relies on master.Container being an
                            // IOrderMasters.
                            ShoppingCartOrderDetail shopDetail = ConvertOrderDetail(output, detail, master.IsBilledToPrimaryEmployer, newOrderFlag, string.IsNullOrEmpty(((IOrderMasters)master.Container).SegmentQualifier1) ? false : true, isRenewal);

                            // calculate the base price
                            if (detail.OrderLineNumber == detail.RelatedLineNumber)
                            {
                                // Only main lines, whose related line number is their own, count
                                // toward the base price, using the actual unit price times
                                // quantity: 40 times 3 adds 120. Sub lines add nothing here.
                                totalPrice = totalPrice + detail.ActualUnitPrice * detail.OrderQuantity;
                            }


                            if (_logger.IsDebugEnabled) 
                                _logger.Debug("adding order detail validation issues -  count: {0}", detail.ValidationIssuesForMe.Count);

                            ValidationHelpers.TransformValidationIssuesToEntitySet(detail.ValidationIssuesForMe, shopDetail.ShoppingCartOrderDetailVI, CollectionTypeEnum.Order.ToString());

                            shopDetail.QuestionnaireExist = detail.QuestionnaireExist;

                            shoppingCartDetails.Add(shopDetail);

                            //Need to update Total Adjustment here
                            output.TotalAdjustment = output.TotalAdjustment + detail.ActualAdjustment;
                        }
                    }
                    #endregion
                }

                //Now go back and calculate package amounts so shopping cart doesn't mark them as now available.
                if (!newOrderFlag)
                {
                    _logger.Debug("for package components rollup the amounts on to the parent line so that shopping cart doesn't mark package as free.");

                    // Runs only while the order still has unsaved lines. PackageUnitPrice starts
                    // at 0 in ConvertOrderDetail, and each converted sub line of a "PCK" parent
                    // adds its unit price times quantity, or its unit price once when quantity is
                    // 1 or less. Components 10 x 2 and 5 x 1 give 25; a parent quantity of 2 gives
                    // 12.50 per package, and a 10 percent package discount gives 12.50 x 90 / 100
                    // = 11.25, each step rounded to the display currency. Only lines converted
                    // above are seen, so "IC" lines are not rolled up.
                    foreach (ShoppingCartOrderDetail packageParent in shoppingCartDetails.Cast<ShoppingCartOrderDetail>().Where(package => package.Subsystem == "PCK").ToList())
                    {
                        foreach (ShoppingCartOrderDetail component in shoppingCartDetails.Cast<ShoppingCartOrderDetail>().Where(component => (component.RelatedLineNumber == packageParent.OrderLineNumber) && (component.OrderLineNumber != packageParent.OrderLineNumber)).ToList())
                        {
                            if ((Int16)component.Quantity > 1) //First See if we have more than 1.  If so adjust the price of the parent to reflect the total of all components.
                            {
                                packageParent.PackageUnitPrice = packageParent.PackageUnitPrice + component.UnitPrice * (Decimal)component.Quantity;
                            }
                            else
                            {
                                //adjust price of the parent to reflect the total of all components.
                                packageParent.PackageUnitPrice = packageParent.PackageUnitPrice + (Decimal)component.UnitPrice;
                            }
                        }

                        //Do division on all package items if there are more than 1 on the package itself.
                        if ((Int16)packageParent.Quantity > 1)
                        {
                            packageParent.PackageUnitPrice = CALNENIX.Common.Currency.Round(((decimal)packageParent.PackageUnitPrice / (decimal)packageParent.Quantity), master.DisplayCurrency);
                        }

                        //Check to see if package has a discount and if so discount it here.
                        if (packageParent.PackageDiscountPct > 0)
                        {
                            packageParent.PackageUnitPrice = CALNENIX.Common.Currency.Round((decimal)(packageParent.PackageUnitPrice * ((percentageConst - (decimal)packageParent.PackageDiscountPct) / percentageConst)), master.DisplayCurrency);
                        }
                    }
                }

                // The collection built in the loop is attached only now, after the package roll-up
                // has finished changing its entries.
                output.Details = shoppingCartDetails;
                // The sum of the lines' free-ship amounts is negated, so lines of 5 and 7 give
                // -12.
                output.FreeShippingAmount = output.FreeShippingAmount * removeFreeShippingConst;

                if (_logger.IsDebugEnabled) 
                    _logger.Debug("adding all order validation issues - count: {0}", master.ValidationIssues.Count);

                ValidationHelpers.TransformValidationIssuesToEntitySet(master.ValidationIssues, output.ShoppingCartOrderSummaryVI, CollectionTypeEnum.Order.ToString());
                #endregion
            }

              // Set even when master is null, in which case it stays 0.
              output.TotalPrice = totalPrice;
            // Employer data is added only when the application runs with multiple concurrent
            // employers. The employer list holds each live relationship of the ship-to customer
            // whose type is "Employment" and reciprocal code is "Employer"; an absent related sub
            // customer id becomes 0.
            if (CALNENIX.Global.App.ApplicationRuntimeParameters.MultipleConcurrentEmployers)
            {
                if (master.EmployerCustomer != null)
                {
                    output.EmployerMasterCustomerID = master.EmployerMasterCustomerId;
                    output.EmployerSubCustomerID = (Int16)master.EmployerSubCustomerId;
                    output.EmployerCustomerName = master.EmployerCustomer.LabelName;
                }
                // ShipToCustomer is checked for null here, like the EmployerCustomer check just
                // above.
                if (master.ShipToCustomer != null && master.ShipToCustomer.LiveRelationships != null)
                {
                    output.EmployerList = new EntityCollection<EmployerDetail>();
                    foreach (ICustomerRelationship em in master.ShipToCustomer.LiveRelationships.Cast<ICustomerRelationship>().Where(em => em.RelationshipTypeString=="Employment" && em.ReciprocalCode.Code == "Employer").ToList())
                    {
                        EmployerDetail employer = new EmployerDetail();
                        employer.MasterCustomerId = em.RelatedMasterCustomerId;
                        employer.SubCustomerId = em.RelatedSubCustomerId.GetNullAsZero();
                        employer.EmployerName = em.RelatedName;
                        employer.BeginDate = em.BeginDate;
                        employer.EndDate = em.EndDate;
                        output.EmployerList.Add(employer);  
                    }

                    
                }
            }

            return output;
        }

        internal static bool includeLine(int lineNumber, bool completedOrder, string[] newLines)
        {
            if (completedOrder && newLines != null && newLines.Count() > 0)
            {
                int line;
                foreach (string item in newLines)
                {
                    if (Int32.TryParse(item, out line))
                    {
                        if (line == lineNumber)
                        {
                            return true;
                        }
                    }
                }
                return false;
            }
            return true;
        }

        /// <summary>
        /// Sums the payment schedule amounts that are due on or before the server's date and still
        /// have status "PENDING", matched with a case-sensitive Equals. In base-currency display
        /// mode DueAmount is summed, otherwise ActualDueAmount. With no matching schedules the
        /// result is 0.
        /// </summary>
        protected static decimal GetCurrentDueAmount(IOrderDetail detail)
        {
            decimal? dueAmount = new decimal?();
            if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency)
                dueAmount = detail.PaymentSchedules.Cast<IOrderPaymentSchedule>().Where(oSch => oSch.DueDate <= CALNENIX.Global.App.ServerDateTime.Date && oSch.PaymentStatusCodeString.Equals("PENDING"))
                              .Select(oSch => new { DueAmount = oSch.DueAmount }).Sum(t => t.DueAmount);
            else
                dueAmount = detail.PaymentSchedules.Cast<IOrderPaymentSchedule>().Where(oSch => oSch.DueDate <= CALNENIX.Global.App.ServerDateTime.Date && oSch.PaymentStatusCodeString.Equals("PENDING"))
                                 .Select(oSch => new { DueAmount = oSch.ActualDueAmount }).Sum(t => t.DueAmount);
            return dueAmount.GetValueOrDefault();
        }

        /// <summary>
        /// Returns how much a loaded line's total changed since it was read: current total minus
        /// the original property value, in base or actual currency per the display mode, so an
        /// original 100 now 130 gives 30. Only lines in ReadOnlyToModified state report a change;
        /// every other state gives 0.
        /// </summary>
        protected static decimal ChangeInAmount(IOrderDetail detail)
        {
            if (detail.ObjectState == CALNENIX.Enumerations.BusinessObjectState.ReadOnlyToModified)
            {
                if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency)
                    return detail.BaseTotalAmount - (decimal)detail.get_GetOriginalPropertyValue("BaseTotalAmount");
                else
                    return detail.ActualTotalAmount - (decimal)detail.get_GetOriginalPropertyValue("ActualTotalAmount");
            }
            else
                return decimal.Zero;
        }

        /// <summary>
        /// Converts one order line into a cart summary line and, as a side effect, adds its
        /// amounts, item count, savings and discounts into output, so calling it twice for the same
        /// line counts that line twice. Discounts are merged into output.CouponSavings by code.
        /// completedOrder picks the extra data loaded: false reads the stored cart item, true adds
        /// online-content and hotel-reservation data. It may query the database for cart items,
        /// product options and membership subscriptions.
        /// </summary>
        public static ShoppingCartOrderDetail ConvertOrderDetail(ShoppingCartOrderSummaryOutput output, IOrderDetail detail, bool? isBillToPrimaryEmployer, bool? completedOrder, bool? affiliateManagement, bool isRenewal = false)
        {
            if (_logger.IsDebugEnabled) _logger.Debug("setting detail properties for line {0}", detail.OrderLineNumber.ToString());

            decimal changeInAmount = 0;
            decimal currentDueAmt = 0;
            if (isRenewal)
            {
                // For renewals a saved line contributes its change since it was loaded and a new
                // line its whole display total; that amount is added to the balance below.
                // currentDueAmt is computed only when the line has payment schedules.
                changeInAmount = !detail.IsNewObjectFlag ? ChangeInAmount(detail) : detail.DisplayTotalAmount;
                if (detail.PaymentSchedules.Count > 0)
                {
                    currentDueAmt = GetCurrentDueAmount(detail);
                }
            }


            #region Get output properties
            output.NumberOfItems += 1;
            output.TaxAmount = output.TaxAmount + detail.DisplayTaxAmount;
            output.ShippingAmount = output.ShippingAmount + detail.DisplayShipAmount;
            output.FreeShippingAmount = output.FreeShippingAmount + detail.DisplayFreeShipAmount;
            output.TotalAmount = output.TotalAmount + detail.DisplayTotalAmount;
            // Balance adds the line's transactions, less those getLineBalance skips when schedules
            // are excluded, plus the renewal change; for a non-renewal the change is 0, and an
            // unsaved line reads no transactions, so it adds nothing.
            output.BalanceAmount = output.BalanceAmount + getLineBalance(detail, false) + changeInAmount;
            // With a nullable bool, !null is null and null == false is false, so this branch runs
            // only when isBillToPrimaryEmployer is true and the line is bill-me; such a line goes
            // to BillMeLaterAmount and adds nothing to CurrentDueAmount.
            if ((!isBillToPrimaryEmployer == false) && (detail.IsBillMe == true))
            {
                output.BillMeLaterAmount = output.BillMeLaterAmount + detail.DisplayTotalAmount;
            }
            else
            {
                // Current due for renewals is the pending schedules due by today when the line has
                // schedules, else getCurrentDueAmountForRenewal. For other orders it is the
                // pending schedules when present, the full display total for an unsaved line, or
                // the line's transaction balance including schedule transactions for a saved one.
                if (isRenewal)
                {
                    if (detail.PaymentSchedules.Count > 0)
                    {
                        output.CurrentDueAmount = output.CurrentDueAmount + currentDueAmt;
                    }
                    else
                    {
                        output.CurrentDueAmount = output.CurrentDueAmount + getCurrentDueAmountForRenewal(detail);
                    }
                }
                else
                {
                    if (detail.PaymentSchedules.Count > 0)
                    {

                        output.CurrentDueAmount = output.CurrentDueAmount + GetCurrentDueAmount(detail);

                    }
                    else if (detail.IsNewObjectFlag)
                    {
                        output.CurrentDueAmount = output.CurrentDueAmount + detail.DisplayTotalAmount;
                    }
                    else
                    {
                        output.CurrentDueAmount = output.CurrentDueAmount + getLineBalance(detail, true);
                    }
                }
            }

            #endregion

            #region discounts and coupons
            bool systemCode;
            string code;
            string description;

            // Fallback code and description, used when a unit discount exists but neither a market
            // code discount nor a product discount id explains it.
            code = "OTHER";
            description = "Other Discount";
            systemCode = false;

            _logger.Debug("adding coupons and discounts");

            // A discount is credited to the market code only when the line has a market code and a
            // product discount id and the loaded discount list belongs to that same market code;
            // otherwise it is credited to the product discount id, or to the fallback code, and
            // marked as a system code.
            if (detail.DisplayUnitDiscount > 0)
            {
                //get the product or market code as discount code and name
                if (!string.IsNullOrEmpty(detail.MarketCode) &&
                    !string.IsNullOrEmpty(detail.ProductDiscountId) &&
                    detail.ProductDiscountList != null &&
                    detail.ProductDiscountList.MarketCode == detail.MarketCode)
                {
                    //discount is for market code 
                    code = detail.MarketCode;
                    description = detail.MarketCode;
                    if (detail.MarketCodeInfo != null)
                    {
                        description = detail.MarketCodeInfo.Description;
                    }

                    systemCode = false;
                }
                else
                {
                    //discount is for product id
                    if (!string.IsNullOrEmpty(detail.ProductDiscountId))
                    {
                        code = detail.ProductDiscountId;
                        description = detail.ProductDiscountId;
                    }

                    if (detail.ProductDiscountList != null)
                    {
                        description = detail.ProductDiscountList.Description;
                    }

                    systemCode = true;
                }

                // Lines whose discount id is "SYS_PCK_DISC" are left out of CouponSavings. Others
                // add unit discount times quantity, so 2.50 on 4 units adds 10.
                if (detail.ProductDiscountId != "SYS_PCK_DISC")
                {
                    if (_logger.IsDebugEnabled) _logger.Debug("adding discount {0}", code);

                    //track discounts separately as adjustments
                    addDiscount(code, description, detail.DisplayUnitDiscount * detail.OrderQuantity, systemCode, output.CouponSavings);
                }
                else
                {
                    if (_logger.IsDebugEnabled) _logger.Debug("Package discount {0} is not adding to the collection.", code);
                }
            }
            else
            {
                //if market code is even without discount amount show it
                if (!string.IsNullOrEmpty(detail.MarketCode))
                {
                    // A market code is listed even when it yields no unit discount; the discount
                    // here is zero or below, so the amount added, unit discount times quantity, is
                    // at most zero.
                    code = detail.MarketCode;
                    description = detail.MarketCode;
                    if (detail.MarketCodeInfo != null)
                    {
                        description = detail.MarketCodeInfo.Description;
                    }

                    systemCode = false;

                    addDiscount(code, description, detail.DisplayUnitDiscount * detail.OrderQuantity, systemCode, output.CouponSavings);
                }
            }

            // Coupon savings use the line's coupon amount as it is, not multiplied by quantity,
            // and need both a positive amount and a coupon code.
            if (detail.DisplayCouponAmount > 0 && !string.IsNullOrEmpty(detail.CouponCode))
            {
                code = detail.CouponCode;
                description = code;

                if (detail.Coupon != null)
                {
                    description = detail.Coupon.Description;
                }

                //display the coupon amount for the line as savings
                if (_logger.IsDebugEnabled) _logger.Debug("adding coupon {0}", code);

                addDiscount(code, description, detail.DisplayCouponAmount, false, output.CouponSavings);
            }

            if (detail.DisplayAgencyUnitDiscount > 0)
            {
                _logger.Debug("adding coupon Agency Discount");

                // Agency discounts from all lines merge into the single "AGENCY" entry, each
                // adding unit discount times quantity.
                addDiscount("AGENCY", "Agency Discount", detail.DisplayAgencyUnitDiscount * detail.OrderQuantity, true, output.CouponSavings);
            }

            // When the order qualified for free shipping by market code or by coupon, each line
            // adds its negated actual free-ship amount under the order's code; since addDiscount
            // merges by code, the entry ends up with the total over all converted lines, so
            // free-ship amounts of 5 and 7 give -12.
            if (detail.OrderMaster.FreeShippingQualificationTypeString == "MARKET_CODE")
            {
                addDiscount(detail.OrderMaster.MarketCode, detail.OrderMaster.MarketCode, detail.ActualFreeShipAmount * (-1), false, output.CouponSavings);
            }

            if (detail.OrderMaster.FreeShippingQualificationTypeString == "COUPON")
            {
                addDiscount(detail.OrderMaster.CouponCode, detail.OrderMaster.CouponCode, detail.ActualFreeShipAmount * (-1), false, output.CouponSavings);
            }

            #endregion

            #region Get detail properties
            ShoppingCartOrderDetail shopDetail = new ShoppingCartOrderDetail();
            shopDetail.OrderNumber = detail.OrderNumber;
            shopDetail.OrderLineNumber = (Int16)detail.OrderLineNumber;
            shopDetail.RelatedLineNumber = (Int16)detail.RelatedLineNumber;
            shopDetail.ProductID = detail.ProductId;

            // Without a loaded product the line's own description is shown and the line is never
            // eligible for free shipping.
            if (detail.Product == null)
            {
                shopDetail.Description = detail.Description;
                shopDetail.EligibleForFreeShipping = false;
            }
            else
            {
                shopDetail.Description = detail.Product.ShortName;
                shopDetail.EligibleForFreeShipping = detail.Product.EligibleForFreeShipping;
            }

            shopDetail.Subsystem = detail.Subsystem;
            shopDetail.Quantity = (Int16)detail.OrderQuantity;
            shopDetail.UnitPrice = detail.DisplayUnitPrice;
            shopDetail.TotalAmount = detail.DisplayTotalAmount;
            shopDetail.RateCodeDescription = detail.RateCode.Description;
            shopDetail.Status = detail.LineStatusCodeString;
            // Starts at 0 so that fillOutputEntity can add component prices onto package lines.
            shopDetail.PackageUnitPrice = 0;

            shopDetail.BillMeLater = detail.IsBillMe;


            shopDetail.ShoppingCartTag = null;
            shopDetail.ProductTypeCode = detail.ProductTypeCodeString;
            shopDetail.AppealCode = detail.Appeal;
            shopDetail.PayFrequencyCode = detail.PayFrequencyCodeString;

            IProduct product = detail.Product;

            #region Back order
            // A back-ordered "INV" line is tagged "Pre-ordered" only when its product has a
            // preorder date that is set and after today; no product, no inventory data, an unset
            // date (DateTime.MinValue) or a date of today or earlier give "Backordered".
            if (detail.Subsystem == "INV" && detail.LineStatusCodeString == "B")
            {
                if (product == null
                    || product.InventoryProduct == null
                    || product.InventoryProduct.PreorderAvailableDate == DateTime.MinValue
                    || product.InventoryProduct.PreorderAvailableDate <= CALNENIX.Global.ServerDateTime.Date)
                {
                    shopDetail.ShoppingCartTag = "Backordered";
                }
                else
                {
                    shopDetail.ShoppingCartTag = "Pre-ordered";
                }
            }
            #endregion

            #region Waitlisted product
            // The tag checks test different subsystems, so at most one of them sets
            // ShoppingCartTag, and lines matching none keep null.
            if (detail.Subsystem == "MTG" && detail.LineStatusCodeString == "W")
            {
                shopDetail.ShoppingCartTag = "Waitlisted";
            }
            #endregion

            #region Preordered DCD
            if (detail.Subsystem == "ECD" && IsDCDPreorder(detail))
            {
                shopDetail.ShoppingCartTag = "Pre-ordered";
            }
            #endregion

            shopDetail.ProductURL = string.Empty;

            #region Web control
            if (product != null)
            {
                // Non-package products get 0, so the discount step in fillOutputEntity skips them.
                shopDetail.PackageDiscountPct = product.IsPackageProduct ? product.PackageDiscountPct : 0;

                IProductWebControl webControl = product.WebControl;
                if (webControl != null)
                {
                    // Web-enabled when e-commerce began on or before today and the end date is
                    // unset (DateTime.MinValue) or today or later; this check uses the machine's
                    // DateTime.Today, while the other date checks here use the application's
                    // server date.
                    shopDetail.IsProductWebEnabled = webControl.EcommerceBeginDate <= DateTime.Today && (webControl.EcommerceEndDate == DateTime.MinValue || webControl.EcommerceEndDate >= DateTime.Today);
                    shopDetail.ShippableItem = webControl.ShippableFlag;

                    shopDetail.ProductURL = webControl.ProductUrl;
                }
            }

            // Only ever set to true here; fillOutputEntity resets it to false before its loop, so
            // one shippable line marks the whole summary.
            if (shopDetail.ShippableItem == true)
            {
                output.HasShippableItems = true;
            }
            #endregion

            shopDetail.ShipAddressID = detail.ShipAddressId;
            shopDetail.ShipAddressTypeCode = detail.ShipAddressTypeCodeString;

            ICustomerAddressDetail detailShipAddr = detail.ShipAddressDetailInfo;
            if (detailShipAddr != null)
            {
                shopDetail.ShipAddressStatusCode = detailShipAddr.AddressStatusCodeString;
                shopDetail.ShipAddress = detailShipAddr.AddressLabelWithoutAddressTypeCode;

                shopDetail.ShipAddressShort = detailShipAddr.AddressLabelWithoutAddressTypeCodeAndStreet;
            }

            shopDetail.ShipMasterCustomerID = detail.ShipMasterCustomerId;
            shopDetail.ShipSubCustomerID = (Int16)detail.ShipSubCustomerId;
            ICustomer detailShippingUser = detail.ShipCustomer;
            if (detailShippingUser != null)
            {
                shopDetail.ShipCustomerName = detailShippingUser.LastFirstName;
            }
            // When affiliate management is on and the names differ, the address label is rendered
            // with the shipping customer's label name by swapping LabelName on the address object,
            // reading the label, then putting the old name back. The restore must stay after the
            // read so the address object is left as it was found.
            if (affiliateManagement == true && detailShippingUser != null && detailShipAddr != null && detailShippingUser.LabelName != detailShipAddr.LabelName)
            {
                var detailShippingUserLabelName = detailShipAddr.LabelName;
                detailShipAddr.LabelName = detailShippingUser.LabelName;
                shopDetail.ShipAddress = detailShipAddr.AddressLabelWithoutAddressTypeCode;
                detailShipAddr.LabelName = detailShippingUserLabelName;
            }

            #region Shopping Cart Item
            // Only while the order still has unsaved lines: delivery method, umbrella product,
            // segment values and member savings come from the stored cart item. Member savings add
            // list minus member price once per line when positive, not times quantity, so 50
            // against 40 adds 10.
            if (completedOrder == false)
            {
                _logger.Debug("retrieving DeliveryMethodCode & other properties from shopping cart");

                IWebShoppingCartItem newDetailCartItem = getCartItem(detail.WebShoppingCartItemId);
                if (newDetailCartItem != null)
                {
                    shopDetail.DeliveryMethodCode = newDetailCartItem.DeliveryMethodCode;
                    shopDetail.UmbrellaProductID = newDetailCartItem.UmbrellaOptionProductId;
                    shopDetail.SegmentName = newDetailCartItem.SegmentName;
                    shopDetail.SegmentQualifier1 = newDetailCartItem.SegmentQualifier1;

                    var memberSaving = newDetailCartItem.ListPrice - newDetailCartItem.MemberPrice;
                    if (memberSaving > decimal.Zero)
                    {
                        output.MemberSavingsAmount = output.MemberSavingsAmount + memberSaving;
                    }
                }
            }
            #endregion

            #region Umbrella product
            {
                _logger.Debug("filling subsystem specific info. First check umbrella product before looking for subystem here");

                // UmbrellaProductID is filled only from the cart item above. Option texts are set
                // only when exactly one option row links the umbrella product to this product;
                // each reads "code: subcode", or just the code's description when the subcode
                // description is empty, so a size code with subcode Large gives "Size: Large".
                if (shopDetail.UmbrellaProductID > 0)
                {
                    IProductOptions productOptions = (IProductOptions)CALNENIX.Global.GetCollection(
                        ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.ProductInfo, "ProductOptions");
                    productOptions.Filter.Add("ProductId", shopDetail.UmbrellaProductID.ToString());
                    productOptions.Filter.Add("OptionProductId", shopDetail.ProductID.ToString());
                    productOptions.Fill();

                    if (productOptions.Count == 1)
                    {
                        if (!string.IsNullOrEmpty(productOptions[0].ProductOption1Subcode.Description))
                        {
                            shopDetail.UmbrellaOption1 = productOptions[0].ProductOption1Code.Description + ": " + productOptions[0].ProductOption1Subcode.Description;
                        }
                        else
                        {
                            shopDetail.UmbrellaOption1 = productOptions[0].ProductOption1Code.Description;
                        }

                        if (!string.IsNullOrEmpty(productOptions[0].ProductOption2Subcode.Description))
                        {
                            shopDetail.UmbrellaOption2 = productOptions[0].ProductOption2Code.Description + ": " + productOptions[0].ProductOption2Subcode.Description;
                        }
                        else
                        {
                            shopDetail.UmbrellaOption2 = productOptions[0].ProductOption2Code.Description;
                        }
                    }
                }
            }
            #endregion

            // Cycle dates are shown unless the membership group's record type is "DONATION"; when
            // membership data is absent the dates are still shown. The online content URL is given
            // only on a completed order for "ONLINE_ACCESS" products. Subscription benefits become
            // components.
            if (detail.Subsystem == "MBR")
            {
                #region membership product
                _logger.Debug("adding membership information");

                if (product != null)
                {
                    if ((product.MembershipProduct == null) ||
                        (product.MembershipProduct.MembershipGroupDetail == null) ||
                        (product.MembershipProduct.MembershipGroupDetail.RecordTypeCodeString != "DONATION"))
                    {
                        shopDetail.BeginDate = detail.CycleBeginDate;
                        shopDetail.EndDate = detail.CycleEndDate;
                    }

                    if (completedOrder == true && product.ProductClassCodeString == "ONLINE_ACCESS" && product.MembershipProduct != null)
                    {
                        shopDetail.OnlineContentURL = product.MembershipProduct.OnlineContentURL;
                    }
                }
                #endregion

                addMembershipSubscriptions(detail.IsNewObjectFlag, detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber, shopDetail.Components);
            }
            else if (detail.Subsystem == "MTG" && product != null)
            {
                // Meeting lines whose product has no meeting data get none of these fields.
                IMeetingProduct mtProduct = product.MeetingProduct;
                if (mtProduct != null)
                {
                    #region general meeting
                    shopDetail.BeginDate = mtProduct.StartDate;
                    shopDetail.EndDate = mtProduct.EndDate;

                    try
                    {
                        // The cache call takes arrays, so the single product id and the list rate
                        // structure are each split on commas. A failure here is logged and
                        // swallowed, leaving time zone and location unset while the conversion
                        // goes on. Only the first returned view is used.
                        var webControls = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(detail.ProductId.ToString().Trim().Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries), ProductHelpers.ListRateStructure.Trim().Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries), ProductHelpers.BaseCurrency, ProductHelpers.BaseCurrency, ProductHelpers.ListRateStructure, ProductHelpers.MemberRateStructure);

                        if ( webControls != null && webControls.Count > 0)
                        {
                            ITmarWebProductView webControl = webControls[0];
                            shopDetail.TimeZoneId = webControl.TimeZoneId;
                            shopDetail.FacilityAddress = webControl.FacilityAddress;
                            shopDetail.MeetingLocation = webControl.MeetingLocation;
                        }
                    }
                    catch (Exception)
                    {
                        _logger.Error("Error in ShoppingCartHelper.ConvertOrderDetail. Cannot GetWebEnabledProductsWithPriceFromCache");
                    }

                    if (completedOrder == true)
                    {
                        // Hotel reservation is offered only on completed orders.
                        shopDetail.AllowHotelReservation = detail.CanCreateHotelReservationBridge;
                    }


                    if (detail.ParentDetail != null)
                    {
                        shopDetail.ParentProductID = detail.ParentDetail.ProductId;
                    }
                    #endregion
                }
            }
            else if (detail.Subsystem == "SUB" && product != null)
            {
                shopDetail.BeginDate = detail.CycleBeginDate;
                shopDetail.EndDate = detail.CycleEndDate;
            }
            //Add DCD Files to the cart
            else if (detail.Subsystem == "ECD" && product != null && product.DCDFiles.Count > 0)
            {
                _logger.Debug("adding digital content file information");

                //whether any of the DCD file can be displayed.
                foreach (var file in product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => (fileComponent.ValidFrom <= CALNENIX.Global.App.ServerDateTime.Date || (fileComponent.ValidFrom > CALNENIX.Global.App.ServerDateTime.Date && IsDCDPreorder(detail))) && (fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo >= CALNENIX.Global.App.ServerDateTime.Date)).ToList())
                {
                    // A file is listed when its valid-to date is unset or today or later, and its
                    // valid-from date is today or earlier, or later when the line counts as a DCD
                    // preorder; a file valid from tomorrow shows only for preorders.
                    addDCDFile(shopDetail.DCDFiles, file);
                }
            }
            //Add nomineename to the cart
            else if (detail.Subsystem == "MISC")
            {
                if (detail.AwardNominee != null)
                {
                    shopDetail.NomineeLastFirstName = detail.AwardNominee.NomineeLastFirstName;
                }
            }
            //Add fund raising detail to the ouput
            else if (detail.Subsystem == "FND")
            {
                if (detail.OrderFundRaisingDetail != null)
                {
                    shopDetail.TributeTypeCode = detail.OrderFundRaisingDetail.TributeTypeCodeString;
                    shopDetail.InTributeToDesc = detail.OrderFundRaisingDetail.InTributeToDescription;
                    shopDetail.RecurringGiftFlag = detail.OrderFundRaisingDetail.RecurringGiftFlag;
                    // For "FND" lines the pay frequency set earlier is replaced: gift frequency
                    // for recurring gifts, pledge payment frequency otherwise.
                    shopDetail.PayFrequencyCode = detail.OrderFundRaisingDetail.RecurringGiftFlag ? detail.OrderFundRaisingDetail.GiftFrequencyCode.Code : detail.OrderFundRaisingDetail.PledgePaymentFrequencyCode.Code;
                    shopDetail.PledgePeriods = detail.OrderFundRaisingDetail.PledgePeriods;
                    shopDetail.AnonymousFlag = detail.OrderFundRaisingDetail.AnonymousFlag;
                    shopDetail.ListDonorAs = detail.OrderFundRaisingDetail.ListDonorAs;
                    shopDetail.MatchingGiftEmployer = detail.OrderFundRaisingDetail.MatchingGiftCompanyName;
                    shopDetail.MatchingGiftEmployee = detail.OrderFundRaisingDetail.MatchingGiftEmployeeName;
                }
            }

            shopDetail.HidePaypalOption = !detail.IsEligibleForPaypalPaymentOption;
            // This checks detail.Product for null, as earlier branches test product for null.
            shopDetail.IsDonationProduct = detail.Subsystem == "FND" || (detail.Product != null && detail.Product.IsDonationFlag);

            // Only web-available ship via codes are shown; the first such code met across lines
            // becomes the order-level ShipViaCode, because it is set only while still empty.
            if (!string.IsNullOrEmpty(detail.ShipViaCodeString))
            {
                _logger.Debug("this line has shipvia. add it to output only if the code web-enabled");

                IApplicationCode shipViaCode = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("ORD", "SHIP_VIA", detail.ShipViaCodeString);
                if (shipViaCode != null && shipViaCode.AvailableToWebFlag)
                {
                    if (string.IsNullOrEmpty(output.ShipViaCode))
                    {
                        output.ShipViaCode = detail.ShipViaCodeString;
                    }

                    shopDetail.ShipViaCode = detail.ShipViaCodeString;
                    shopDetail.ShipViaDescription = detail.ShipViaCode.Description;
                }
                else
                {
                    _logger.Warn("ship via code {0} is not web enabled", detail.ShipViaCodeString);
                }
            }

            shopDetail.QuestionnaireExist = detail.QuestionnaireExist;

            // Attaches this line's "IC" sub lines, looked up in the line's own container, as
            // components or DCD files.
            addComponentsForLine(detail.OrderLineNumber, detail.Container, shopDetail);

            return shopDetail;

            #endregion
        }

        /// <summary>
        /// True when the line's product has DCD data with files, its preorder available date is
        /// today or later, and its earliest file valid-from date is after today. maxdate holds that
        /// earliest date, since the files are sorted ascending and the first is taken. With today
        /// as day 10, a preorder date of day 15 and files from days 12 and 20, the earliest is 12,
        /// so the line is a preorder; a file from day 9 would make it false. Any absent piece gives
        /// false.
        /// </summary>
        private static bool IsDCDPreorder(IOrderDetail detail)
        {
            var dcdProduct = detail.Product;
            if (dcdProduct == null)
                return false;
            if (dcdProduct.DCDProduct == null)
                return false;
            if (dcdProduct.DCDProductInfo == null)
                return false;
            if (dcdProduct.DCDProductInfo.DCDFiles == null || dcdProduct.DCDProductInfo.DCDFiles.Count == 0)
                return false;
            var maxdate = Enumerable.Range(0, dcdProduct.DCDProductInfo.DCDFiles.Count)
                .Select(i => new { i, file = dcdProduct.DCDProductInfo.DCDFiles[i] })
                .OrderBy(a => a.file.ValidFrom)
                .Select(a => a.file.ValidFrom)
                .First();
            return (dcdProduct.DCDProduct.PreorderAvailableDate >= CALNENIX.Global.ServerDateTime.Date)
                && (maxdate > CALNENIX.Global.ServerDateTime.Date);
        }

        /// <summary>
        /// Adds a component only when the product id parses as a long; other ids are dropped
        /// without notice.
        /// </summary>
        internal static void addComponent(EntityCollection<ShoppingCartOrderComponent> components, string productID, string description)
        {
            if (_logger.IsDebugEnabled) _logger.Debug("adding component {0} to output", productID.ToString());

            if (components == null)
            {
                components = new EntityCollection<ShoppingCartOrderComponent>();
            }

            long ID;
            if (long.TryParse(productID, out ID))
            {
                ShoppingCartOrderComponent component = new ShoppingCartOrderComponent();
                component.ProductID = ID;
                component.Description = description;

                components.Add(component);
            }
        }

        internal static void addDCDFile(EntityCollection<ShoppingCartOrderDCDFile> DCDFiles, IDigitalContentDeliverySetup dcdFile)
        {
            addDCDFile(DCDFiles, dcdFile.FileId, dcdFile.FileName, dcdFile.DocumentTitle, dcdFile.DisplayCopyrightFlag, dcdFile.CopyrightText);
        }

        internal static void addDCDFile(EntityCollection<ShoppingCartOrderDCDFile> DCDFiles, long fileId, string fileName, string documentTitle, bool displayCopyrightFlag, string copyrightText)
        {
            if (_logger.IsDebugEnabled) _logger.Debug("adding DCD File {0} to outuput", fileId.ToString());

            if (DCDFiles == null)
            {
                DCDFiles = new EntityCollection<ShoppingCartOrderDCDFile>();
            }

            {
                ShoppingCartOrderDCDFile DCDFile = new ShoppingCartOrderDCDFile();

                DCDFile.DCDFileId = fileId;
                DCDFile.DCDFileName = fileName;
                DCDFile.DCDFileTitle = documentTitle;

                if (displayCopyrightFlag && !string.IsNullOrEmpty(copyrightText))
                {
                    DCDFile.CopyrightText = copyrightText;
                }

                DCDFiles.Add(DCDFile);
            }
        }

        /// <summary>
        /// Ids of 0 or less return null without a query. Otherwise the cart item collection is
        /// filled by id, and an item is returned only when exactly one row comes back.
        /// </summary>
        internal static IWebShoppingCartItem getCartItem(long webShoppingCartItemId)
        {
            if (_logger.IsDebugEnabled) _logger.Debug("retrieving web shopping cart item for ID {0}", webShoppingCartItemId.ToString());

            if (webShoppingCartItemId > 0)
            {
                IWebShoppingCartItems newCartItems = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(
                                ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.WebInfo, "WebShoppingCartItems");

                newCartItems.Fill(webShoppingCartItemId);

                if (newCartItems.Count == 1)
                {
                    if (_logger.IsDebugEnabled) _logger.Debug("Found web shopping cart item for id {0}: productId={1}, productCode={2}", webShoppingCartItemId, newCartItems[0].ProductId, newCartItems[0].ProductCode);

                    return newCartItems[0];
                }
            }

            return null;
        }

        /// <summary>
        /// Merges discounts by code without regard to case: "SAVE10" with 5 and then "save10" with
        /// 3 leave one entry "SAVE10" of 8. A merged entry keeps the description and system flag it
        /// was first added with.
        /// </summary>
        internal static void addDiscount(string code, string description, decimal amount, bool systemFlag, EntityCollection<CouponDetail> discounts)
        {
            if (_logger.IsDebugEnabled) _logger.Debug("adding discount code {0} to outuput", code);

            CouponDetail discount = discounts.Cast<CouponDetail>().Where(existingdiscount => existingdiscount.Code.ToLower() == code.ToLower()).FirstOrDefault();
            if (discount == null)
            {
                discount = new CouponDetail();
                discount.Code = code;
                discount.Description = description;
                discount.Amount = amount;
                discount.SystemFlag = systemFlag;

                discounts.Add(discount);
            }
            else
            {
                discount.Amount = discount.Amount + amount;
            }
        }

        /// <summary>
        /// Picks a credit card receipt type from the receipt's batch. Batch details in the
        /// requested currency are tried first, then all others, and the first whose receipt type is
        /// a credit card type accepting the number sets both the receipt type and the currency.
        /// Absent inputs or batch leave the receipt unchanged, as does finding no match.
        /// </summary>
        internal static void SetReceiptTypeByCard(IARReceipt receipt, string creditCardNumber, string currencyCode)
        {
            if (receipt == null || string.IsNullOrEmpty(creditCardNumber) || string.IsNullOrEmpty(currencyCode) || receipt.BatchInfo == null)
                return;

            _logger.Debug("finding receipt type by portal currency first");
            foreach (var detail in receipt.BatchInfo.Details.Cast<IARBatchDetail>().Where(detail => detail.CurrencyCodeString == currencyCode).ToList())
            {
                if (IsValidCreditCardReceiptType(detail.ReceiptTypeInfo, creditCardNumber))
                {
                    receipt.ReceiptTypeCodeString = detail.ReceiptTypeCodeString;
                    receipt.CurrencyCode = detail.CurrencyCodeString;
                    return;
                }
            }

            #region Receipt Type had no credit card receipt that supports receipt currency
            _logger.Debug("portal currency credit card receipt does not exist. Use other currency.");
            foreach (var detail in receipt.BatchInfo.Details.Cast<IARBatchDetail>().Where(detail => detail.CurrencyCodeString != currencyCode).ToList())
            {
                if (IsValidCreditCardReceiptType(detail.ReceiptTypeInfo, creditCardNumber))
                {
                    receipt.ReceiptTypeCodeString = detail.ReceiptTypeCodeString;
                    receipt.CurrencyCode = detail.CurrencyCodeString;
                    return;
                }
            }
            #endregion
        }

        internal static bool IsValidCreditCardReceiptType(IARReceiptType receiptType, string creditCardNumber)
        {
            // All three must hold: a loaded receipt type, its credit card flag, and its own check
            // of the card number.
            return (receiptType != null && receiptType.CreditCardReceiptFlag && receiptType.IsCreditCardNumberValidForReceiptType(creditCardNumber));
        }

        /// <summary>
        /// Applies bill-to, payor, payment source, CVV and currency values to a receipt. Returns
        /// false for a null receipt or when the card of record cannot be set for the web profile;
        /// otherwise true. Ids and the receipt type are written only when given, and ids only when
        /// different.
        /// </summary>
        internal static bool setGenericReceipInfo(IARReceipt receipt,
            string BillMasterCustomerId, int? BillSubCustomerId,
            string PayorMasterCustomerId, int? PayorSubCustomerId,
            string ReceiptType, string ReceiptCurrency,
            bool? UseCreditCardOnFile, string Cvv2, long CustomerCreditCardProfileId)
        {
            if (receipt != null)
            {
                if (!String.IsNullOrEmpty(BillMasterCustomerId))
                {
                    if (receipt.BillMasterCustomerId != BillMasterCustomerId)
                    {
                        receipt.BillMasterCustomerId = BillMasterCustomerId;
                        if (_logger.IsDebugEnabled) _logger.Debug("setting BillMasterCustomerId on receipt to {0}", BillMasterCustomerId);
                    }

                    // The sub customer id is applied only together with a non-empty bill master
                    // id; a sub id given alone is ignored. The same rule holds for the payor ids
                    // below.
                    if (BillSubCustomerId.HasValue && receipt.BillSubCustomerId != BillSubCustomerId)
                    {
                        receipt.BillSubCustomerId = BillSubCustomerId.Value;
                    }
                }

                if (!String.IsNullOrEmpty(PayorMasterCustomerId))
                {
                    if (receipt.MasterCustomerId != PayorMasterCustomerId)
                    {
                        receipt.MasterCustomerId = PayorMasterCustomerId;
                        if (_logger.IsDebugEnabled) _logger.Debug("setting PayorMasterCustomerId on receipt to {0}", PayorMasterCustomerId);
                    }

                    if (PayorSubCustomerId.HasValue && receipt.SubCustomerId != PayorSubCustomerId)
                    {
                        receipt.SubCustomerId = PayorSubCustomerId.Value;
                    }
                }

                // Using a card on file and naming a receipt type exclude each other: with a card
                // on file or a positive profile id the ReceiptType argument is ignored.
                if (UseCreditCardOnFile == true || CustomerCreditCardProfileId > 0)
                {
                    _logger.Debug("retrieving CreditCardOfRecord");


                    String message = String.Empty;

                    // Relies on the receipt's container being an IARReceipts; when this call
                    // returns false the method stops before CVV, batch and currency handling.
                    if (((IARReceipts)receipt.Container).SetCreditCardOfRecordForWeb(CustomerCreditCardProfileId) == false)
                    {
                        return false;
                    }

                    message = receipt.RetrieveCreditCardOfRecord(CustomerCreditCardProfileId);
                    if (!String.IsNullOrEmpty(message) && _logger.IsDebugEnabled)
                        _logger.Debug("message from receipt.RetrieveCreditCardOfRecord is: {0}", message);
                }
                else
                {
                    if (!String.IsNullOrEmpty(ReceiptType))
                    {
                        if (_logger.IsDebugEnabled) _logger.Debug("setting ReceiptTypeCode on receipt to {0}", ReceiptType);
                        receipt.ReceiptTypeCodeString = ReceiptType;
                    }
                }

                if (!String.IsNullOrEmpty(Cvv2))
                {
                    receipt.Cvv2Number = Cvv2;
                }

                if (receipt.BatchDetailInfo != null)
                {
                    // When authorization is skipped for this payment handler, the batch's
                    // CCSettledFlag is unlocked and set true and asterisks are removed from the
                    // stored card reference; both the batch detail and the batch must be loaded.
                    if (receipt.BatchInfo != null  && skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
                    {
                        receipt.BatchInfo.set_ReadOnly("CCSettledFlag", false);
                        receipt.BatchInfo.CCSettledFlag = true;
                        receipt.CCReferenceDecrypted = receipt.CCReferenceDecrypted.Replace("*", String.Empty);
                        _logger.Debug("setting CCSettledFlag on batch to True");
                    }
                }

                // The currency changes only when given, different from the current code after
                // upper-casing, and in the receipt's currency list. The exchange rate from the
                // base currency at server time is then copied; with no rate found, Xrate keeps its
                // value.
                if ((((!String.IsNullOrEmpty(ReceiptCurrency)) && (receipt.CurrencyCode != ReceiptCurrency.ToUpper()))) && (receipt.CurrencyCodeList.Contains(ReceiptCurrency.ToUpper())))
                {
                    receipt.CurrencyCode = ReceiptCurrency.ToUpper();

                    IApplicationExchangeRate rate = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ExchangeRate(ProductHelpers.BaseCurrency, ReceiptCurrency, CALNENIX.Global.App.ServerDateTime);
                    if (rate != null)
                    {
                        receipt.Xrate = rate.Xrate;
                    }

                    if (_logger.IsDebugEnabled) _logger.Debug("setting ReceiptCurrency on receipt to {0}", ReceiptCurrency.ToUpper());
                }

                return true;
            }
            return false;
        }

        /// <summary>
        /// Writes card payment details onto a receipt. A null receipt is ignored, and each value is
        /// written only when given, so empty arguments keep what the receipt already holds.
        /// </summary>
        internal static void setCreditCardReceipInfo(IARReceipt receipt,
            string CreditCardNumber, string Cvv2, Int16? ExpirationMonth, Int16? ExpirationYear, string PayorName,
            string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode,
            string EmailAddress, string PhoneNumber, string IPAddress)
        {

            if (receipt != null)
            {
                if (!String.IsNullOrEmpty(CreditCardNumber))
                {
                    receipt.CCReferenceDecrypted = CreditCardNumber;
                    // The log shows PartialCCAccountNumber rather than the number just set.
                    if (_logger.IsDebugEnabled) _logger.Debug("setting CreditCardNumber on receipt to {0}", receipt.PartialCCAccountNumber);
                }

                if (!String.IsNullOrEmpty(Cvv2))
                {
                    receipt.Cvv2Number = Cvv2;
                }

                if (ExpirationMonth.HasValue && ExpirationYear.HasValue)
                {
                    // The expiration date is the last day of the given month: month 4 gives the
                    // 1st of April, plus one month is the 1st of May, minus one day is the 30th of
                    // April.
                    receipt.CCExpirationDate = new DateTime((Int32)ExpirationYear, (Int32)ExpirationMonth, 1).AddMonths(1).AddDays(-1);
                    if (_logger.IsDebugEnabled) _logger.Debug("setting CCExpirationDate on receipt to {0}", receipt.CCExpirationDate.ToString());
                }

                if (!String.IsNullOrEmpty(PayorName))
                {
                    receipt.CCName = PayorName;
                }

                if (!String.IsNullOrEmpty(BillingAddressCountryCode))
                {
                    receipt.CCCountryCode = BillingAddressCountryCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCountryCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCountryCode);
                }

                if (!String.IsNullOrEmpty(BillingAddressStreet))
                {
                    receipt.CCAddress1 = BillingAddressStreet;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressStreet);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCAddress1);
                }

                if (!String.IsNullOrEmpty(BillingAddressCity))
                {
                    // City, state and postal code have their read-only setting lifted before
                    // assignment, here and in the e-check and PayPal methods; country and street
                    // are assigned without that step.
                    receipt.set_ReadOnly("CCCity", false);
                    receipt.CCCity = BillingAddressCity;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCity);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCity);
                }

                if (!String.IsNullOrEmpty(BillingAddressState))
                {
                    receipt.set_ReadOnly("CCState", false);
                    receipt.CCState = BillingAddressState;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressState);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCState);
                }

                if (!String.IsNullOrEmpty(BillingAddressPostalCode))
                {
                    receipt.set_ReadOnly("CCPostalCode", false);
                    receipt.CCPostalCode = BillingAddressPostalCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressPostalCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCPostalCode);
                }

                if (!String.IsNullOrEmpty(EmailAddress))
                {
                    receipt.EmailAddress = EmailAddress;
                }

                if (!String.IsNullOrEmpty(PhoneNumber))
                {
                    receipt.PhoneNumber = PhoneNumber;
                }

                if (!String.IsNullOrEmpty(IPAddress))
                {
                    receipt.IPAddress = IPAddress;
                }
            }
        }

        /// <summary>
        /// Writes bank check details onto a receipt, which must not be null because it is used
        /// without a check. Each value is written only when given, except the check type, which
        /// falls back to "P". Payor name and billing address go into the CC fields, the same fields
        /// the card method fills.
        /// </summary>
        internal static void setEcheckReceipInfo(IARReceipt receipt, String BankRoutingNumber, String BankAccountNumber, String PersonalIDType, String DriversLicenseNumber, String DriversLicenseState, String FederalTaxId, DateTime? DateOfBirth, String CheckType, String CheckNumber, String CustomerName, String BillingAddressStreet, String BillingAddressCity, String BillingAddressState, String BillingAddressPostalCode, String BillingAddressCountryCode, String EmailAddress, String PhoneNumber, String IPAddress)
        {
            if (!String.IsNullOrEmpty(BankRoutingNumber))
            {
                receipt.BankRoutingNumber = BankRoutingNumber;
            }

            if (!String.IsNullOrEmpty(BankAccountNumber))
            {
                receipt.BankAccountNumber = BankAccountNumber;
            }

            if (!String.IsNullOrEmpty(PersonalIDType))
            {
                receipt.PersonalIdentifier = PersonalIDType;
            }

            if (!String.IsNullOrEmpty(DriversLicenseNumber))
            {
                receipt.DriversLicenseNumber = DriversLicenseNumber;
            }

            if (!String.IsNullOrEmpty(DriversLicenseState))
            {
                receipt.DriversLicenseStateCode = DriversLicenseState;
            }

            if (!String.IsNullOrEmpty(FederalTaxId))
            {
                receipt.FederalTaxId = FederalTaxId;
            }

            if (DateOfBirth.HasValue)
            {
                receipt.BirthDate = DateOfBirth.Value;
            }

            if (!String.IsNullOrEmpty(CheckType))
            {
                receipt.CheckTypeCodeString = CheckType;
            }
            else
            {
                // Written on every call, so an empty argument still replaces any earlier check
                // type with "P".
                receipt.CheckTypeCodeString = "P";
            }

            if (!String.IsNullOrEmpty(CheckNumber))
            {
                receipt.CheckReference = CheckNumber;
            }

            if (!String.IsNullOrEmpty(EmailAddress))
            {
                receipt.EmailAddress = EmailAddress;
            }

            if (!String.IsNullOrEmpty(PhoneNumber))
            {
                receipt.PhoneNumber = PhoneNumber;
            }

            if (!String.IsNullOrEmpty(IPAddress))
            {
                receipt.IPAddress = IPAddress;
            }

            if (!String.IsNullOrEmpty(CustomerName))
            {
                receipt.CCName = CustomerName;
            }

            if (!String.IsNullOrEmpty(BillingAddressCountryCode))
            {
                receipt.CCCountryCode = BillingAddressCountryCode;
            }

            if (!String.IsNullOrEmpty(BillingAddressStreet))
            {
                receipt.CCAddress1 = BillingAddressStreet;
            }

            if (!String.IsNullOrEmpty(BillingAddressCity))
            {
                receipt.set_ReadOnly("CCCity", false);
                receipt.CCCity = BillingAddressCity;
            }

            if (!String.IsNullOrEmpty(BillingAddressState))
            {
                receipt.set_ReadOnly("CCState", false);
                receipt.CCState = BillingAddressState;
            }

            if (!String.IsNullOrEmpty(BillingAddressPostalCode))
            {
                receipt.set_ReadOnly("CCPostalCode", false);
                receipt.CCPostalCode = BillingAddressPostalCode;
            }
        }

        /// <summary>
        /// Writes PayPal payment details onto a receipt; a null receipt is ignored and each value
        /// is written only when given.
        /// </summary>
        internal static void setPayPalReceipInfo(IARReceipt receipt,
           String PayPalToken, String PaypalPayorId, String PaypalTransactionId, String PayorName,
           String BillingAddressStreet, String BillingAddressCity, String BillingAddressState, String BillingAddressPostalCode, String BillingAddressCountryCode,
           String EmailAddress, String PhoneNumber, String IPAddress)
        {

            if (receipt != null)
            {
                if (!String.IsNullOrEmpty(PayPalToken))
                {
                    receipt.PaypalToken = PayPalToken;
                    // Only the last four characters of the token, through getPartialNumber, go to
                    // the log; a token of four characters or fewer logs as empty.
                    if (_logger.IsDebugEnabled) _logger.Debug("setting PayPal Token receipt to {0}", getPartialNumber(receipt.PaypalToken));
                }

                if (!String.IsNullOrEmpty(PaypalPayorId))
                {
                    receipt.PaypalPayorId = PaypalPayorId;
                    if (_logger.IsDebugEnabled) _logger.Debug("setting PayPal PaypalPayorId receipt to {0}", receipt.PaypalPayorId);
                }

                if (!String.IsNullOrEmpty(PaypalTransactionId))
                {
                    receipt.PaypalTransactionId = PaypalTransactionId;
                    if (_logger.IsDebugEnabled) _logger.Debug("setting PayPal PaypalTransactionId on receipt to {0}", PaypalTransactionId);
                }

                if (!String.IsNullOrEmpty(PayorName))
                {
                    receipt.CCName = PayorName;
                }

                if (!String.IsNullOrEmpty(BillingAddressCountryCode))
                {
                    receipt.CCCountryCode = BillingAddressCountryCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCountryCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCountryCode);
                }

                if (!String.IsNullOrEmpty(BillingAddressStreet))
                {
                    receipt.CCAddress1 = BillingAddressStreet;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressStreet);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCAddress1);
                }

                if (!String.IsNullOrEmpty(BillingAddressCity))
                {
                    receipt.set_ReadOnly("CCCity", false);
                    receipt.CCCity = BillingAddressCity;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCity);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCity);
                }

                if (!String.IsNullOrEmpty(BillingAddressState))
                {
                    receipt.set_ReadOnly("CCState", false);
                    receipt.CCState = BillingAddressState;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressState);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCState);
                }

                if (!String.IsNullOrEmpty(BillingAddressPostalCode))
                {
                    receipt.set_ReadOnly("CCPostalCode", false);
                    receipt.CCPostalCode = BillingAddressPostalCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressPostalCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCPostalCode);
                }

                if (!String.IsNullOrEmpty(EmailAddress))
                {
                    receipt.EmailAddress = EmailAddress;
                }

                if (!String.IsNullOrEmpty(PhoneNumber))
                {
                    receipt.PhoneNumber = PhoneNumber;
                }

                if (!String.IsNullOrEmpty(IPAddress))
                {
                    receipt.IPAddress = IPAddress;
                }
            }
        }

        /// <summary>
        /// True only when the product settings say credit card authorization is "OFF", compared
        /// case-sensitively, and the payment handler's "PAYMENT HANDLER SERVER" parameter is "TEST"
        /// in any case. An empty handler, any other setting or any other server type gives false.
        /// </summary>
        public static bool skipAuthorization(string paymentHandler)
        {
            if (ProductHelpers.CreditCardAuthorization.Equals("OFF") && !String.IsNullOrEmpty(paymentHandler))
            {
                string serverType = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "PAYMENT HANDLER SERVER");
                return (!string.IsNullOrEmpty(serverType) && serverType.ToUpper() == "TEST");
            }
            return false;
        }

        /// <summary>
        /// Authorizes the first receipt in the collection. Empty bill-to or payor ids are first
        /// copied from the first transaction's bill ids. If skipAuthorization applies, a fixed
        /// authorization string and status "A" are set with no authorization call. Otherwise
        /// authorization runs and, on failure, is retried once when responses were set, unless a
        /// CreditCardAuthorizationFailedIssue is among the issues. On success the card of record
        /// can be saved; an error there only logs a warning and the method still returns true.
        /// </summary>
        internal static bool authorizeReceipt(IARReceipts receipts, bool saveIfSuccessful, bool saveCreditCardOfRecord, EntityCollection<ValidationIssueResponse> additionalIssueResponses)
        {
            if (receipts == null || receipts.Count == 0)
            {
                _logger.Error("cannot authorize receipt. Collection is empty");
                return false;
            }

            if (string.IsNullOrEmpty(receipts[0].BillMasterCustomerId) &&
                receipts[0].Transactions.Count > 0)
            {
                if (_logger.IsDebugEnabled) _logger.Debug("Bill Master Customer ID is empty. using one from receipt transaction {0}", receipts[0].Transactions[0].BillMasterCustomerId);

                // Both the bill-to and, below, the payor ids come from the transaction's bill
                // customer, so a receipt with neither set ends up with the payor equal to the
                // bill-to customer.
                receipts[0].BillMasterCustomerId = receipts[0].Transactions[0].BillMasterCustomerId;
                receipts[0].BillSubCustomerId = receipts[0].Transactions[0].BillSubCustomerId;
            }

            if (string.IsNullOrEmpty(receipts[0].MasterCustomerId) &&
                receipts[0].Transactions.Count > 0)
            {
                if (_logger.IsDebugEnabled) _logger.Debug("Payor Master Customer ID is empty. using one from receipt transaction {0}", receipts[0].Transactions[0].BillMasterCustomerId);

                receipts[0].MasterCustomerId = receipts[0].Transactions[0].BillMasterCustomerId;
                receipts[0].SubCustomerId = receipts[0].Transactions[0].BillSubCustomerId;
            }

            if (receipts[0].BatchDetailInfo != null && skipAuthorization(receipts[0].BatchDetailInfo.PaymentHandlerString))
            {
                if (_logger.IsDebugEnabled) _logger.Debug("skipping credit card / ECHECK authorization. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());

                // CCAuthorization is unlocked before the fixed value is written.
                receipts[0].set_ReadOnly("CCAuthorization", false);
                receipts[0].CCAuthorization = "123456";
                if (_logger.IsDebugEnabled) _logger.Debug("set dummy authorization {0}", receipts[0].CCAuthorization);

                receipts[0].ReceiptStatusCodeString = "A";

                // With saveIfSuccessful false the receipt is only changed in memory and true is
                // returned.
                if (saveIfSuccessful)
                    return receipts.Save();
                else
                    return true;
            }

            bool result = authorizeCreditOrEcheck(receipts, saveIfSuccessful);

            if (!result)
            {
                _logger.Debug("credit card authorization failed. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());

                // check to see if any issues are of type issues which needs to be reported to admin.
                // if yes, set that flag and then call authorize again.
                if (ValidationHelpers.SetDefaultResponses(receipts.ValidationIssues) ||
                    (additionalIssueResponses != null && additionalIssueResponses.Count > 0))
                {
                    // The condition calls SetDefaultResponses before anything else, so defaults
                    // are applied on every failure; the additional responses are applied only when
                    // the condition holds.
                    ValidationHelpers.SetResponses(receipts.ValidationIssues, additionalIssueResponses);

                    _logger.Debug("trying credit card authorization the second time. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());

                    // Issues are matched by runtime type name, so a failed-authorization issue of
                    // that name stops the second attempt and result stays false.
                    if (receipts.ValidationIssues.Cast<IIssue>().All(item => item.GetType().Name != "CreditCardAuthorizationFailedIssue"))
                    {
                        result = authorizeCreditOrEcheck(receipts, saveIfSuccessful);
                    }
                }
            }

            if (result)
            {
                // The card of record is saved only after authorization succeeded and only when the
                // receipt has a card reference.
                if (saveCreditCardOfRecord && !String.IsNullOrEmpty(receipts[0].CCReference))
                {
                    try
                    {
                        receipts[0].SaveCreditCardOfRecord();
                    }
                    catch
                    {
                        _logger.Warn("error encountered while saving credit card of record for receipt number: {0}. Did not threw exception as card has already authorized", receipts[0].ReceiptNumber.ToString());
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Calls AuthorizeCreditCardAndSave or AuthorizeCreditCard on the first receipt only,
        /// chosen by saveIfSuccessful; a null or empty collection logs an error and returns false.
        /// </summary>
        internal static bool authorizeCreditOrEcheck(IARReceipts receipts, bool saveIfSuccessful)
        {
            if (receipts == null || receipts.Count == 0)
            {
                _logger.Error("cannot authorize Credit Or Echeck. Collection is empty");
                return false;
            }
            else if (saveIfSuccessful)
            {
                if (_logger.IsDebugEnabled) _logger.Debug("invoking AuthorizeCreditCardAndSave. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                return receipts[0].AuthorizeCreditCardAndSave();
            }
            else
            {
                if (_logger.IsDebugEnabled) _logger.Debug("invoking AuthorizeCreditCard. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                return receipts[0].AuthorizeCreditCard();
            }
        }

        /// <summary>
        /// Adds paid receipts for an order to output.PaidRecieptDetails, which must already exist.
        /// When the summary marked a new order or payment only the top row by receipt number is
        /// read; otherwise DISTINCT rows, for transaction types '1', '3' and '9'. Unlike
        /// SetDonorPaymentDetail it reports each receipt's ACTUAL_AMOUNT without ABS and sorts by
        /// receipt number rather than add date.
        /// </summary>
        internal static void getRecentReceiptNumber(string orderNumber, string lineNumbers, ShoppingCartOrderSummaryOutput output)
        {
            PaidRecieptDetail paymentDetail;
            StringBuilder sb = new StringBuilder();

            // IsNewOrderOrPayment is set by fillOutputEntity when some line was left out of the
            // summary, so fillOutputEntity must have run on output before this call.
            if (output.IsNewOrderOrPayment == true)
                sb.AppendLine("SELECT TOP 1 ");
            else
                sb.AppendLine("SELECT DISTINCT");

            // DISTINCT collapses the repeats that arise when one receipt has several matching
            // transaction rows, since no transaction column is selected.
            sb.AppendLine(" FAR_RECEIPT.RECEIPT_NO, FAR_RECEIPT.RECEIPT_DATE, FAR_RECEIPT.ACTUAL_AMOUNT, FAR_RECEIPT.CURRENCY_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, ");
            sb.AppendLine("ISNULL(FAR_RECEIPT.PARTIAL_CC_ACCT_NO, '') AS CC_ACCT_NO, ISNULL(FAR_RECEIPT.BANK_ACCOUNT_NUMBER, '') AS BANK_ACCT_NO ");
            sb.AppendLine(" , CASE WHEN FAR_RECEIPT.PAYPAL_TRANSACTION_ID IS NULL THEN 'N' ELSE 'Y' END AS PAYPAL_FLAG ");
            sb.AppendLine("FROM FAR_RECEIPT (NOLOCK) ");
            sb.AppendLine("INNER JOIN FAR_TXN (NOLOCK) ON FAR_RECEIPT.RECEIPT_NO = FAR_TXN.RECEIPT_NO ");
            sb.AppendLine("INNER JOIN FAR_RECEIPT_TYPE (NOLOCK) ON FAR_RECEIPT.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID ");
            sb.AppendLine("AND FAR_RECEIPT.ORG_UNIT_ID = FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_RECEIPT.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
            sb.AppendLine("WHERE FAR_TXN.TXN_TYPE_CODE IN ('1','3', '9') AND FAR_TXN.ORDER_NO = ");
            sb.AppendLine(CALNENIX.Common.Functions.QuoteString(orderNumber));

            if (!string.IsNullOrEmpty(lineNumbers))
            {
                sb.AppendLine(" AND FAR_TXN.ORDER_LINE_NO IN (");
                sb.AppendLine(getSafeLineNumbers(lineNumbers));
                sb.AppendLine(" ) ");
            }

            sb.AppendLine("ORDER BY FAR_RECEIPT.RECEIPT_NO DESC");

            SimpleRequest req = new SimpleRequest("RECORD_EXISTS", sb.ToString());
            IResultSet result = CALNENIX.Global.App.GetData(req);
            DataSet ds = result.Unpack();

            paymentDetail = null;

            if ((ds != null) && (ds.Tables.Count > 0) && (ds.Tables[0].Rows.Count > 0))
            {
                foreach (DataRow dr in ds.Tables[0].Rows)
                {
                    paymentDetail = new PaidRecieptDetail();

                    paymentDetail.ReceiptDate = (DateTime)dr["RECEIPT_DATE"];
                    paymentDetail.ReceiptType = (String)dr["WEB_DESCR"];
                    paymentDetail.ReceiptAmount = (decimal)dr["ACTUAL_AMOUNT"];
                    paymentDetail.ReceiptCurrency = (String)dr["CURRENCY_CODE"];
                    paymentDetail.PartialCrediCardNumber = getPartialNumber((String)dr["CC_ACCT_NO"]);
                    paymentDetail.PartialBankAccountNumber = getPartialNumber((String)dr["BANK_ACCT_NO"]);
                    paymentDetail.PayPalFlag = (((String)dr["PAYPAL_FLAG"]) == "Y");

                    output.PaidRecieptDetails.Add(paymentDetail);
                }
            }
        }

        /// <summary>
        /// Returns the last four characters when the value is longer than four, so "123456789"
        /// gives "6789". Null, empty, or four characters or fewer give an empty string, so a
        /// four-character value is never echoed back.
        /// </summary>
        public static string getPartialNumber(string accountNumber)
        {
            if (!String.IsNullOrEmpty(accountNumber) && accountNumber.Length > 4)
            {
                return accountNumber.Substring(accountNumber.Length - 4, 4);
            }
            else
            {
                return String.Empty;
            }
        }

        /// <summary>
        /// Marks listed lines as bill-me by line number. Entries that don't parse or name no line
        /// are skipped, and the flag is only ever set to true here, never cleared.
        /// </summary>
        internal static void setBillMeLaterForOrderDetails(IOrderMaster master, string orderLineNumbers)
        {
            if (!String.IsNullOrEmpty(orderLineNumbers))
            {
                string[] lineNumbers = orderLineNumbers.Split(",".ToCharArray());
                int lineNumber;

                foreach (string line in lineNumbers)
                {
                    if (Int32.TryParse(line, out lineNumber))
                    {
                        IOrderDetail detail = (IOrderDetail)master.Details.FindObject("OrderLineNumber", lineNumber);
                        if (detail != null)
                        {
                            detail.IsBillMe = true;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Sums a line's transactions in base or actual currency per the display mode. A new line
        /// gives 0 without reading any. When includePaymentSchedules is false, transactions of type
        /// "9" with receipt number 0 are left out: with one transaction of 100 and one of type "9"
        /// with no receipt for -40, the result is 100, or 60 when schedules are included.
        /// </summary>
        internal static decimal getLineBalance(IOrderDetail detail, bool includePaymentSchedules)
        {
            decimal balanceAmount = decimal.Zero;

            if (detail.ObjectState != CALNENIX.Enumerations.BusinessObjectState.New)
            {
                foreach (IARTransaction pmntTxn in detail.OrderTransactions)
                {
                    // get all products that don't record payment schedule
                    // or receipt transactions
                    if (includePaymentSchedules || ((pmntTxn.TransactionTypeCodeString != "9") || (pmntTxn.ReceiptNumber != 0)))
                    {
                        if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency)
                        {
                            balanceAmount = balanceAmount + pmntTxn.BaseAmount;
                        }
                        else
                        {
                            balanceAmount = balanceAmount + pmntTxn.ActualAmount;
                        }
                    }
                }
            }

            return balanceAmount;
        }

        /// <summary>
        /// Starts from the line's total and adds every transaction that has a receipt number, in
        /// base or actual currency per the display mode. A total of 200 with a receipt transaction
        /// of -50 gives 150; a new line returns the total unchanged.
        /// </summary>
        internal static decimal getCurrentDueAmountForRenewal(IOrderDetail detail)
        {
            decimal currentDueAmount = decimal.Zero;
            currentDueAmount = (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency) ? detail.BaseTotalAmount : detail.ActualTotalAmount;
            if (detail.ObjectState != CALNENIX.Enumerations.BusinessObjectState.New)
            {
                foreach (IARTransaction pmntTxn in detail.OrderTransactions)
                {
                    if (pmntTxn.ReceiptNumber > 0)
                    {
                        currentDueAmount = currentDueAmount + ((detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency) ? pmntTxn.BaseAmount : pmntTxn.ActualAmount);
                    }
                }
            }
            return currentDueAmount;
        }

        /// <summary>
        /// Loads the customer's cart items for an order, lowest id first, and returns null when
        /// both ids are empty. The anonymous id is matched when given, else the master id and, when
        /// 0 or more, the sub id. Wish-list items, including children of wish-list parents, and
        /// items not flagged for the order are left out; workflow and segment values must match or
        /// be empty. When both ids are given, matched items with no master id get the customer's
        /// ids and are saved.
        /// </summary>
        internal static IWebShoppingCartItems getShoppingCartItems(string masterCustomerID, int subCustomerID, string anonymousUserID, string workflowName, string workflowID, string segmentQualifier1, string segmentQualifier2)
        {
            IWebShoppingCartItems itemsToDelete = null;

            _logger.Debug("Inside GetShoppingCartItems");


            if (!(String.IsNullOrEmpty(anonymousUserID) && String.IsNullOrEmpty(masterCustomerID)))
            {
                _logger.Debug("Trying to create a new order for shopping cart items...");

                itemsToDelete = (IWebShoppingCartItems)CALNENIX.Global.GetCollection(
                    ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.WebInfo, "WebShoppingCartItems");

                if (!string.IsNullOrEmpty(anonymousUserID))
                {
                    itemsToDelete.Filter.Add("AnonymousUserId", anonymousUserID);
                    _logger.Debug("Adding filter for AnonymousUserId");
                }
                else
                {
                    itemsToDelete.Filter.Add("MasterCustomerId", masterCustomerID);
                    _logger.Debug("Adding filter for MasterCustomerId");

                    // A negative sub id leaves the sub customer unfiltered, matching every sub
                    // customer of the master id.
                    if (subCustomerID >= 0)
                    {
                        itemsToDelete.Filter.Add("SubCustomerId", subCustomerID.ToString());
                        _logger.Debug("Adding filter for SubCustomerId");
                    }
                }

                // Making sure to deal only with parent Wishlist items
                CALNENIX.API.Core.FilterItem item = new CALNENIX.API.Core.FilterItem("(CASE WHEN WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID = 0 THEN WEB_SHOPPING_CART_ITEM.WISH_LIST_FLAG ELSE (SELECT PARENT_CART.WISH_LIST_FLAG FROM WEB_SHOPPING_CART_ITEM PARENT_CART WHERE PARENT_CART.WEB_SHOPPING_CART_ITEM_ID = WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID) END) ='N'");
                itemsToDelete.Filter.Add(item);

                itemsToDelete.Filter.Add("AddToOrderFlag", "Y");


                if (!string.IsNullOrEmpty(workflowName))
                {
                    itemsToDelete.Filter.Add("WorkflowName", workflowName);
                }
                else
                {
                    // An empty argument does not mean any value: it requires the stored workflow
                    // name to be empty, and the same holds for the workflow id and both segment
                    // qualifiers below.
                    itemsToDelete.Filter.Add("WorkflowName", CALNENIX.Enumerations.QueryOperatorEnum.IsEmpty, String.Empty);
                }

                if (!string.IsNullOrEmpty(workflowID))
                {
                    itemsToDelete.Filter.Add("WorkflowId", workflowID);
                }
                else
                {
                    itemsToDelete.Filter.Add("WorkflowId", CALNENIX.Enumerations.QueryOperatorEnum.IsEmpty, String.Empty);
                }


                if (!string.IsNullOrEmpty(segmentQualifier1))
                {
                    itemsToDelete.Filter.Add("SegmentQualifier1", segmentQualifier1);
                }
                else
                {
                    itemsToDelete.Filter.Add("SegmentQualifier1", CALNENIX.Enumerations.QueryOperatorEnum.IsEmpty, String.Empty);
                }


                if (!string.IsNullOrEmpty(segmentQualifier2))
                {
                    itemsToDelete.Filter.Add("SegmentQualifier2", segmentQualifier2);
                }
                else
                {
                    itemsToDelete.Filter.Add("SegmentQualifier2", CALNENIX.Enumerations.QueryOperatorEnum.IsEmpty, String.Empty);
                }


                itemsToDelete.SortProperties.Add("WebShoppingCartItemId", CALNENIX.Enumerations.SortDirection.Ascending);
                itemsToDelete.Fill();
                if (_logger.IsDebugEnabled) _logger.Debug("Loaded shopping cart items from Milerel DB – with total of {0}", itemsToDelete.Count);

                // This moves items placed under an anonymous id onto the signed-in customer; the
                // collection is saved only if at least one item changed.
                if (!string.IsNullOrEmpty(anonymousUserID) && !string.IsNullOrEmpty(masterCustomerID))
                {
                    bool changed = false;
                    foreach (IWebShoppingCartItem item1 in itemsToDelete.Cast<IWebShoppingCartItem>().Where(item1 => String.IsNullOrEmpty(item1.MasterCustomerId)).ToList())
                    {
                        item1.MasterCustomerId = masterCustomerID;
                        item1.SubCustomerId = subCustomerID;

                        changed = true;
                    }

                    if (changed)
                    {
                        itemsToDelete.Save();
                    }
                }
            }
            return itemsToDelete;
        }

        /// <summary>
        /// Rebuilds an order from the customer's cart. It throws when both the master and the
        /// anonymous id are empty, and when the cart has no items. The order is built with
        /// NotReadyToSaveFlag set and, if asked, in preview mode. Items go in three passes:
        /// membership main items that are not members-only, then all other main items, then sub
        /// items. The first order number and market code found on the items are reused, and the
        /// market code is applied before order calculations are turned back on.
        /// </summary>
        internal static IOrderMasters createOrderFromShoppingCart(string masterCustomerID, int? subCustomerID, string anonymousUserID, string workflowName, string workflowID, string segmentQualifier1, string segmentQualifier2, bool PreviewMode, string shipPostalCode,string shipCountry, string excludedChapters = "")
        {
            IOrderMasters masters = null;
            string orderNumber = string.Empty;
            string marketCode = string.Empty;

            int subCustID = 0;

            if (string.IsNullOrEmpty(masterCustomerID) && string.IsNullOrEmpty(anonymousUserID))
            {
                _logger.Error("either master customer Id or anonymous user Id is required to fetch shopping cart items");
                throw ValidationHelpers.CreateException("either master customer Id or anonymous user Id is required to fetch shopping cart items");
            }

            // A null, zero or negative sub id becomes 0, so getShoppingCartItems always filters on
            // a sub id for master-id lookups.
            if (subCustomerID > 0)
            {
                subCustID = subCustomerID.Value;
            }

            _logger.Trace("Before Get Shopping Cart Items");
            IWebShoppingCartItems items = getShoppingCartItems(masterCustomerID, subCustID, anonymousUserID, workflowName, workflowID, segmentQualifier1, segmentQualifier2);
            _logger.Trace("After Get Shopping Cart Items");

            if (items != null && items.Count > 0)
            {
                _logger.Debug("Shopping Cart Items is not Null and we have 1 or more items in the cart.");


                masters = (IOrderMasters)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.OrderInfo, "OrderMasters");
                
                masters.CreateOrderInPreviewMode = PreviewMode;
                masters.NotReadyToSaveFlag = true;

                // Takes the first non-empty value in cart order; with none, null is passed on and
                // treated as empty, which makes addProductsToOrder create a new order.
                orderNumber = items.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.OrderNumber.Length > 0).Select(cartItem => cartItem.OrderNumber).FirstOrDefault();
                marketCode = items.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.MarketCode.Length > 0).Select(cartItem => cartItem.MarketCode).FirstOrDefault();

      
                _logger.Debug("add membership main products first so that if there is a primary memership product in the order, it will allow member only products to be added later");
                _logger.Debug("About to add membership products to the order.");


                 // A main item has no related item or relates to itself. Membership main items go
                 // in ahead of members-only items, which join the next pass. excludedChapters is
                 // passed only here, and it is written only when a pass creates the master.
                 addProductsToOrder(masters, items.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.Subsystem == "MBR" && !cartItem.MembersOnlyFlag && ((cartItem.RelatedWebShoppingCartItemId == 0) || (cartItem.RelatedWebShoppingCartItemId == cartItem.WebShoppingCartItemId))).ToList(), orderNumber, masterCustomerID, subCustID, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry, excludedChapters);
                 
                 if (_logger.IsDebugEnabled)
                 {
                     _logger.Debug("Membership products added to order # {0}", orderNumber);
					
                 }


                 if (masters.Count == 1)
                {
                    _logger.Debug("added {0} membership main product. Now add Non-membership products here", masters[0].Details.Count.ToString());
                }


                 //then add rest of the main products
                _logger.Debug("add non membership main products here.");
                _logger.Debug("Adding non-membership products to the order");


                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Workflow ID is {0}. Workflow Name is {1} when adding non membership products to the order",
                    workflowID, workflowName);
                }

                //then add rest of the main products
                addProductsToOrder(masters, items.Cast<IWebShoppingCartItem>().Where(cartItem => ((cartItem.Subsystem != "MBR") || ((cartItem.Subsystem == "MBR") && cartItem.MembersOnlyFlag)) && ((cartItem.RelatedWebShoppingCartItemId == 0) || (cartItem.RelatedWebShoppingCartItemId == cartItem.WebShoppingCartItemId))).ToList(), orderNumber, masterCustomerID, subCustID, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry);

                _logger.Debug("After addProductsToOrders for remaining subproducts.");


                if (masters.Count == 1)
                {
                    _logger.Debug("added {0} main products all together.", masters[0].Details.Count.ToString());
                }


                //Now add any sub products with order line number
                _logger.Debug("add rest of the sub products first.");
                _logger.Debug("Getting ready to add remaining products to the order.");

                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Workflow ID is {0}. Workflow Name is {1} when adding remaining sub products to the order.",
                                    workflowID, workflowName);
                }

                // Sub items relate to another item and must come last, since addProductsToOrder
                // finds their parent line by the WebShoppingCartItemId written onto lines in the
                // earlier passes.
                addProductsToOrder(masters, items.Cast<IWebShoppingCartItem>().Where(cartItem => ((cartItem.RelatedWebShoppingCartItemId > 0) && (cartItem.RelatedWebShoppingCartItemId != cartItem.WebShoppingCartItemId))).ToList(), orderNumber, masterCustomerID, subCustID, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry);

                _logger.Debug("After addProductsToOrders for remaining subproducts.");


                if (masters.Count == 1)
                {
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("added {0} products all together.", masters[0].Details.Count.ToString());
                    }

                    if (!string.IsNullOrEmpty(marketCode))
                    {
                        // The market code is treated as a comma list and passed with no detail, so
                        // every line of the order is tried.
                        setMarketCouponCode(marketCode, masters, null);
                    }
                    

                    // addProductsToOrder turned calculations off when it created or loaded the
                    // master; they are turned back on only after all passes and the market code.
                    masters[0].DeferOrderCalculations = false;
                }
            }
            else
            {
                throw ValidationHelpers.CreateException("could not find shopping cart item(s), hence cannot create order");
            }

            if (_logger.IsDebugEnabled)
            {
                if (masters != null && masters.Count > 0)
                {
                    _logger.Debug("About to exit method createOrderFromShoppingCart. There are {0} items in the order master order # {1} /details collection", masters[0].Details.Count, masters[0].OrderNumber);
                }
                else
                {
                    _logger.Debug("About to exit method createOrderFromShoppingCart.");
                }
            }
            return masters;
        }

        /// <summary>
        /// Turns null, empty or whitespace-only values into an empty string; other values pass
        /// unchanged and untrimmed.
        /// </summary>
        internal static string getStringValue(string value)
        {
            if (string.IsNullOrWhiteSpace(value))
            {
                return "";
            }
            
            return value;
        }

        /// <summary>
        /// Adds cart items to the first order in masters, in the order they were added to the cart.
        /// The first item creates a new order, or loads the one named by orderNumber, with
        /// calculations deferred. Each item becomes a sub product under a named line, a sub product
        /// under the line of its related cart item, or a main product. After each add, dirty lines
        /// are removed with their issues moved to the master, default responses are set, and cart
        /// values are copied onto the new line.
        /// </summary>
        internal static void addProductsToOrder(IOrderMasters masters, List<IWebShoppingCartItem> products, string orderNumber, string masterCustomerID, int subCustomerID, string segmentQualifier1, string segmentQualifier2, string shipPostalCode,string shipCountry, string excludedChapters="")
        {
            IOrderMaster master = null;

            IOrderDetail detail = null;

            _logger.Trace("Debug addProductsToOrder method");

            if (products != null && products.Count >0
                && products[0] != null)
            {
                _logger.Debug("Products is not null and there is at least 1 product in the list: : ");
                _logger.Debug("Items count is {0}.", products.Count);
            }
            else
            {
           
                if (_logger.IsDebugEnabled)
                {
                    if (products == null)
                    {
                        _logger.Debug("Products is NULL");
                    }
                    else
                    {
                        _logger.Debug("Products count is {0}.", products.Count);
                    }
                }
            }
            if (products != null && products.Count > 0)
            {
                // Sorting by AddedOn makes order lines follow the sequence items were put in the
                // cart; the sorted list replaces the caller's reference only locally.
                products = products.OrderBy(s => s.AddedOn).ToList();
                foreach (IWebShoppingCartItem item in products)
                {
                    if (item != null)
                    {
                        _logger.Debug("Checking to see if we have a product id on the item. Item Product ID is {0}", item.ProductId);
                    }
                    if (_logger.IsDebugEnabled) _logger.Debug("adding product {0}", item.ProductId.ToString());

                    // get the order master if it alreadt created
                    if (masters == null || masters.Count == 0)
                    {
                        _logger.Debug("creating new order master");

                        // With no order number a new web order is started; the shipping location
                        // is set only in preview mode and only when both country and postal code
                        // are given.
                        if (String.IsNullOrEmpty(orderNumber))
                        {
                            master = masters.AddNew();

                            master.OrderMethodCodeString = "WEB";
                            master.ExcludedChaptersFromWebJoin = excludedChapters;

                            if (masters.CreateOrderInPreviewMode && !string.IsNullOrEmpty(shipCountry) && !string.IsNullOrEmpty(shipPostalCode))
                            {
                                master.SetShoppingCartShippingLocation(getStringValue(shipPostalCode), getStringValue(shipCountry));
                            }
         
                            if (!String.IsNullOrEmpty(item.MasterCustomerId))
                            {
                                int segSubCustomerId;
                                // When both segment qualifiers are given and the second is an
                                // integer, they name the ship-to customer; otherwise the cart
                                // item's customer does. If default responses leave issues and the
                                // ship-to ids differ from the item's, the item's ids are set
                                // again, so qualifiers naming another customer fall back to the
                                // item's customer whenever any issue is present.
                                if (!string.IsNullOrEmpty(segmentQualifier1) && !string.IsNullOrEmpty(segmentQualifier2) && Int32.TryParse(segmentQualifier2, out segSubCustomerId))
                                {
                                    master.ShipMasterCustomerId = segmentQualifier1;
                                    master.ShipSubCustomerId = segSubCustomerId;
                                }
                                else
                                {
                                    master.ShipMasterCustomerId = item.MasterCustomerId;
                                    master.ShipSubCustomerId = item.SubCustomerId;
                                }

                                _logger.Debug("setting default responses as setting ship master customer id might add bad address and other validation issues");
                                ValidationHelpers.SetDefaultResponses(master.ValidationIssues);

                                if (master.ValidationIssues.Count > 0)
                                {
                                    if (master.ShipMasterCustomerId != item.MasterCustomerId ||
                                        master.ShipSubCustomerId != item.SubCustomerId)
                                    {
                                        _logger.Debug("customer ID was not set and could be due to validation issues like bad address etc., set the same again");

                                        master.ShipMasterCustomerId = item.MasterCustomerId;
                                        master.ShipSubCustomerId = item.SubCustomerId;
                                    }
                                }

                                // The same qualifiers, when valid, also become the bill-to
                                // customer, followed by another round of default responses.
                                if (!string.IsNullOrEmpty(segmentQualifier1) && !string.IsNullOrEmpty(segmentQualifier2) && Int32.TryParse(segmentQualifier2, out segSubCustomerId))
                                {
                                    master.BillMasterCustomerId = segmentQualifier1;
                                    master.BillSubCustomerId = segSubCustomerId;

                                    _logger.Debug("setting default responses as setting bill master customer id might add bad address and other validation issues");
                                    ValidationHelpers.SetDefaultResponses(master.ValidationIssues);
                                }
                            }

                            // The preferred currency is applied only when it differs after
                            // upper-casing and is in the order's currency list.
                            if (!String.IsNullOrEmpty(item.PreferredCurrency) && master.CurrencyCodeString != item.PreferredCurrency.ToUpper() && master.CurrencyCode.List.Contains(item.PreferredCurrency.ToUpper()))
                            {
                                master.CurrencyCodeString = item.PreferredCurrency.ToUpper();
                            }
                        }
                        else
                        {
                            // An existing order is used only when the fill returns exactly one
                            // order; otherwise master stays null and the next check throws.
                            masters.Fill(orderNumber);
                            if (masters.Count == 1)
                            {
                                master = masters[0];

                                if (master.CanBillPrimaryEmployer)
                                {
                                    _logger.Debug("Bill Primary Employer on the existing order is True");
                                }
                            }
                        }

                        if (master == null)
                        {
                            throw ValidationHelpers.CreateException("could not create new order master");
                        }

                        // Little risky but the work done is substantial and we want the user to validate the order before calling Save
                        master.DeferOrderCalculations = true;
                    }
                    else
                    {
                        // Later items reuse the same master, so every item goes onto one order.
                        master = masters[0];
                    }

                    // Taken before the add so that master.Details[linesCount] is the first line
                    // this item created, which relies on new lines being appended at the end.
                    int linesCount = master.Details.Count;

                    //add product to order or see whether it is a sub product with order line number specified
                    if (!String.IsNullOrEmpty(orderNumber) && item.OrderLineNumber > 0)
                    {
                        // Only when continuing an existing order does a cart item's own order line
                        // number say where the product is added.
                        master.AddSubProduct(item.ProductId, item.OrderLineNumber);
                    }
                    else if (item.RelatedWebShoppingCartItemId > 0 && item.RelatedWebShoppingCartItemId != item.WebShoppingCartItemId)
                    {
                        // The parent line is found by the cart item id written onto lines in an
                        // earlier pass; if none matches, the item is skipped without an error.
                        IOrderDetail relatedDetail = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.WebShoppingCartItemId == item.RelatedWebShoppingCartItemId).FirstOrDefault();
                        if (relatedDetail != null)
                        {

                            master.AddSubProduct(item.ProductId, relatedDetail.OrderLineNumber);

                                // For the "MemberJoin" workflow, the line just added under the
                                // parent with the same product is found; if it is an "MBR" line
                                // other than "IC" and its membership group is zip-linked,
                                // AlwaysRenewFlag is set to true. The schema's insert read-only
                                // setting is saved, cleared for the write, then put back.
                                if (!String.IsNullOrEmpty(item.WorkflowName) && item.WorkflowName.Equals("MemberJoin", StringComparison.InvariantCultureIgnoreCase))
                                {
                                    var parent = master.Details.FindAll("RelatedLineNumber", relatedDetail.OrderLineNumber);
                                    var parentItem = parent.Cast<IOrderDetail>().Where(a => a.ProductId == item.ProductId).FirstOrDefault();
                                    if (parentItem != null)
                                    {
                                        if (parentItem.Subsystem.Equals("MBR", StringComparison.InvariantCultureIgnoreCase)
                                            && !parentItem.LineTypeCodeString.Equals("IC", StringComparison.InvariantCultureIgnoreCase))
                                        {
                                            if (parentItem.Product.MembershipProduct.MembershipGroupDetail.ZipLinkedFlag)
                                            {
                                                //turn off readonly so we can set flag
                                                bool isreadOnly = parentItem.Schema["AlwaysRenewFlag"].IsReadOnly.OnInsert;
                                                parentItem.Schema["AlwaysRenewFlag"].IsReadOnly.OnInsert = false;
                                                parentItem.AlwaysRenewFlag = true;

                                                //now set back to readonly
                                                parentItem.Schema["AlwaysRenewFlag"].IsReadOnly.OnInsert = isreadOnly;
                                            }
                                        }
                                    }
                                }

                        }
                    }
                    else
                    {
                        // Main products are added with the cart item's ship-to customer.
                        master.AddProduct(item.ProductId, item.ShipMasterCustomerId, item.ShipSubCustomerId);
                    }

                    //check to see if any order line is invalid, like significant dependencies. then remove those and re-add them
                    if (master.IsDirtyLineExists)
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("Some lines are invalid. Removing them by calling master.RemoveDirtyOrderLines()");
                            _logger.Debug("Number of Validation Issues BEFORE: {0}", master.ValidationIssues.Count);
                        }

                        // we will lose the validation issue for item being deleted so add a substitute.
                        transferValidationIssuesFromDeletingLinesToMaster(master);

                        // Must follow the transfer above, since the issues are read from the lines
                        // this call removes.
                        master.RemoveDirtyOrderLines();

                        if (_logger.IsDebugEnabled) _logger.Debug("Number of Validation Issues AFTER: {0}", master.ValidationIssues.Count);
                    }

                    _logger.Debug("setting default responses as setting product id might add bad address and other validation issues");
                    // Default responses are set after every add, not only for valid lines.
                    ValidationHelpers.SetDefaultResponses(master.ValidationIssues);


                    // When the add produced no line, or its line was removed as dirty, the count
                    // does not grow and none of the cart values, badges or answers are copied.
                    if (master.Details.Count > linesCount)
                    {
                        detail = master.Details[linesCount];

                        // Cart values are copied only onto a valid line; the questionnaire block
                        // further down runs for any new line.
                        if (detail.IsLineValid)
                        {
                            if (_logger.IsDebugEnabled) _logger.Debug("Added order line with product id {0} and subsystem {1}", item.ProductId.ToString(), item.Subsystem);

                            //fill properties if not already default
                            if (!String.IsNullOrEmpty(item.ShipMasterCustomerId)
                                && (item.ShipMasterCustomerId != detail.ShipMasterCustomerId
                                    || item.ShipSubCustomerId != detail.ShipSubCustomerId))
                            {
                                //NOTE: IF YOU ARE SETTING SHIP MASTER CUSTOMER ID YOU MAY ALSO HAVE TO UPDATE BILL TO THE SAME WAY IF BILL TO SAME AS SHIP TO IS SELECTED

                                detail.ShipMasterCustomerId = item.ShipMasterCustomerId;
                                // The preferred currency is applied again here, but only for items
                                // whose ship-to differs from the line's.
                                detail.ShipSubCustomerId = item.ShipSubCustomerId;

                                _logger.Debug("setting default responses as setting ship master customer id might add bad address and other validation issues");
                                ValidationHelpers.SetDefaultResponses(master.ValidationIssues);


                                if (!String.IsNullOrEmpty(item.PreferredCurrency) && master.CurrencyCodeString != item.PreferredCurrency.ToUpper() && master.CurrencyCode.List.Contains(item.PreferredCurrency.ToUpper()))
                                {
                                    master.CurrencyCodeString = item.PreferredCurrency.ToUpper();
                                }

                            }

                            // Quantity changes only for a positive cart quantity that differs; 0
                            // keeps the line's quantity.
                            if (item.Quantity > 0 && item.Quantity != detail.OrderQuantity)
                            {
                                if (_logger.IsDebugEnabled) _logger.Debug("order quantity changed. old quantity {0}, new quantity {1}", detail.OrderQuantity.ToString(), item.Quantity.ToString());

                                detail.OrderQuantity = item.Quantity;
                            }

                            if (!String.IsNullOrEmpty(item.RateStructure))
                            {
                                // A cart rate structure fills in only an empty one; a rate
                                // structure already on the line is kept.
                                if (String.IsNullOrEmpty(detail.RateStructureString))
                                {
                                    if (_logger.IsDebugEnabled) _logger.Debug("setting default rate structure {0}", item.RateStructure);

                                    detail.RateStructureString = item.RateStructure;
                                }
                            }

                            // A rate code is applied only when it differs and the line's rate code
                            // list contains it.
                            if (!String.IsNullOrEmpty(item.RateCode) && detail.RateCodeString != item.RateCode && detail.RateCode.List.Contains(item.RateCode))
                            {
                                detail.RateCodeString = item.RateCode;

                                if (_logger.IsDebugEnabled) _logger.Debug("set rate code to: {0}", detail.RateCodeString);
                                
                            }

                            // A positive cart amount replaces the display unit price; zero or less
                            // keeps the price the line already has.
                            if (item.Amount > decimal.Zero)
                            {
                                detail.DisplayUnitPrice = item.Amount;
                            }


                            detail.RenewToCCFlag = item.AlwaysRenewFlag;
                            // This id links the order line back to its cart item; later passes,
                            // getCartItem, saveOrderIfPaymentNotRequired and
                            // UpdateOrderRelatedInfo all find the cart data through it.
                            detail.WebShoppingCartItemId = item.WebShoppingCartItemId;
                            addBadges(detail, item.ShoppingCartBadges);
                            addDCDFiles(detail);

                            if (string.Equals(detail.Subsystem, "INV", StringComparison.InvariantCultureIgnoreCase))
                            {
                                // For "INV" lines the rate's default ship via wins when set;
                                // otherwise the web default for domestic or foreign shipping is
                                // used. Either way the code is applied only when web-available.
                                string shipviacode = IsShipViaCodeDefinedAtProductRate(detail) ? detail.RateCodeItem.DefaultShipViaCodeString : ShipViaForWeb(detail);

                                if (!string.IsNullOrWhiteSpace(shipviacode))
                                {
                                    IApplicationCode shipViaCode = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("ORD", "SHIP_VIA", shipviacode);
                                    if (shipViaCode != null && shipViaCode.AvailableToWebFlag)
                                    {
                                        detail.ShipViaCodeString = shipviacode;
                                    }
                                    else
                                    {
                                        _logger.Warn("ship via code {0} is not web enabled", shipviacode);
                                    }
                                }
                            }

                            if (!String.IsNullOrEmpty(item.AppealCode))
                            {
                                detail.Appeal = item.AppealCode;
                            }

                            if (!String.IsNullOrEmpty(item.PayFrequencyCode))
                            {

                                //for pledge payments and future payments - create the payment schedule - and set periods to request parm if greater than zero

                                if (item.PledgePeriods > 0)
                                {
                                    // With pledge periods above 0 the schedule is created with
                                    // that count; otherwise the shorter overload is used. Both
                                    // pass DateTime.MinValue as the date argument.
                                    detail.CreatePaymentSchedule(item.PayFrequencyCode, DateTime.MinValue, item.PledgePeriods, 0);
                                }
                                else
                                {
                                    detail.CreatePaymentSchedule(item.PayFrequencyCode, DateTime.MinValue);
                                }
                            }

                            // The recurring and anonymous flags are always copied, so cart values
                            // overwrite the line's; the text fields are copied only when
                            // non-empty.
                            if ((detail.Subsystem == "FND") && (detail.OrderFundRaisingDetail != null))
                            {
                                //All other properties are in the OrderFundRaisingDetail
                                detail.OrderFundRaisingDetail.RecurringGiftFlag = item.RecurringGiftFlag;
                                detail.OrderFundRaisingDetail.AnonymousFlag = item.AnonymousFlag;

                                if (!String.IsNullOrEmpty(item.TributeTypeCode))
                                {
                                    detail.OrderFundRaisingDetail.TributeTypeCodeString = item.TributeTypeCode;
                                }
                                if (!String.IsNullOrEmpty(item.InTributeToDescription))
                                {
                                    detail.OrderFundRaisingDetail.InTributeToDescription = item.InTributeToDescription;
                                }
                                if (!String.IsNullOrEmpty(item.ListDonorAs))
                                {
                                    detail.OrderFundRaisingDetail.ListDonorAs = item.ListDonorAs;
                                }
                                if (!String.IsNullOrEmpty(item.MatchingGiftCompanyName))
                                {
                                    detail.OrderFundRaisingDetail.MatchingGiftCompanyName = item.MatchingGiftCompanyName;
                                }
                                if (!String.IsNullOrEmpty(item.MatchingGiftEmployeeName))
                                {
                                    detail.OrderFundRaisingDetail.MatchingGiftEmployeeName = item.MatchingGiftEmployeeName;
                                }
                            }

                            _logger.Debug("finally set default responses");
                            // Copying these values can raise further issues, so default responses
                            // are set once more at the end.
                            ValidationHelpers.SetDefaultResponses(master.ValidationIssues);

                        }


                        // Answers are copied only when the line has none yet, so a line that
                        // already holds answers does not get a second set.
                        if (item.CartItemQuestionnaires != null && item.CartItemQuestionnaires.Count > 0 && detail.OrderQuestions.Count == 0)
                        {
                            foreach (IWebShoppingCartItemQuestionnaire item1 in item.CartItemQuestionnaires)
                            {
                                IApplicationQuestionAnswer itemQA = detail.OrderQuestions.AddNew();
                                itemQA.AnswerDate = item1.AnswerDate;
                                itemQA.AnswerSubcode = item1.AnswerSubcode;
                                itemQA.AnswerText = item1.AnswerText;
                                itemQA.ProductId = item1.ProductId;
                                itemQA.QuestionText = item1.QuestionText;
                                itemQA.ApplicationQuestionId = item1.ApplicationQuestionId;
                                itemQA.CustomerResponseDate = item1.CustomerResponseDate;
                                itemQA.MasterCustomerId = item.MasterCustomerId;
                                itemQA.SubCustomerId = item.SubCustomerId;
                                itemQA.ProductUniqueId = item1.UniqueId;
                                itemQA.QuestionResponseSeq = item1.QuestionResponseSeq;
                            }
                        }
                      
                    }
                }
            }
        }

        /// <summary>
        /// Returns the organization unit's web domestic ship via when the line's ship country is in
        /// its domestic list, else the web foreign one. It reads the first cached organization unit
        /// and returns empty when there is none or the line has no ship address.
        /// </summary>
        private static string ShipViaForWeb(IOrderDetail oDetail)
        {
            string shipViaCode = String.Empty;
            IApplicationOrganizationUnits orgUnits = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnits(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            if (orgUnits.Count > 0 && oDetail.ShipAddress != null)
            {
                IOrderDomesticShipCountry countryCode =
                    orgUnits[0].OrderDomesticShipCountries.Cast<IOrderDomesticShipCountry>()
                               .FirstOrDefault(c => c.CountryCode == oDetail.ShipAddress.CountryCodeString);
                shipViaCode = countryCode != null
                                  ? orgUnits[0].WebDomesticShipViaString
                                  : orgUnits[0].WebForeignShipViaString;
            }
            return shipViaCode;
        }

        private static bool IsShipViaCodeDefinedAtProductRate(IOrderDetail oDetail)
        {
            // True only when the line has a rate item whose default ship via is non-blank.
            return oDetail.RateCodeItem != null &&
                   !string.IsNullOrWhiteSpace(oDetail.RateCodeItem.DefaultShipViaCodeString);
        }

        /// <summary>
        /// Adds every product file id to an "ECD" line at once, without the validity date checks
        /// used for display, and only when the line has no DCD info yet, so repeated calls do not
        /// add the files twice.
        /// </summary>
        private static void addDCDFiles(IOrderDetail detail)
        {
            if (detail.Subsystem == "ECD" && detail.Product != null && detail.Product.DCDFiles.Count > 0
                && detail.DCDInfoList.Count == 0)
            {
                _logger.Debug("adding DCD Files");

                long[] DCDFileIDs = new long[detail.Product.DCDFiles.Count];

                if (_logger.IsDebugEnabled) _logger.Debug("DCD Files count is {0}", DCDFileIDs.Length.ToString());

                for (int i = 0; i < detail.Product.DCDFiles.Count; i++)
                {
                    DCDFileIDs[i] = detail.Product.DCDFiles[i].FileId;

                    if (_logger.IsDebugEnabled) _logger.Debug("adding file ID {0}", DCDFileIDs[i].ToString());
                }

                detail.AddDCDFiles(DCDFileIDs);
            }
        }


        /// <summary>
        /// Replaces the line's badges with the cart's when the cart has any; with no cart badges
        /// the line keeps its existing badges. ValidateCode is turned off on each badge's type
        /// before the code is set. Only "MTG" lines whose product type is "BADGE" mark badges as
        /// paid.
        /// </summary>
        private static void addBadges(IOrderDetail detail, IWebShoppingCartItemBadges badges)
        {
            if (detail != null && badges != null && badges.Count > 0)
            {
                if (_logger.IsDebugEnabled) _logger.Debug("badges count before adding any from shopping cart badge {0}", badges.Count);

                if (detail.Badges.Count > 0)
                {
                    _logger.Debug("deleting default badges");

                    //Remove existing Badges to ensuring positive behavior in matching with the cart, e.g., Change Fest Order
                    detail.Badges.RemoveAll();
                }

                foreach (IWebShoppingCartItemBadge badge in badges)
                {
                    if (_logger.IsDebugEnabled) _logger.Debug("adding {0} badge", badge.BadgeTypeCodeString);
                    
                    bool isMeetingBadge = string.Equals(detail.Subsystem, "MTG", StringComparison.InvariantCultureIgnoreCase)
                                          && string.Equals(detail.ProductTypeCodeString, "BADGE", StringComparison.InvariantCultureIgnoreCase);

                    IOrderDetailBadge detailBadge = detail.Badges.AddNew();

                    detailBadge.BadgeTypeCode.ValidateCode = false;
                    detailBadge.BadgeTypeCodeString = badge.BadgeTypeCodeString;
                    detailBadge.PaidFlag = isMeetingBadge;
                    detailBadge.FirstName = badge.FirstName;
                    detailBadge.FullName = badge.FullName;
                    detailBadge.CompanyName = badge.CompanyName;
                    detailBadge.City = badge.City;
                    detailBadge.State = badge.State;
                    detailBadge.PostalCode = badge.PostalCode;
                    detailBadge.CountryCodeString = badge.CountryCode;
                    detailBadge.Nickname = badge.NickName;
                    detailBadge.LastName = badge.LastName;
                    detailBadge.PrimaryJobTitle = badge.JobTitle;
                }
            }
        }

        /// <summary>
        /// Lists membership subscription benefits as components of a membership line. A saved line
        /// reads the order's subscriptions that are not opted out and belong to the line's ship-to
        /// customer. An unsaved line with a cart item reads cart sub-items under it that are
        /// flagged as benefits and not opted out. An unsaved line without a cart item runs no
        /// query.
        /// </summary>
        private static void addMembershipSubscriptions(bool newLine, long shoppingCartItemID, string orderNumber, int orderLineNumber, EntityCollection<ShoppingCartOrderComponent> components)
        {
            StringBuilder sb = new StringBuilder();

            if (!newLine)
            {
                sb.AppendLine("SELECT PRODUCT.PRODUCT_ID, PRODUCT.SHORT_NAME FROM	ORDER_MBR_SUBSCRIPTION INNER JOIN PRODUCT ON PRODUCT.PRODUCT_ID = ORDER_MBR_SUBSCRIPTION.SUB_PRODUCT_ID ");
                sb.AppendLine("INNER JOIN ORDER_DETAIL ON ORDER_DETAIL.ORDER_NO = ORDER_MBR_SUBSCRIPTION.ORDER_NO AND ORDER_DETAIL.ORDER_LINE_NO = ORDER_MBR_SUBSCRIPTION.ORDER_LINE_NO ");
                sb.AppendLine("AND SHIP_MASTER_CUSTOMER_ID = ORDER_MBR_SUBSCRIPTION.MASTER_CUSTOMER_ID AND SHIP_SUB_CUSTOMER_ID = ORDER_MBR_SUBSCRIPTION.SUB_CUSTOMER_ID ");
                sb.AppendLine("WHERE ORDER_MBR_SUBSCRIPTION.OPTED_OUT_FLAG = 'N' AND ORDER_MBR_SUBSCRIPTION.ORDER_NO = ");
                sb.AppendLine(CALNENIX.Common.Functions.QuoteString(orderNumber));
                sb.AppendLine(" AND ORDER_MBR_SUBSCRIPTION.ORDER_LINE_NO = ");
                // The line number is an int, so appending its text keeps the SQL numeric; the
                // order number goes through QuoteString.
                sb.AppendLine(orderLineNumber.ToString());
            }
            else if (shoppingCartItemID > 0)
            {
                sb.AppendLine("SELECT PRODUCT.PRODUCT_ID, PRODUCT.SHORT_NAME FROM WEB_SHOPPING_CART_ITEM INNER JOIN PRODUCT ON PRODUCT.PRODUCT_ID = WEB_SHOPPING_CART_ITEM.PRODUCT_ID ");
                sb.AppendLine("WHERE WEB_SHOPPING_CART_ITEM.WEB_SHOPPING_CART_ITEM_ID <> WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID ");
                sb.AppendLine("AND WEB_SHOPPING_CART_ITEM.MBR_SUB_BENEFIT_FLAG = 'Y' AND WEB_SHOPPING_CART_ITEM.OPTED_OUT_FLAG = 'N' AND WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID = ");
                sb.AppendLine(shoppingCartItemID.ToString());
            }

            // The builder stays empty only when the line is unsaved and has no cart item, and then
            // no request is sent.
            if (!String.IsNullOrEmpty(sb.ToString()))
            {
                SimpleRequest req = new SimpleRequest("GET_MBR_SUB_BENEFIT", sb.ToString());


                if (_logger.IsDebugEnabled) _logger.Debug("getting membership subscription benefit. sql is {0}", sb.ToString());

                CALNENIX.DataAccess.RequestSet reqSet = new CALNENIX.DataAccess.RequestSet();
                reqSet.Add(req);

                IResultSet result = CALNENIX.Global.App.GetData(reqSet);
                                
                DataSet ds = result.Unpack();

                if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
                {
                    foreach (DataRow dr in ds.Tables[0].Rows)
                    {
                        if (_logger.IsDebugEnabled) 
                        {
                            _logger.Debug("adding component product id:{0}", dr["PRODUCT_ID"].ToString());
                            _logger.Debug("adding component descriptiong {0}", dr["SHORT_NAME"].ToString());
                        }

                        // Ids that don't parse as a long are dropped by addComponent.
                        addComponent(components, dr["PRODUCT_ID"].ToString(), dr["SHORT_NAME"].ToString());                        
                    }
                }
            }
        }
        private static void addComponentsForLine(int parentLine, IOrderDetails details, ShoppingCartOrderDetail line)
        {
            foreach (IOrderDetail dtl in details.Cast<IOrderDetail>().Where(dtl => dtl.LineTypeCodeString == "IC" && dtl.RelatedLineNumber == parentLine && dtl.RelatedLineNumber != dtl.OrderLineNumber).ToList())
            {
                string description = dtl.Description;
                if (dtl.Subsystem == "INV" && dtl.LineStatusCodeString == "B")
                {
                    if (dtl.Product == null
                        || dtl.Product.InventoryProduct == null
                        || dtl.Product.InventoryProduct.PreorderAvailableDate == DateTime.MinValue
                        || dtl.Product.InventoryProduct.PreorderAvailableDate <= CALNENIX.Global.ServerDateTime.Date)
                    {
                        description += "(Backordered)";
                    }
                    else
                    {
                        description += "(Pre-ordered)";
                    }
                }

                if (dtl.Subsystem == "MTG" && dtl.LineStatusCodeString == "W")
                {
                    description += "(Waitlisted)";
                }

                bool isDCDFileAdded = false;

                if (dtl.Subsystem == "ECD" && dtl.Product != null && dtl.Product.DCDFiles.Count > 0)
                {
                    _logger.Debug("adding digital content file information");

                    foreach (var file in dtl.Product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => (fileComponent.ValidFrom <= CALNENIX.Global.App.ServerDateTime.Date || (fileComponent.ValidFrom > CALNENIX.Global.App.ServerDateTime.Date && IsDCDPreorder(dtl))) && (fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo >= CALNENIX.Global.App.ServerDateTime.Date) && fileComponent.DisplayCopyrightFlag && !String.IsNullOrEmpty(fileComponent.CopyrightText)).ToList())
                    {
                        if (isDCDFileAdded)
                        {
                            addDCDFile(line.DCDFiles, file.FileId, file.FileName, string.Empty, file.DisplayCopyrightFlag, file.CopyrightText);
                        }
                        else
                        {
                            addDCDFile(line.DCDFiles, file.FileId, file.FileName, description, file.DisplayCopyrightFlag, file.CopyrightText);
                        }

                        //set it to indicate that we have atleast one. So that we won't include DCD in the component section.
                        isDCDFileAdded = true;
                    }

                    //if there is no DCD files with DisplayCopyrightFlag set then take the first one 
                    if (!isDCDFileAdded)
                    {
                        // This fallback uses only files already valid today, without the preorder
                        // allowance of the first pass, and the break keeps just the first match.
                        var dcdsWithoutCopyrightFlag = dtl.Product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => fileComponent.ValidFrom <= CALNENIX.Global.App.ServerDateTime.Date && (fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo >= CALNENIX.Global.App.ServerDateTime.Date) && (!fileComponent.DisplayCopyrightFlag || String.IsNullOrEmpty(fileComponent.CopyrightText))).ToList();
                        foreach (IDigitalContentDeliverySetup file in dcdsWithoutCopyrightFlag)
                        {
                            addDCDFile(line.DCDFiles, file.FileId, file.FileName, description, file.DisplayCopyrightFlag, file.CopyrightText);

                            isDCDFileAdded = true;

                            break;
                        }
                    }
                }

                if (!isDCDFileAdded)
                {
                    _logger.Debug("adding component to list");

                    addComponent(line.Components, dtl.ProductId.ToString(), description);
                }
            }
        }

        /// <summary>
        /// Sums what is owed on an order in actual currency. A renewal or new line with payment
        /// schedules adds its pending schedules due by today, matching "PENDING" in any case. A
        /// saved line in a renewal without schedules adds its total plus its transactions of types
        /// "1", "2" and "3", so 100 with a type "3" transaction of -30 adds 70. A new line without
        /// schedules adds its total. Saved lines outside renewals add LineBalanceAmount.
        /// </summary>
        public static decimal GetOrderActualBalace(IOrderMaster oMaster, bool isRenewal = false)
        {
            decimal balance = 0;
            foreach (IOrderDetail oDetail in oMaster.Details)
            {
                if (isRenewal || oDetail.IsNewObjectFlag)
                {
                    if (oDetail.PaymentSchedules.Count > 0)
                    {
                        foreach (IOrderPaymentSchedule orderSchedule in oDetail.PaymentSchedules)
                        {
                            if (orderSchedule.DueDate.Date <= CALNENIX.Global.ServerDateTime.Date && orderSchedule.PaymentStatusCodeString.Equals("PENDING", StringComparison.InvariantCultureIgnoreCase))
                            {
                                balance += orderSchedule.ActualDueAmount;
                            }

                        }
                    }
                    else if (!oDetail.IsNewObjectFlag)
                    {
                        decimal amount = 0;
                        foreach (object item in oDetail.OrderTransactions)
                        {
                            IARTransaction trans = item as IARTransaction;
                            if (trans.TransactionTypeCodeString.Equals("1") || trans.TransactionTypeCodeString.Equals("2") || trans.TransactionTypeCodeString.Equals("3"))
                            {
                                amount = amount + trans.ActualAmount;
                            }
                        }

                        balance += oDetail.ActualTotalAmount + amount;
                    }
                    else
                    {
                        balance += oDetail.ActualTotalAmount;
                    }
                }
                else
                {
                    balance += oDetail.LineBalanceAmount;
                }

            }
            return balance;
        }

        /// <summary>
        /// Adjusts the PO number for web orders. If any line is bill-me and the PO number is "WEB
        /// PO", it is cleared. Otherwise, when the order has issues, the PO number is set to "WEB
        /// PO" and missing-property issues whose key ends in ":PONumber" are removed. With no
        /// bill-me line and no issues nothing changes.
        /// </summary>
        public static void handlePONumberRequiredIssue(IOrderMaster master)
        {
            _logger.Trace("inside handlePONumberRequiredIssue");

            if (master != null)
            {
                //if bill me later, that means they want us to generate a PO; so, clear
                //out the sucker that we set so that the obnora app invoice can kick in and do this
                //for us.
                bool billMeLaterExists = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsBillMe).FirstOrDefault() != null;

                if (_logger.IsDebugEnabled) _logger.Debug("handlePONumberRequiredIssue ValidationIssues.Count is: {0}", master.ValidationIssues.Count.ToString());
                
                if (billMeLaterExists)
                {
                    _logger.Debug("bill Me Laster Exists");

                    if (master.PONumber == "WEB PO")
                    {
                        _logger.Debug("clearing PO NUMBER");
                    
                        master.PONumber = string.Empty;
                        if (_logger.IsDebugEnabled) _logger.Debug("order master PO NUMBER is: {0}", master.PONumber);
                        
                    }
                }
                else if(master.ValidationIssues.Count > 0)
                {
                    //ok, it's possible that we set the value above but we didn't make it into a real order somehow; restore
                    //the default setting, in the event that there are other issues with the order that
                    //require a PO#
                    master.PONumber = "WEB PO";

                    //now, we need to remove any PO Number missing issues if present
                    for (int i = master.ValidationIssues.Count - 1; i >= 0; i--)
                    {
                        // Walking the list from the end means removing an entry does not shift the
                        // entries still to be checked.
                        if (master.ValidationIssues[i] is CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue
                            && master.ValidationIssues[i].Key.EndsWith(":PONumber"))
                        {
                            if (_logger.IsDebugEnabled) _logger.Debug("removing issue {0}", i.ToString());

                            master.ValidationIssues.Remove(master.ValidationIssues[i]);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Each issue on a dirty line is raised again on the master through GenericWarningForWeb,
        /// tagged with the line's product id, or with its Guid when the product id is 0 or less.
        /// </summary>
        private static void transferValidationIssuesFromDeletingLinesToMaster(IOrderMaster master)
        {
            foreach (IOrderDetail detail in master.Details)
            {
                if (detail.IsLineDirty)
                {
                    foreach (CALNENIX.API.Core.Validation.IIssue issue in detail.ValidationIssuesForMe)
                    {
                        string productID = string.Empty;
                        if (detail.ProductId > 0)
                        {
                            productID = detail.ProductId.ToString();
                        }
                        else
                        {
                            productID = detail.Guid;
                        }

                        CALNENIX.API.Base.OrderInfo.GenericWarningForWeb.Assert(true, master, productID, issue.Message, string.Empty);
                    }
                }
            }
        }

        // return true if payment not required, false if payment required
        public static bool saveOrderIfPaymentNotRequired(IBocStateProvider StateMgr, IOrderMasters masters, string sessionStateKey, out string newLineNumbers)
        {
            // Reset first, so callers get an empty list whenever nothing is saved.
            newLineNumbers = string.Empty;

            if (_logger.IsDebugEnabled) _logger.Debug("in saveOrderIfPaymentNotRequired: {0}", masters.IsValid());

            //We need to set UseOnlyNewLinesForWebBillMeNow here as the saving will remove childless MBR so we will lose the reference to the parent MBR
            masters[0].UseOnlyNewLinesForWebBillMeNow(true);

            // Saves only a valid single order that needs no payment now: billed to the primary
            // employer, or with a zero web bill-me-now amount. The new line numbers are collected
            // as a comma list such as "3,4", along with the first positive cart item id. After a
            // successful save, cart data is copied to order tables, the session key is blanked and
            // the cart rows are deleted; true is returned only in that case.
            if (masters != null && masters.IsValid() && masters.Count == 1)
            {
                if (masters[0].IsBilledToPrimaryEmployer == true || masters[0].TotalWebBillMeNowOrderAmount == decimal.Zero)
                {
                    // The order was built with NotReadyToSaveFlag set; it is cleared only on this
                    // path, right before the save.
                    masters.NotReadyToSaveFlag = false;

                    long firstNewWebShoppingCartItemID = 0;

                    // Collected before Save, while these lines still report IsNewObjectFlag; the
                    // first cart item id is what removeShopingCartItems uses to find the cart rows
                    // to delete.
                    foreach (IOrderDetail detail in ((IOrderMaster)masters[0]).Details.Cast<IOrderDetail>().Where(detail => detail.IsNewObjectFlag).ToList())
                    {
                        if (string.IsNullOrEmpty(newLineNumbers))
                        {
                            newLineNumbers = detail.OrderLineNumber.ToString();
                        }
                        else
                        {
                            newLineNumbers = newLineNumbers + "," + detail.OrderLineNumber.ToString();
                        }

                        if ((firstNewWebShoppingCartItemID == 0) && (detail.WebShoppingCartItemId > 0))
                        {
                            firstNewWebShoppingCartItemID = detail.WebShoppingCartItemId;
                        }
                    }

                    if (_logger.IsDebugEnabled) _logger.Debug("new lines are {0}", newLineNumbers);

                    if (masters.Save())
                    {
                        if (masters.Count == 1)
                        {
                            UpdateOrderRelatedInfo(masters[0]);
                        }

                        _logger.Debug("order is saved. clearing session state order");
                        // An empty string is stored rather than the key removed, so later reads of
                        // this key return that empty string.
                        StateMgr.Set(sessionStateKey, String.Empty);
                        StateMgr.Save();

                        _logger.Debug("order is saved. remove shopping cart order irrespective of whether receipt gets saved or not");
                        // Runs only after the order saved; without a positive cart item id nothing
                        // is deleted.
                        removeShopingCartItems(firstNewWebShoppingCartItemID, masters.WorkflowId, masters.WorkflowName, masters.SegmentQualifier1, masters.SegmentQualifier2);

                        return true;
                    }
                    else
                    {
                        _logger.Debug("save zero dollar order failed.");
                    }
                }
            }

            return false;
        }

        /// <summary>
        /// Deletes the cart rows that share organization, organization unit and customer with the
        /// given cart item, leaving out wish-list items and children of wish-list parents. Each
        /// non-empty workflow or segment value must match on both the given item and the deleted
        /// row; if all four are empty, only rows whose four columns are all NULL are deleted. The
        /// given item's row matches itself and goes too when it meets the other conditions. An id
        /// of 0 or less does nothing.
        /// </summary>
        public static void removeShopingCartItems(long shoppingcartItemID, string workflowId, string workflowName, string segmentQualifier1, string segmentQualifier2)
        {
            if (_logger.IsDebugEnabled) _logger.Debug("inside removeShopingCartItems with id {0}", shoppingcartItemID.ToString());
            bool allNull = true;
            if (shoppingcartItemID > 0)
            {
                StringBuilder sb = new StringBuilder();
                sb.AppendLine("DELETE CART ");
                sb.AppendLine("FROM WEB_SHOPPING_CART_ITEM CART ");
                sb.AppendLine("INNER JOIN WEB_SHOPPING_CART_ITEM SAVED ON CART.ORG_ID = SAVED.ORG_ID AND CART.ORG_UNIT_ID = SAVED.ORG_UNIT_ID ");
                sb.AppendLine("AND CART.MASTER_CUSTOMER_ID = SAVED.MASTER_CUSTOMER_ID AND CART.SUB_CUSTOMER_ID = SAVED.SUB_CUSTOMER_ID ");
                sb.AppendLine("WHERE (CASE WHEN CART.RELATED_WEB_SHOPPING_CART_ITEM_ID = 0 THEN CART.WISH_LIST_FLAG ELSE (SELECT PARENT_CART.WISH_LIST_FLAG ");
                // Append rather than AppendLine, but the text ends with a space, so the next
                // condition still starts as a separate token.
                sb.Append("FROM WEB_SHOPPING_CART_ITEM PARENT_CART WHERE PARENT_CART.WEB_SHOPPING_CART_ITEM_ID = CART.RELATED_WEB_SHOPPING_CART_ITEM_ID) END) = 'N' ");

                if (!string.IsNullOrEmpty(workflowId))
                {
                    sb.AppendLine("AND SAVED.WORKFLOW_ID = CART.WORKFLOW_ID AND SAVED.WORKFLOW_ID = ");
                    sb.AppendLine(CALNENIX.Common.Functions.QuoteString(workflowId));
                    allNull = false;
                }

                if (!string.IsNullOrEmpty(workflowName))
                {
                    sb.AppendLine("AND SAVED.WORKFLOW_NAME = CART.WORKFLOW_NAME AND SAVED.WORKFLOW_NAME = ");
                    sb.AppendLine(CALNENIX.Common.Functions.QuoteString(workflowName));
                    allNull = false;
                }

                if (!string.IsNullOrEmpty(segmentQualifier1))
                {
                    sb.AppendLine("AND SAVED.SEGMENT_QUALIFIER1 = CART.SEGMENT_QUALIFIER1 AND SAVED.SEGMENT_QUALIFIER1 = ");
                    sb.AppendLine(CALNENIX.Common.Functions.QuoteString(segmentQualifier1));
                    allNull = false;
                }

                if (!string.IsNullOrEmpty(segmentQualifier2))
                {
                    sb.AppendLine("AND SAVED.SEGMENT_QUALIFIER2 = CART.SEGMENT_QUALIFIER2 AND SAVED.SEGMENT_QUALIFIER2 = ");
                    sb.AppendLine(CALNENIX.Common.Functions.QuoteString(segmentQualifier2));
                    allNull = false;
                }

                if (allNull)
                {
                    sb.AppendLine("AND CART.WORKFLOW_ID IS NULL AND CART.WORKFLOW_NAME IS NULL AND CART.SEGMENT_QUALIFIER1 IS NULL AND CART.SEGMENT_QUALIFIER2 IS NULL ");
                }

                sb.AppendLine(" AND SAVED.WEB_SHOPPING_CART_ITEM_ID = ");
                sb.AppendLine(shoppingcartItemID.ToString());
                
                SimpleRequest req = new SimpleRequest("DELETE_SHOPPING_CART", sb.ToString());
                
                if (_logger.IsDebugEnabled) _logger.Debug("delete shppping cart item sql is {0}", sb.ToString());
                
                CALNENIX.DataAccess.RequestSet reqSet = new CALNENIX.DataAccess.RequestSet();
                reqSet.Add(req);

                // The delete goes through GetData and its result is not read, so the number of
                // rows removed is not checked here.
                CALNENIX.Global.App.GetData(reqSet);
            }
        }

		/// <summary>
		/// For saved lines that came from cart items, copies cart-side data into order tables:
		/// membership opt-outs for "MBR" lines and nomination links for "MISC" lines. Question
		/// answers are updated only once, for the first line that has a questionnaire, with that
		/// line's cart item id and line number.
		/// </summary>
		public static void UpdateOrderRelatedInfo(IOrderMaster master)
        {
            _logger.Debug("inside updateOrderRelatedInfo");

            bool updateQuestions = false;

            foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(dtl => dtl.WebShoppingCartItemId > 0).ToList())
            {
                if (detail.Subsystem == "MBR")
                {
                    UpdateMemberSubscriptions(detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber);
                }

                if (detail.Subsystem == "MISC")
                {
                    UpdateNominationInfo(detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber);
                }

                if (!updateQuestions && detail.QuestionnaireExist == true)
                {
                    updateQuestions = true;
                    UpdateQuestionAnswers(detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber);
                }
            }
        }

        /// <summary>
        /// Marks one line's order membership subscriptions as opted out, dated with the order date,
        /// when the matching benefit sub-item under the line's cart item was opted out in the cart.
        /// Only rows whose sub product matches such a cart sub-item change.
        /// </summary>
        private static void UpdateMemberSubscriptions(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            StringBuilder sb = new StringBuilder();

            sb.AppendLine("UPDATE OMS SET OMS.OPTED_OUT_FLAG = 'Y', OMS.OPTED_OUT_DATE = ORDER_DETAIL.ORDER_DATE FROM ORDER_MBR_SUBSCRIPTION OMS ");
            sb.AppendLine("INNER JOIN ORDER_DETAIL ON ORDER_DETAIL.ORDER_NO = OMS.ORDER_NO AND ORDER_DETAIL.ORDER_LINE_NO = OMS.ORDER_LINE_NO ");
            sb.AppendLine("INNER JOIN WEB_SHOPPING_CART_ITEM ON WEB_SHOPPING_CART_ITEM.PRODUCT_ID = OMS.SUB_PRODUCT_ID ");
            sb.AppendLine("WHERE WEB_SHOPPING_CART_ITEM.WEB_SHOPPING_CART_ITEM_ID <> WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID ");
            sb.AppendLine("AND WEB_SHOPPING_CART_ITEM.MBR_SUB_BENEFIT_FLAG = 'Y' AND WEB_SHOPPING_CART_ITEM.OPTED_OUT_FLAG = 'Y' AND ORDER_DETAIL.ORDER_NO = ");
            sb.AppendLine(CALNENIX.Common.Functions.QuoteString(orderNumber));
            sb.AppendLine(" AND ORDER_DETAIL.ORDER_LINE_NO = ");
            sb.AppendLine(orderLineNumber.ToString());

            sb.AppendLine(" AND WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID =");
            sb.AppendLine(shoppingCartItemID.ToString());

            SimpleRequest req = new SimpleRequest("UPDATE_MBR_SUB_BENEFIT", sb.ToString());
            _logger.Debug("updating membership subscription benefit. sql is {0}", sb.ToString());

            CALNENIX.DataAccess.RequestSet reqSet = new CALNENIX.DataAccess.RequestSet();
            reqSet.Add(req);

            CALNENIX.Global.App.GetData(reqSet);
        }

        private static void UpdateQuestionAnswers(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            // Runs the stored procedure with the cart item id, order number and order line number
            // as input parameters; no result is read.
            CALNENIX.SqlObjects.IStoredProcedureRequest req = new CALNENIX.SqlObjects.StoredProcedureRequest("usp_UpdateQuestionnaireWithOrderInfo");
            req.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("ip_web_shopping_cart_item_id", shoppingCartItemID, System.Data.ParameterDirection.Input));
            req.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("ip_order_no", orderNumber, System.Data.ParameterDirection.Input));
            req.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("ip_order_line_no", orderLineNumber, System.Data.ParameterDirection.Input));

            _logger.Debug("updating question answers for parameter {0},{1},{2}", shoppingCartItemID, orderNumber, orderLineNumber);

            CALNENIX.Global.App.Execute(new CALNENIX.SqlObjects.QueryRequest(req));

        }

        /// <summary>
        /// Links a saved order line to an award nomination held on its cart item. A cart item
        /// without a nomination id returns early. Otherwise the nomination gets the order number
        /// and line as its fee order and is saved, then a new order-line nomination record pointing
        /// at it is added and saved; both saves throw on failure.
        /// </summary>
        private static void UpdateNominationInfo(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            // First is taken without a count check, so a cart item must exist for this id.
            var shoppingCartItem = Collections.Get<IWebShoppingCartItems>(x => x.Fill(shoppingCartItemID)).First();
            if (shoppingCartItem.AwardNomineeNominationId == 0)
                return;

            var nomineeNominations = Collections.Get<IAwardNomineeNominations>(x => x.Fill(shoppingCartItem.AwardNomineeNominationId));
            var nomineeNomination = nomineeNominations.First();

            nomineeNomination.NominationFeeOrderNumber = orderNumber;
            nomineeNomination.NominationFeeOrderLineNumber = orderLineNumber;
            nomineeNominations.TrySaveAndThrowOnFail();

            var orderDetailNominations = Collections.Get<IOrderDetailAwardNominations>();
            IOrderDetailAwardNomination nomination = orderDetailNominations.AddNew();
            nomination.OrderNumber = orderNumber;
            nomination.OrderLineNumber = orderLineNumber;
            nomination.AwardNomineeNominationId = shoppingCartItem.AwardNomineeNominationId;
            nomination.IsNewObjectFlag = true;
            orderDetailNominations.TrySaveAndThrowOnFail();
        }

        /// <summary>
        /// Applies each comma-separated code to the first order. A code is looked up as a market
        /// code first and as a coupon only if that fails. A market code goes on the master and onto
        /// lines; a coupon goes on the master when its scope is order-level and onto lines
        /// otherwise. Lines are the given detail or, when it is null, every line of the order.
        /// Unknown, inactive or out-of-date codes are only logged.
        /// </summary>
        public static void setMarketCouponCode(string couponCodes, IOrderMasters masters, IOrderDetail detail)
        {

            _logger.Debug("Inside SetCouponCode");

            string[] cpnCodes = couponCodes.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
            string coupon;

          foreach (string cpnCode in cpnCodes)
            {
                // IsCouponOrderLevel is per-thread state written by recordExists. It is read
                // right after the lookup, on the same thread.
                IsCouponOrderLevel = false;

                coupon = string.Empty;

                // The market lookup selects a constant column, so recordExists leaves the
                // order-level flag false; only the coupon lookup can set it, and it must be read
                // before the next lookup resets it.
                if (recordExists(couponSQL("MKT_MARKET_MASTER", cpnCode)))
                {
                    coupon = "MarketCode";
                }

                if (string.IsNullOrEmpty(coupon) && recordExists(couponSQL("ORD_COUPON", cpnCode)))
                {

                    coupon = "CouponCode";
                }

                if (!string.IsNullOrEmpty(coupon))
                {
                    if (coupon == "MarketCode")
                    {
                        masters[0].MarketCode = cpnCode;  
                    }

                    // Any code that was found turns order calculations back on before codes are
                    // set on the lines below.
                    if (masters[0].DeferOrderCalculations)
                    {
                        masters[0].DeferOrderCalculations = false;
                    }

                    if (coupon == "CouponCode" && IsCouponOrderLevel)
                    {
                        masters[0].CouponCode = cpnCode;
                    }

                    // for each line we need to replace coupon with the market code. to avoid expensive save operation (like credit card authorization) don't save the order yet
                    // remove the coupon as well since if order does not reach save point charge user the full amount.
                    if (coupon == "MarketCode" || !IsCouponOrderLevel)
                    {
                        if (detail != null)
                        {
                            if (_logger.IsDebugEnabled) _logger.Debug("setting {0} {1} on order detail", coupon, cpnCode);

                            SetMarkeOrCouponToDetail(detail, cpnCode, coupon);
                        }
                        else
                        {
                            if (_logger.IsDebugEnabled) _logger.Debug("setting {0} {1} on all new order details", coupon, cpnCode);

                            // Every line, saved or new, is handed to SetMarkeOrCouponToDetail,
                            // which keeps the code only where it does not lower the line's
                            // discount.
                            foreach (IOrderDetail dtl in masters[0].Details.Cast<IOrderDetail>().Select(dtl => dtl).ToList())
                            {
                                SetMarkeOrCouponToDetail(dtl, cpnCode, coupon);
                            }
                        }
                    }
                }
                else
                {
                    _logger.Debug("coupon {0} not found. It is either inactive or not available today", cpnCode);
                }
            }
        }

        /// <summary>
        /// Sets a market code or coupon on one line and undoes it when it does not help. A market
        /// code is reverted when setting it cleared an existing code, removed an existing product
        /// discount id, or lowered the base unit discount: an original discount of 5 that becomes 3
        /// is reverted, while an equal one keeps the new code. A coupon is reverted when it cleared
        /// an existing coupon or the base coupon amount fell.
        /// </summary>
        private static void SetMarkeOrCouponToDetail(IOrderDetail detail, string code, string markeOrCoupon)
        {
            if (markeOrCoupon == "MarketCode")
            {
                string origMarketCode = detail.MarketCode;
                string origProductDiscountId = detail.ProductDiscountId;
                decimal origUnitDiscount = detail.BaseUnitDiscount;

                if (_logger.IsDebugEnabled) _logger.Debug("setting market code {0} to order line number {1}", code, detail.OrderLineNumber);

                detail.MarketCode = code;

                // make sure the market code is really used. basically the market code has to be marketing discount for the product

                if (((string.IsNullOrEmpty(detail.MarketCode) && !string.IsNullOrEmpty(origMarketCode))
                    || (!string.IsNullOrEmpty(origProductDiscountId) && string.IsNullOrEmpty(detail.ProductDiscountId)))
                    || (detail.BaseUnitDiscount < origUnitDiscount))
                {
                    if (_logger.IsDebugEnabled) _logger.Debug("reverting back market code to {0} for order line number {1}", origMarketCode, detail.OrderLineNumber);

                    detail.MarketCode = origMarketCode;
                }
            }
            else if (markeOrCoupon == "CouponCode")
            {
                string origCouponCode = detail.CouponCode;
                decimal origCouponAmount = detail.BaseCouponAmount;

                if (_logger.IsDebugEnabled) _logger.Debug("setting coupon code {0} to order line number {1}", code, detail.OrderLineNumber);

                detail.CouponCode = code;

                // make sure the coupon is really used
                if ((string.IsNullOrEmpty(detail.CouponCode) && !string.IsNullOrEmpty(origCouponCode))
                    || (detail.BaseCouponAmount < origCouponAmount))
                {
                    if (_logger.IsDebugEnabled) _logger.Debug("reverting back coupon code to {0} for order line number {1}", origCouponCode, detail.OrderLineNumber);
                    detail.CouponCode = origCouponCode;
                }

            }
        }

        /// <summary>
        /// Removes comma-separated market or coupon codes from the first order. A market code is
        /// cleared on the master and on matching lines; a coupon on matching lines, and on the
        /// master when its scope is order-level. Lines qualify when new, or when their new flag
        /// equals NotReadyToSaveFlag, so with the flag true only new lines qualify and with it
        /// false every line does. Matching ignores case, and codes found in neither table are only
        /// logged.
        /// </summary>
        public static void removeCouponCodes(IOrderMasters masters, string couponCodesToBeRemoved)
        {
            _logger.Debug("Inside removeCouponCodes");
            if (!string.IsNullOrEmpty(couponCodesToBeRemoved))
            {
                string[] coupons = couponCodesToBeRemoved.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

                foreach (string coupon in coupons)
                {
				
                    if (recordExists(couponSQL("MKT_MARKET_MASTER", coupon)))
                    {
                        clearValue(masters[0], "MarketCode", coupon);

                        foreach (IOrderDetail dtl in masters[0].Details.Cast<IOrderDetail>().Where(dtl => (dtl.IsNewObjectFlag || dtl.IsNewObjectFlag == masters.NotReadyToSaveFlag) && dtl.MarketCode.ToLower() == coupon.ToLower()).ToList())
                        {
                            clearValue(dtl, "MarketCode", coupon);
                        }
                    }
                    else if (recordExists(couponSQL("ORD_COUPON", coupon)))
                    {
                        foreach (IOrderDetail dtl in masters[0].Details.Cast<IOrderDetail>().Where(dtl => (dtl.IsNewObjectFlag || dtl.IsNewObjectFlag == masters.NotReadyToSaveFlag) && dtl.CouponCode.ToLower().ToLower() == coupon.ToLower().ToLower()).ToList())
                        {
                            clearValue(dtl, "CouponCode", coupon);
                        }

                        // The flag comes from the coupon lookup just above and is read before any
                        // other lookup can reset it.
                        if (IsCouponOrderLevel)
                        {
                            clearValue(masters[0], "CouponCode", coupon);
                        }

                    }
                    else
                    {
                        _logger.Debug("coupon {0} not found and could not be removed", coupon);
                    }
                }
            }
        }

        /// <summary>
        /// Each thread has its own copy, starting false on every thread, so concurrent requests do
        /// not see each other's coupon lookups.
        /// </summary>
        [ThreadStatic]
        private static bool _isCouponOrderLevel;
        private static bool IsCouponOrderLevel { get { return _isCouponOrderLevel; } set { _isCouponOrderLevel = value; } }

        /// <summary>
        /// Runs the query and reports whether it returned any row. It first resets the order-level
        /// flag, then sets it when the result has an ORDER_SCOPE_RULE_CODE column whose first-row
        /// value is "ORDER" in any case; later rows are not looked at.
        /// </summary>
        private static bool recordExists(string sql)
        {
            _logger.Debug("Inside recordExists");
            IsCouponOrderLevel = false;
            SimpleRequest req = new SimpleRequest(
                    "RECORD_EXISTS", sql);
            IResultSet result = CALNENIX.Global.App.GetData(req);
            DataSet ds = result.Unpack();

            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                if (ds.Tables[0].Columns.Contains("ORDER_SCOPE_RULE_CODE"))
                {
                    if (ds.Tables[0].Rows[0]["ORDER_SCOPE_RULE_CODE"].ToString().Equals("ORDER", StringComparison.OrdinalIgnoreCase))
                    {
                        IsCouponOrderLevel = true;
                    }
                }
            }

            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Builds the lookup for an active code in the current organization and unit. For the
        /// market table it selects a constant and checks ACTIVE_FLAG 'Y' with VALID_FROM and
        /// VALID_TO; for "ORD_COUPON" it selects ORDER_SCOPE_RULE_CODE for recordExists and checks
        /// STATUS_CODE 'A' with the effective dates. The begin date must be at or before now, and
        /// the end date empty or at or after midnight today, so a code ending today still counts.
        /// </summary>
        private static string couponSQL(string tableName, string couponCode)
        {
            _logger.Debug("Inside couponSQL");
            StringBuilder sb = new StringBuilder();

            string couponFieldName = "MARKET_CODE";
            string couponFieldActiveFlag = "ACTIVE_FLAG";
            string couponFieldActiveFlagValue = "Y";
            string couponFieldEffectiveBeginDate = "VALID_FROM";
            string couponFieldEffectiveEndDate = "VALID_TO";
            string couponFieldOrdeOrLine = "1";

            if (tableName == "ORD_COUPON")
            {
                couponFieldName = "COUPON_CODE";
                couponFieldActiveFlag = "STATUS_CODE";
                couponFieldActiveFlagValue = "A";
                couponFieldEffectiveBeginDate = "EFFECTIVE_BEGIN_DATE";
                couponFieldEffectiveEndDate = "EFFECTIVE_END_DATE";
                couponFieldOrdeOrLine = "ORDER_SCOPE_RULE_CODE";
            }

            // tableName and the column names are placed by string.Format without quoting, so only
            // the two fixed table names used in this class go here; the code value itself goes
            // through QuoteString.
            sb.AppendLine(string.Format(" SELECT {0} FROM {1} (nolock) ", couponFieldOrdeOrLine, tableName));
            sb.AppendLine(string.Format(" WHERE ORG_ID = {0} ", CALNENIX.Common.Functions.QuoteString(ProductHelpers.OrgId)));
            sb.AppendLine(string.Format(" AND ORG_UNIT_ID = {0} ", CALNENIX.Common.Functions.QuoteString(ProductHelpers.OrgUnitId)));
            sb.AppendLine(string.Format(" AND {0} = {1} ", couponFieldName, CALNENIX.Common.Functions.QuoteString(couponCode)));
            sb.AppendLine(string.Format(" AND {0} = {1} ", couponFieldActiveFlag, CALNENIX.Common.Functions.QuoteString(couponFieldActiveFlagValue)));
            sb.AppendLine(string.Format(" AND {0} <= GETDATE() ", couponFieldEffectiveBeginDate));
            // dateadd and datediff from day zero drop the time part of getdate(), giving midnight
            // today.
            sb.AppendLine(string.Format(" AND ({0} IS NULL OR {0} >= dateadd(day,(0),datediff(day,(0),getdate()))) ", couponFieldEffectiveEndDate));

            _logger.Debug("checking for coupon using sql {0}", sb.ToString());

            return sb.ToString();
        }

        /// <summary>
        /// Empties a property only when the schema has it and its current value, as text, equals
        /// originalValue ignoring case; the empty string is written through SetPropertyValue with
        /// the RaiseBusinessMethodDrivenEvents flag. A null object, empty property name, unknown
        /// property, null value or different value leaves it unchanged.
        /// </summary>
        private static void clearValue(IBusinessObject bo, string propertyName, string originalValue)
        {
            if (bo != null && !string.IsNullOrEmpty(propertyName))
            {
                CALNENIX.API.Core.IPropertyInfo propertyInfo = bo.Schema[propertyName];
                if (propertyInfo != null)
                {
                    if (bo.GetPropertyValue(propertyName) != null
                        && bo.GetPropertyValue(propertyName).ToString().ToLower() == originalValue.ToLower())
                    {
                        bo.SetPropertyValue((CALNENIX.API.Core.PropertyInfo)propertyInfo, string.Empty, CALNENIX.Enumerations.ValuePropogationFlags.RaiseBusinessMethodDrivenEvents);
                    }
                }
            }
        }
    }
}

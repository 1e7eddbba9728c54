/*
 * Builds web shopping cart and donation summaries from order business objects, turns saved web
 * cart items into an order, fills and authorizes payment receipts, and applies or removes market
 * and coupon codes. The usual flow starts with createOrderFromShoppingCart, which reads items
 * through getShoppingCartItems and adds them through addProductsToOrder in three ordered passes.
 * fillOutputEntity then sends each shown line through ConvertOrderDetail, which adds to running
 * totals and a discount list on the shared output entity. Payment goes from setGenericReceipInfo
 * and the card, e-check or PayPal setters to authorizeReceipt. saveOrderIfPaymentNotRequired saves
 * an order that needs no payment, then UpdateOrderRelatedInfo and removeShopingCartItems write
 * follow-up changes. setMarketCouponCode and removeCouponCodes read a per-thread order-level flag
 * that recordExists sets on each lookup.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Data.Common;
using System.Data.Objects.DataClasses;
using System.Data.SqlTypes;
using System.Globalization;
using System.Text;
using CALNENIX.API.Base.InventoryInfo;
using CALNENIX.API.Base.JobInfo;
using CALNENIX.API.Base.MembershipInfo;
using CALNENIX.API.Base.ProductInfo;
using CALNENIX.API.FundRaisingInfo;
using CALNENIX.API.Interfaces.EcommerceInfo;
using CALNENIX.API.Interfaces.MasterCustomerInfo;
using CALNENIX.API.Interfaces.OrderInfo;
using CALNENIX.API.Interfaces.ProductInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.WebInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.AwardInfo;
using CALNENIX.API.MembershipProcessInfo;
using CALNENIX.API.MeetingInfo;
using CALNENIX.API.DataCache;
using CALNENIX.Common;
using CALNENIX.API.Core;
using DataModel = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.OBNORA.Helpers;
using CALNENIX.API.BridgeInfo;
using CALNENIX.API.Core.Validation;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using CALNENIX.Enumerations;
using CALNENIX.Enumerations.ApplicationInfo;
using CALNENIX.Enumerations.DigitalContentDeliveryInfo;
using CALNENIX.Enumerations.MembershipProcessInfo;
using CALNENIX.Enumerations.OrderInfo;
using CALNENIX.Enumerations.ProductInfo;
using CALNENIX.Enumerations.FundRaisingInfo;
using CALNENIX.Enumerations.WebInfo;
using CALNENIX.Enumerations.EventInfo;
using CALNENIX.DataAccess;
using CALNENIX.API.DigitalContentDeliveryInfo;
using CALNENIX.API.Base.FundRaisingInfo;
using CALNENIX.API.Base.OrderInfo;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Static helpers only. Besides the logger, the one shared state is the per-thread coupon scope
    /// flag, so methods otherwise pass data to each other through the entities and collections
    /// given as arguments.
    /// </summary>
    internal class ShoppingCartHelper
    {
        #region add BOC to session state
        /// <summary>
        /// One logger serves every method; most debug calls check IsDebugEnabled first, so
        /// formatting arguments are built only when debug output is on.
        /// </summary>
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #region save all boc collections to session state DB
        /// <summary>
        /// The object is stored under sessionStateKey and committed with Save in the same call;
        /// getCollectionFromSessionStateDB reads it back by the same key.
        /// </summary>
        internal static void saveCollectionToSessionStateDB(Milerel.Persistence.IBocStateProvider StateMgr, object boc, string sessionStateKey  )
        {
            _logger.Debug(@"Inside saveCollectionToSessionStateDB");
            StateMgr.Set(sessionStateKey, boc);

            //save any changes to state management provider.
            StateMgr.Save();
        }

        /// <summary>
        /// Returns whatever the provider holds for the key, typed as object, so the caller casts
        /// it. saveOrderIfPaymentNotRequired overwrites the key with an empty string after a save,
        /// so a later read can return that string instead of a collection.
        /// </summary>
        internal static object getCollectionFromSessionStateDB(Milerel.Persistence.IBocStateProvider StateMgr, string sessionStateKey )
        {
            _logger.Debug(@"Inside getCollectionFromSessionStateDB");
            return StateMgr.Get(sessionStateKey);
        }
        #endregion

        #endregion

        #region Donation Order Summary Output
        /// <summary>
        /// fills DonationOrderSummaryOutput entity using IOrderMaster
        /// </summary>
        /// <param name="master"></param>
        /// <returns></returns>
        internal static DataModel.DonationOrderSummaryOutput fillDonationOutputEntity(IOrderMaster master,string lineNumber)
        {
            // Returns an empty output when master is null. The donation fields describe one line
            // only: each matching donation line overwrites what an earlier one set and gets a
            // fresh PaymentDetails collection, so with several matches the last one in Details
            // order wins. Validation issues from every included line accumulate.
            _logger.Debug(@"Inside DonationOrderSummaryOutput");
            DataModel.DonationOrderSummaryOutput output = new Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationOrderSummaryOutput();
            if (master != null)
            {
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"setting summary properties for order {0}", master.OrderNumber);
                output.OrderNumber = master.OrderNumber;

                ////Bill To Name
                if (master.BillToCustomer != null)
                {
                    output.CustomerFirstName = master.BillToCustomer.FirstName;
                    output.CustomerLabelName = master.BillToCustomer.LabelName;
                }
                if (master.BillAddressDetailInfo != null)
                    output.CustomerBillingAddress  = master.BillAddressDetailInfo.AddressLabelWithoutAddressTypeCode;


                output.CurrencyCode = master.CurrencyCodeString;

                ////Tax ID
                ICustomer customer = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnitLinkCustomer(master.OrganizationId, master.OrganizationUnitId);
                if (customer != null)
                    output.TaxID = customer.FederalTaxId;

                // lineNumber is a comma-separated list of order line numbers. Null, empty or "0"
                // leaves lineNumbers null, and includeLine then keeps every line. Example: "2,,5"
                // splits into "2" and "5" because empty entries are dropped.
                string[] lineNumbers= null;
                if (!string.IsNullOrEmpty(lineNumber) && lineNumber != "0")
                    lineNumbers = lineNumber.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);

                foreach (IOrderDetail detail in master.Details)
                {
                    if (includeLine(detail.OrderLineNumber, true, lineNumbers))
                    {
                        if (_logger.IsDebugEnabled)
                            _logger.Debug(@"setting detail properties for line {0}", detail.OrderLineNumber.ToString());

                        //only add donation and fnd lines; lines created by the fundraising bridge may not have the product set to donation record type, so the subsystem is checked too
						if (detail.Subsystem =="FND" || detail.IsRecordTypeDonation || detail.Product.IsDonationFlag)
                        {
                            // PaymentDetails is replaced before SetDonorPaymentDetail fills it, so
                            // the receipts listed always belong to the donation line described
                            // last.
                            output.PaymentDetails = new System.Data.Objects.DataClasses.EntityCollection<OrderPaymentDetail>();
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
                            // Tribute, gift, thank-you, incentive and receipt details are filled
                            // only for lines that carry a fund-raising detail record; other
                            // donation lines set just product, fund and campaign values.
                            if (detail.OrderFundRaisingDetail != null)
                            {

                                output.TributeTypeCode = detail.OrderFundRaisingDetail.TributeTypeCodeString;
                                output.TributeTypeDescription = detail.OrderFundRaisingDetail.TributeTypeCode.Description;
                                output.InTributeToDesc = detail.OrderFundRaisingDetail.InTributeToDescription;
                                output.RecurringGiftFlag = detail.OrderFundRaisingDetail.RecurringGiftFlag;
                                output.AnonymousFlag = detail.OrderFundRaisingDetail.AnonymousFlag;
                                output.ListDonorAs = detail.OrderFundRaisingDetail.ListDonorAs;
                                output.GiftFrequencyCode = detail.OrderFundRaisingDetail.GiftFrequencyCode.Description;
                                output.PledgePeriods = detail.OrderFundRaisingDetail.PledgePeriods;
                                output.MatchingGiftEmployer  = detail.OrderFundRaisingDetail.MatchingGiftCompanyName;
                                output.MatchingGiftEmployee = detail.OrderFundRaisingDetail.MatchingGiftEmployeeName;							  

                                // Only the first thank-you text of the product is used; with none,
                                // FundThankYouMessage stays unset.
                                if (detail.Product.WebThankYouTextList.Count >0)
                                    output.FundThankYouMessage = detail.Product.WebThankYouTextList[0].Text;
                                output.GiftAmount = detail.ActualTotalAmount;	
                                setDonorIncentive(master, detail,output);

                                 // Passes this line's number alone, so SetDonorPaymentDetail
                                 // restricts its receipt query to payments posted against this
                                 // donation line.
                                 SetDonorPaymentDetail(output.OrderNumber, output.OrderLineNumber.ToString(), output.PaymentDetails);
                            }
                        }

                        if (_logger.IsDebugEnabled)
                            _logger.Debug(@"adding order detail validation issues -  count: {0}", detail.ValidationIssuesForMe.Count);
                        //to take care of validation issues at discount level; instead of at request level.
                        ValidationHelpers.TransformValidationIssuesToEntitySet(detail.ValidationIssuesForMe, output.DonationOrderSummaryVI, @"Order");
                    }
                }

                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"adding all order validation issues - count: {0}", master.ValidationIssues.Count);
                // Master-level issues are appended after all line issues, into the same
                // collection.
                ValidationHelpers.TransformValidationIssuesToEntitySet(master.ValidationIssues, output.DonationOrderSummaryVI, @"Order");
            }
            return output;
        }
        /// <summary>
        /// sets the premium products and their total fair market value for the incentive lines of a donation line
        /// </summary>
        internal static void setDonorIncentive(IOrderMaster master, IOrderDetail detail, DataModel.DonationOrderSummaryOutput output)
        {
            // The empty string marks that no premium has been found yet; it decides both whether a
            // separator is needed and whether the output is touched at the end.
            string premiumProducts = "";
            decimal totalMarketFairMarketValue = 0;

            // Premiums come from the donation line's appeal, so without an appeal code and its
            // loaded appeal info nothing is collected.
            if (detail.Appeal != null && detail.AppealInfo != null)
            {

                foreach (IOrderDetail subdetail in master.Details)
                {
                    // An incentive line belongs to this donation when its RelatedLineNumber points
                    // to the donation's line, it is not its own parent, and its line type is "IC".
                    if (subdetail.RelatedLineNumber != subdetail.OrderLineNumber && subdetail.RelatedLineNumber == detail.OrderLineNumber && subdetail.LineTypeCodeString=="IC")
                    {
                        // The premium is matched by product ID among the appeal's premiums; an
                        // incentive whose product is not one of that appeal's premiums is skipped.
                        IFundRaisingAppealPremium premiumDetail = detail.AppealInfo.Premiums.Cast<IFundRaisingAppealPremium>().FirstOrDefault(pDetail => pDetail.ProductId == subdetail.ProductId);

                        if (premiumDetail != null)
                        {
                            // Example: premiums "Mug" worth 10 and "Tote" worth 25 produce "Mug,
                            // Tote" and a total fair market value of 35.
                            if (premiumProducts == "")
                                premiumProducts = premiumDetail.ProductShortName;
                            else
                                premiumProducts = premiumProducts + ", " + premiumDetail.ProductShortName;
                            totalMarketFairMarketValue = totalMarketFairMarketValue + premiumDetail.FairMarketValue;
                        }

                    }
                }

            }

            // When no premium matched, both output fields stay as they were.
            if (premiumProducts != "")
            {
                output.DonorPremiumProducts = premiumProducts;
                output.TotalMarketFairValue = totalMarketFairMarketValue;

            }
        }
        /// <summary>
        /// Reads payment receipts for the order, and optionally for the given comma-separated
        /// lines, newest first by add date, and appends one OrderPaymentDetail per row to
        /// paymentDetails. Payment amounts are made positive with ABS in the query.
        /// </summary>
        internal static void SetDonorPaymentDetail(string orderNumber, string lineNumbers, System.Data.Objects.DataClasses.EntityCollection<OrderPaymentDetail>  paymentDetails)
        {
            DataModel.OrderPaymentDetail receiptDetail;
            StringBuilder sbSQl = new StringBuilder();
            sbSQl.AppendLine("SELECT FAR_RECEIPT.RECEIPT_NO, FAR_RECEIPT.RECEIPT_DATE, ABS(FAR_TXN.PAYMENT_AMOUNT) AS PAYMENT_AMOUNT, FAR_RECEIPT.CURRENCY_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, ");
            sbSQl.AppendLine("ISNULL(FAR_RECEIPT.PARTIAL_CC_ACCT_NO, '') AS CC_ACCT_NO, ISNULL(FAR_RECEIPT.BANK_ACCOUNT_NUMBER, '') AS BANK_ACCT_NO ");
            sbSQl.AppendLine(" , CASE WHEN FAR_RECEIPT.PAYPAL_TRANSACTION_ID IS NULL THEN 'N' ELSE 'Y' END AS PAYPAL_FLAG ");
            sbSQl.AppendLine("FROM FAR_RECEIPT (NOLOCK) ");
            sbSQl.AppendLine("INNER JOIN FAR_TXN (NOLOCK) ON FAR_RECEIPT.RECEIPT_NO = FAR_TXN.RECEIPT_NO ");
            sbSQl.AppendLine("INNER JOIN FAR_RECEIPT_TYPE (NOLOCK) ON FAR_RECEIPT.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID ");
            sbSQl.AppendLine("AND FAR_RECEIPT.ORG_UNIT_ID = FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_RECEIPT.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
            sbSQl.AppendLine("WHERE FAR_TXN.TXN_TYPE_CODE IN ('1', '9') AND FAR_TXN.ORDER_NO = ");
            // The order number is quoted with Functions.QuoteString before it is placed in the SQL
            // text.
            sbSQl.AppendLine(Functions.QuoteString(orderNumber));
            if (!string.IsNullOrEmpty(lineNumbers))
            {
                sbSQl.AppendLine(" AND FAR_TXN.ORDER_LINE_NO IN (");
                // Line numbers pass through getSafeLineNumbers, which drops non-numeric parts; if
                // nothing parses, the clause becomes IN ( NULL ) and matches no rows.
                sbSQl.AppendLine(getSafeLineNumbers(lineNumbers));
                sbSQl.AppendLine(" ) ");
            }
            sbSQl.AppendLine("ORDER BY FAR_RECEIPT.ADDDATE DESC");

            // The query goes out as a SimpleRequest and the reply is unpacked into a DataSet; only
            // its first table is read.
            SimpleRequest req = new SimpleRequest("RECORD_EXISTS", sbSQl.ToString());
            IResultSet reply = App.GetData(req) as IResultSet;
            DataSet data = reply.Unpack();
            // With no rows, paymentDetails is left as it was passed in.
            if (data != null && data.Tables.Count > 0 && data.Tables[0].Rows.Count > 0)
            {
                foreach (DataRow dtlRow in data.Tables[0].Rows)
                {
                    receiptDetail = new DataModel.OrderPaymentDetail();
                    // Columns are cast directly. ISNULL in the query turns missing card and bank
                    // numbers into empty strings, which getPartialNumber maps to empty.
                    receiptDetail.ReceiptDate = (DateTime)dtlRow["RECEIPT_DATE"];
                    receiptDetail.ReceiptType = (string)dtlRow["WEB_DESCR"];
                    receiptDetail.ReceiptAmount = (decimal)dtlRow["PAYMENT_AMOUNT"];
                    receiptDetail.ReceiptCurrency = (string)dtlRow["CURRENCY_CODE"];
                    receiptDetail.PartialCrediCardNumber = getPartialNumber((string)dtlRow["CC_ACCT_NO"]);
                    receiptDetail.PartialBankAccountNumber = getPartialNumber((string)dtlRow["BANK_ACCT_NO"]);
                    // PAYPAL_FLAG is "Y" exactly when the receipt has a PayPal transaction ID, so
                    // the flag mirrors that column.
                    receiptDetail.PayPalFlag = ((string)dtlRow["PAYPAL_FLAG"] == "Y");
                    paymentDetails.Add(receiptDetail);
                }
            }
            return ;
        }

        /// <summary>
        /// keeps only the numeric order line numbers of a comma separated list so that they can be used in sql
        /// </summary>
        private static string getSafeLineNumbers(string lineNumbers)
        {
            // Each entry is reparsed as an int and written back with the invariant culture, so "
            // 7" becomes "7" and "7a" is dropped. Example: "3,x,5" returns "3,5".
            List<string> safeLineNumbers = new List<string>();
            int lineValue;
            foreach (string lineNumber in lineNumbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries))
            {
                if (int.TryParse(lineNumber, out lineValue))
                    safeLineNumbers.Add(lineValue.ToString(CultureInfo.InvariantCulture));
            }
            // With no numeric entry "NULL" is returned, which keeps the IN list syntactically
            // complete while matching nothing. Example: "x" returns "NULL".
            return safeLineNumbers.Count > 0 ? string.Join(",", safeLineNumbers) : "NULL";
        }


        #endregion


        #region Shopping Cart Order Summary Output
        /// <summary>
        /// fills ShoppingCartOrderSummaryOutput entity using IOrderMaster
        /// </summary>
        /// <param name="master"></param>
        /// <returns></returns>
        internal static DataModel.ShoppingCartOrderSummaryOutput fillOutputEntity(IOrderMaster master, string lineNumbers, bool isRenewal = false)
        {
            // Returns an empty output with TotalPrice zero when master is null. For a stored order
            // it first decides whether the order is a completed one being shown again, then
            // converts the lines to show through ConvertOrderDetail, which adds to the output's
            // totals, and finally rolls component prices onto package lines.
            _logger.Debug(@"Inside ShoppingCartOrderSummaryOutput");
            DataModel.ShoppingCartOrderSummaryOutput output = new DataModel.ShoppingCartOrderSummaryOutput();
            bool completedOrder=false;
            decimal price = 0;
            if (master != null)
            {
                // Only orders loaded from the database are checked; a new order is never treated
                // as completed.
                if (!master.IsNewObjectFlag)
                {
                    _logger.Debug(@"not a new order. checking whether there are any new lines");
                    //check if any new lines were added to the order.
                    int newLineNumber = -1;
                    // Stored lines get their display amounts recalculated in detail currency; the
                    // first new line found records its line number.
                    foreach (IOrderDetail tmpDetail in master.Details)
                    {
                        if (!tmpDetail.IsNewObjectFlag)
                        {
                            //recalculate the amounts based on amount display mode.
                            //fixes issues about displaying inocrrect amounts when the base currency is different than preferred currency
                            //or when free shipping rule or something can affect the displayable amounts.
                            tmpDetail.SetDisplayAmountValues(CurrencyToDisplay.DETAIL);
                        }
                        else
                        {
                            if (newLineNumber == -1)
                                newLineNumber = tmpDetail.OrderLineNumber;
                        }
                    }
                    if (newLineNumber <= 0) //if there are no new lines and the order number was provided, then assume that the order was completed in the past and just display info.
                        completedOrder = true;
                }

                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"setting summary properties for order {0}", master.OrderNumber);
                //check whether free shipping flag is set to true so that client application can use
                //that information to offer free shipping message or coupon / market code etc.,
                output.OrderNumber = master.OrderNumber;
                output.QualifiedForFreeShipping = master.QualifiedForFreeShipping;

                //free shipping order amount should only be set for applications that have used free shipping
                decimal freeShippingOrderAmount = 0;
                // The free shipping amount is computed only when the cached organization unit
                // exists and has UseFreeShippingFlag set; otherwise it stays zero.
                IApplicationOrganizationUnit app = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnit(master.OrganizationId, master.OrganizationUnitId);
                if ((app != null) && app.UseFreeShippingFlag)
                {
                    // Sums the actual extended amount of "INV" lines whose ship via is a free one.
                    // Example: two such lines of 40 and 15 give 55.
                    freeShippingOrderAmount += master.Details.Cast<IOrderDetail>().Where(detail => ((detail.Subsystem == "INV") && detail.IsFreeShipViaCode())).Select(detail => detail.ActualExtendedAmount).Sum();
                }
                output.QualifiedForFreeShippingOrderAmount = freeShippingOrderAmount;

                ////Bill To Customer Info
                output.BillMasterCustomerID = master.BillMasterCustomerId;
                output.BillSubCustomerID = (short)(master.BillSubCustomerId);
                if (master.BillToCustomer != null)
                    output.BillCustomerName = master.BillToCustomer.LastFirstName;
                output.BillAddressID = master.BillAddressId;
                output.BillAddressTypeCode = master.BillAddressTypeCodeString;
                if (master.BillAddressDetailInfo != null)
                {
                    output.BillAddressStatusCode = master.BillAddressDetailInfo.AddressStatusCodeString;
                    output.BillAddress = master.BillAddressDetailInfo.AddressLabelWithoutAddressTypeCode;

                }

                ////Ship To Customer Info
                output.ShipMasterCustomerID = master.ShipMasterCustomerId;
                output.ShipSubCustomerID = (short)(master.ShipSubCustomerId);
                if (master.ShipToCustomer != null)
                    output.ShipCustomerName = master.ShipToCustomer.LastFirstName;
                output.ShipAddressID = master.ShipAddressId;
                output.ShipAddressTypeCode = master.ShipAddressTypeCodeString;
                if (master.ShipAddressDetailInfo != null)
                {
                    output.ShipAddressStatusCode = master.ShipAddressDetailInfo.AddressStatusCodeString;
                    output.ShipAddress = master.ShipAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
                }

                ////Multiple Employers
                output.CanBillPrimaryEmployer = master.CanBillPrimaryEmployer;
                output.BilledToPrimaryEmployer = master.IsBilledToPrimaryEmployer;

                output.CurrencyCode = master.CurrencyCodeString;


                // HasMemberPrice is true when the order's rate structure equals the member rate
                // structure from ProductHelpers.
                output.HasMemberPrice = (master.RateStructureString == ProductHelpers.MemberRateStructure);

                // Totals start at zero because ConvertOrderDetail adds each converted line's
                // values onto them.
                output.TaxAmount = 0;
                output.ShippingAmount = 0;
                output.TotalAmount = 0;
                output.HasShippableItems = false;
                output.BalanceAmount = 0;
                output.BillMeLaterAmount = 0;
                output.CurrentDueAmount = 0;
                output.MemberSavingsAmount = 0;
                output.TotalAdjustment = 0;
                EntityCollection<ShoppingCartOrderDetail> details = new System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderDetail>();
                ////Coupon & Discount Codes
                output.CouponSavings = new System.Data.Objects.DataClasses.EntityCollection<CouponDetail>();

                string[] lineNumbersArray = null ;
                // Same parsing as in the donation summary: null, empty or "0" means no line
                // filter.
                if (!string.IsNullOrEmpty(lineNumbers) && lineNumbers != "0")
                     lineNumbersArray= lineNumbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);


                // FreeShippingAmount accumulates per line in ConvertOrderDetail and has its sign
                // flipped after the loop.
                output.FreeShippingAmount = 0;
                ////Read Details
                foreach (IOrderDetail detail in master.Details)
                {
                    // With a completed order and a non-empty list only listed lines are included;
                    // in every other case includeLine returns true.
                    bool includeThisLine = includeLine(detail.OrderLineNumber, completedOrder, lineNumbersArray);

                    if (!includeThisLine)
                    {
                        // Any line left out marks the output as a new order or payment, which
                        // makes getRecentReceiptNumber read only the latest receipt instead of all
                        // receipts.
                        output.IsNewOrderOrPayment = true;
                    }


                    if (isRenewal || detail.IsNewObjectFlag || ((completedOrder == true) && (includeThisLine != false)))
                    {
                        // Incentive lines are still sent to the client, as components or DCD files
                        // of their parent through addComponentsForLine.
                        if (detail.LineTypeCodeString != @"IC")   //skip printing any line that is incentive
                        {

                            if (_logger.IsDebugEnabled)
                                _logger.Debug(@"setting detail properties for line {0}", detail.OrderLineNumber.ToString());
                            // The affiliate flag is true when the order collection carries a
                            // SegmentQualifier1; isRenewal is passed on so balance and due amounts
                            // follow renewal rules.
                            ShoppingCartOrderDetail tmpDetail = ConvertOrderDetail(output,detail, master.IsBilledToPrimaryEmployer,completedOrder,!string.IsNullOrEmpty(((IOrderMasters)master.Container).SegmentQualifier1),isRenewal);

                            //this sums all the main + option products prices
                            if (detail.OrderLineNumber == detail.RelatedLineNumber)
                            {

                                price = price + (detail.ActualUnitPrice * detail.OrderQuantity);
                            }

                            if (_logger.IsDebugEnabled)
                                _logger.Debug(@"adding order detail validation issues -  count: {0}", detail.ValidationIssuesForMe.Count);
                            ValidationHelpers.TransformValidationIssuesToEntitySet(detail.ValidationIssuesForMe, tmpDetail.ShoppingCartOrderDetailVI, @"Order");


                            tmpDetail.QuestionnaireExist = detail.QuestionnaireExist;

                            // Only converted lines enter details, so the package rollup below sees
                            // no incentive or hidden line.
                            details.Add(tmpDetail);

                            //total adjustment includes any allowances (ex - allowing an additional membership)
                           output.TotalAdjustment = output.TotalAdjustment + detail.ActualAdjustment;
                        }
                    }

                }
                // Skipped for completed orders. Otherwise each "PCK" line's PackageUnitPrice,
                // which ConvertOrderDetail set to zero, is built from its components' display unit
                // prices.
                if (!completedOrder)
                {
                    _logger.Debug(@"for package components rollup the amounts on to the parent line so that shopping cart doesn't mark package as free.");
                    foreach (ShoppingCartOrderDetail packageParent in details.Where(package => package.Subsystem == @"PCK").ToList())
                    {
                        // Components are converted lines that point to the package through
                        // RelatedLineNumber but are not the package line itself.
                        foreach (ShoppingCartOrderDetail component in details.Cast<ShoppingCartOrderDetail>().Where(component => ((component.RelatedLineNumber == packageParent.OrderLineNumber) && (component.OrderLineNumber != packageParent.OrderLineNumber))).ToList())
                        {
                            // A component with quantity above one adds unit price times quantity;
                            // quantity one or less adds the unit price once.
                            if (component.Quantity > 1) {
                                  packageParent.PackageUnitPrice = packageParent.PackageUnitPrice + (component.UnitPrice * component.Quantity);
                            }
                             else
                                packageParent.PackageUnitPrice = packageParent.PackageUnitPrice + component.UnitPrice;
                            
                        }
                        // The sum is divided by the package quantity when it is above one and
                        // rounded to the display currency, then reduced by PackageDiscountPct.
                        // Example: components 20×2 and 15×1 give 55; package quantity 1 keeps 55;
                        // a 10 percent discount gives 49.50.
                        if (packageParent.Quantity > 1) {
                            packageParent.PackageUnitPrice = Currency.Round((packageParent.PackageUnitPrice / packageParent.Quantity).Value, master.DisplayCurrency);
                        }
                        if (packageParent.PackageDiscountPct > 0) {
                            packageParent.PackageUnitPrice = Currency.Round((packageParent.PackageUnitPrice * (1 - (packageParent.PackageDiscountPct / 100))).Value, master.DisplayCurrency);	
                        }
                    }
                }
                output.Details = details;
                //change sign on free shipping so it works in the cart.
                output.FreeShippingAmount = output.FreeShippingAmount * -1;

                ////Master Order Level Validation
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"adding all order validation issues - count: {0}", master.ValidationIssues.Count);
                ValidationHelpers.TransformValidationIssuesToEntitySet(master.ValidationIssues, output.ShoppingCartOrderSummaryVI, @"Order");
            }
            // TotalPrice is assigned even when master is null, and is then zero.
            output.TotalPrice = price;	
            // Employer data is filled only when the runtime parameter for multiple concurrent
            // employers is on.
            if (master != null && CALNENIX.Global.App.ApplicationRuntimeParameters.MultipleConcurrentEmployers)
            {
                if (master.EmployerCustomer != null)
                {
                    output.EmployerMasterCustomerID = master.EmployerMasterCustomerId;
                    output.EmployerSubCustomerID = (short)(master.EmployerSubCustomerId);
                    output.EmployerCustomerName = master.EmployerCustomer.LabelName;
                }
                
                ////Read Employer
                if (master.ShipToCustomer != null && master.ShipToCustomer.LiveRelationships != null )
                {
                    // EmployerList is created only when the ship-to customer has live
                    // relationships. It lists those of type "Employment" whose reciprocal code is
                    // "Employer", with the related sub customer ID passed through GetNullAsZero.
                    output.EmployerList = new EntityCollection<DataModel.EmployerDetail>();
                    foreach (ICustomerRelationship employer in master.ShipToCustomer.LiveRelationships.Cast<ICustomerRelationship>().Where(em => em.RelationshipTypeString == "Employment" && em.ReciprocalCode.Code == "Employer").ToList()) 
                    {
                        DataModel.EmployerDetail empDetail = new DataModel.EmployerDetail();
                        empDetail.MasterCustomerId = employer.RelatedMasterCustomerId;
                        empDetail.SubCustomerId = employer.RelatedSubCustomerId.GetNullAsZero();
                        empDetail.EmployerName = employer.RelatedName;
                        empDetail.BeginDate = employer.BeginDate;
                        empDetail.EndDate = employer.EndDate;
                        output.EmployerList.Add(empDetail);
                    }
                }
            }
            return output;
        }
        internal static bool includeLine(int lineNumber, bool completedOrder, string[] newLines)
        {
            int result;
            if (completedOrder && (newLines != null && newLines.Count() > 0))
            {
                foreach (string currentLine in newLines)
                {
                    if (int.TryParse(currentLine, out result) && result == lineNumber)
                    {
                        return true;
                    }
                }
                 return false;

            }
            return true;
        }
        /// <summary>
        /// Sums schedules still "PENDING" whose due date is on or before today's server date, in
        /// base amounts when the order shows base currency and actual amounts otherwise. Example:
        /// pending 50 due last month and 50 due next month give 50; no match gives 0.
        /// </summary>
        protected static decimal GetCurrentDueAmount(IOrderDetail detail)
        {

            decimal? currentDueAmount = new decimal?();
            if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BASE)
                currentDueAmount = detail.PaymentSchedules.Cast<IOrderPaymentSchedule>().Where(oSch => oSch.DueDate <= App.ServerDateTime.Date && oSch.PaymentStatusCodeString.Equals("PENDING")).Select(oSch => new { oSch.DueAmount }).Sum(t => t.DueAmount);
            else
                currentDueAmount = detail.PaymentSchedules.Cast<IOrderPaymentSchedule>().Where(oSch => oSch.DueDate <= App.ServerDateTime.Date && oSch.PaymentStatusCodeString.Equals("PENDING")).Select(oSch => new { oSch.ActualDueAmount }).Sum(t => t.ActualDueAmount);

            return currentDueAmount ?? 0;

        }

        /// <summary>
        /// Difference between the current total and the value in the original snapshot, in base or
        /// actual amounts per the display mode; zero when there is no snapshot. Example: a total
        /// raised from 100 to 120 returns 20.
        /// </summary>
        protected static decimal ChangeInAmount(IOrderDetail detail)
        {
            if (detail.OriginalSnapshot != null)
            {
                if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BASE)
                    return detail.BaseTotalAmount - ((decimal)detail.get_GetOriginalPropertyValue("BaseTotalAmount"));
                else
                    return detail.ActualTotalAmount - ((decimal)detail.get_GetOriginalPropertyValue("ActualTotalAmount"));

            }
            else
                return 0;
        }


        /// <summary>
        /// converts IOrderDetail to ShoppingCartOrderDetail entity for streaming to client
        /// </summary>
        /// <param name="detail"></param>
        /// <param name="isBillToPrimaryEmployer"></param>
        /// <param name="completedOrder"></param>
        /// <param name="affiliateManagement"></param>
        /// <returns></returns>
        public static DataModel.ShoppingCartOrderDetail ConvertOrderDetail(DataModel.ShoppingCartOrderSummaryOutput output, IOrderDetail detail, bool? isBillToPrimaryEmployer, bool? completedOrder, bool? affiliateManagement, bool isRenewal = false)
        {
            // Besides returning the converted line, this adds the line's tax, shipping, free
            // shipping, total, balance, due and discount amounts onto output, so converting one
            // line twice counts it twice. fillOutputEntity relies on these running sums.
            if (_logger.IsDebugEnabled)
                _logger.Debug(@"setting detail properties for line {0}", detail.OrderLineNumber.ToString());
            decimal actualbalance =  0;
            decimal currentDueAmount = 0;
			// For renewals a new line adds its whole display total to the balance and a stored
			// line adds only how much its total changed; the due amount from schedules is computed
			// here and used below.
			if (isRenewal)
			{
                actualbalance = ((detail.IsNewObjectFlag) ? detail.DisplayTotalAmount : ChangeInAmount(detail));

                if (detail.PaymentSchedules.Count > 0)
                {
                    currentDueAmount = GetCurrentDueAmount(detail);
                }
			}

            output.NumberOfItems = (short?)(output.NumberOfItems + 1);
            output.TaxAmount = (output.TaxAmount + detail.DisplayTaxAmount);
            output.ShippingAmount = (output.ShippingAmount + detail.DisplayShipAmount);
            output.FreeShippingAmount = (output.FreeShippingAmount + detail.DisplayFreeShipAmount);
            output.TotalAmount = (output.TotalAmount + detail.DisplayTotalAmount);
            // BalanceAmount adds the line's transactions except unreceipted type "9" ones, plus
            // the renewal amount from above, which is zero outside renewals.
            output.BalanceAmount = (output.BalanceAmount + getLineBalance(detail, false) + actualbalance);

            // Bill-me lines put their total into BillMeLaterAmount instead of a due amount when
            // the order is not billed to the primary employer. A null isBillToPrimaryEmployer
            // never equals false and falls through to the other branches.
            if (isBillToPrimaryEmployer == false && detail.IsBillMe == true)
            {
                output.BillMeLaterAmount = output.BillMeLaterAmount + detail.DisplayTotalAmount;
            }
			else if (isRenewal == true)
			{
                // Renewal lines with schedules add the pending amount due today; those without add
                // the total net of receipted transactions from getCurrentDueAmountForRenewal.
                if (detail.PaymentSchedules.Count > 0)
                {
                    output.CurrentDueAmount = output.CurrentDueAmount + currentDueAmount;
                }
                else 
                {
                    output.CurrentDueAmount = output.CurrentDueAmount + getCurrentDueAmountForRenewal(detail);  
                
                }
			}

            else if (detail.PaymentSchedules.Count > 0)
            {
                // Outside renewals the due amount comes, in this order of preference, from due
                // pending schedules, the whole total of a new line, or the full line balance
                // including unreceipted type "9" transactions.
                output.CurrentDueAmount = output.CurrentDueAmount + GetCurrentDueAmount(detail);
            }
            else if (detail.IsNewObjectFlag == true)
            {
                output.CurrentDueAmount = output.CurrentDueAmount + detail.DisplayTotalAmount;
            }
            else
            {
                output.CurrentDueAmount = output.CurrentDueAmount + getLineBalance(detail, true);
            }

            // Defaults used when a unit discount exists but no discount ID names it.
            string couponOrDiscountCode = "OTHER";
            string description = "Other Discount";
            bool systemFlag = false;

            _logger.Debug(@"adding coupons and discounts");
            // A positive unit discount is listed once per line as unit discount times quantity. A
            // targeted market-code discount goes under the market code as not system-generated;
            // any other goes under its discount ID, or "OTHER", as system-generated.
            if (detail.DisplayUnitDiscount > 0)
            {
                if (!string.IsNullOrEmpty(detail.MarketCode)
                    && !string.IsNullOrEmpty(detail.ProductDiscountId)
                    && detail.ProductDiscountList != null
                    && detail.ProductDiscountList.MarketCode == detail.MarketCode) 
                { 
                    // It is a targeted discount with quantity and market-code discount
                    couponOrDiscountCode = detail.MarketCode;
                    description = detail.MarketCode;
                    if (detail.MarketCodeInfo != null)
                        description = detail.MarketCodeInfo.Description;
                    systemFlag = false;
                }
                else 
                {
                    // The description comes from the discount list entry when loaded, else from
                    // the discount ID, else the default text.
                    if (!string.IsNullOrEmpty(detail.ProductDiscountId))
                    {
                        couponOrDiscountCode = detail.ProductDiscountId;
                        description = detail.ProductDiscountId;
                    }

                    if (detail.ProductDiscountList != null)
                        description = detail.ProductDiscountList.Description;
                    
                    systemFlag = true;
                }

                // skip package-discount message as it is displayed in the cart
					if (detail.ProductDiscountId != "SYS_PCK_DISC") { 
                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"adding discount {0}", couponOrDiscountCode);

                    // Example: unit discount 2.50 on quantity 4 adds 10.00 to the entry for that
                    // code, merged with other lines' amounts by addDiscount.
                    addDiscount(couponOrDiscountCode, description, (detail.DisplayUnitDiscount * detail.OrderQuantity), systemFlag, output.CouponSavings);
					} else {
						 if (_logger.IsDebugEnabled)
                        _logger.Debug(@"Package discount {0} is not adding to the collection.", couponOrDiscountCode);	
					}
            }
            else if (!string.IsNullOrEmpty(detail.MarketCode))   //got to include market code also
            {
                // Without a positive unit discount the market code is still listed so the client
                // sees it; its amount is the zero or negative unit discount times quantity.
                couponOrDiscountCode = detail.MarketCode;
                description  = detail.MarketCode;
                if (detail.MarketCodeInfo != null)
                    description  = detail.MarketCodeInfo.Description;
                systemFlag = false;

                addDiscount(couponOrDiscountCode, description, (detail.DisplayUnitDiscount * detail.OrderQuantity), systemFlag, output.CouponSavings);
            }

            //add coupon code
            if (detail.DisplayCouponAmount > 0 && !string.IsNullOrEmpty(detail.CouponCode))
            {
                // A coupon is listed only when its amount is positive and a code is present; the
                // amount is added as given, without multiplying by quantity.
                couponOrDiscountCode = detail.CouponCode;
                description = detail.CouponCode;
                if (detail.Coupon != null)
                    description = detail.Coupon.Description;

                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"adding coupon {0}", couponOrDiscountCode);
                addDiscount(couponOrDiscountCode, description, (detail.DisplayCouponAmount), false, output.CouponSavings);
            }


            //add agency discount.
            if (detail.DisplayAgencyUnitDiscount > 0)
            {
                _logger.Debug(@"adding coupon Agency Discount");
                // The agency discount is listed under the fixed code "AGENCY" as system-generated,
                // per unit times quantity.
                addDiscount(@"AGENCY", @"Agency Discount", (detail.DisplayAgencyUnitDiscount * detail.OrderQuantity), true, output.CouponSavings);
            }

            //Market code provides free ship via at master level. add it explicitly as the name doesn't show any coupon description.
            if (detail.OrderMaster.FreeShippingQualificationTypeString == "MARKET_CODE")
            {
                // Each line adds its negated free-ship amount under the master's market code, and
                // addDiscount merges them into one entry. Example: lines with free-ship amounts -5
                // and -3 produce one entry of 8.
                addDiscount(detail.OrderMaster.MarketCode, detail.OrderMaster.MarketCode, (detail.ActualFreeShipAmount * -1), false, output.CouponSavings);
            }

            if (detail.OrderMaster.FreeShippingQualificationTypeString == "COUPON")
            {
                // Same as above when free shipping was earned through the master's coupon code.
                addDiscount(detail.OrderMaster.CouponCode, detail.OrderMaster.CouponCode, (detail.ActualFreeShipAmount * -1), false, output.CouponSavings);
            }

            ShoppingCartOrderDetail tmpDetail = new DataModel.ShoppingCartOrderDetail();
            tmpDetail.OrderNumber = detail.OrderNumber;
            tmpDetail.OrderLineNumber = (short)(detail.OrderLineNumber);
            tmpDetail.RelatedLineNumber = (short)(detail.RelatedLineNumber);
            tmpDetail.ProductID = detail.ProductId;

            // Without a loaded product the line's own description is shown and free shipping
            // eligibility is false.
            if (detail.Product == null)
            {
                tmpDetail.Description = detail.Description;
                tmpDetail.EligibleForFreeShipping = false;
            }
            else
            {
                tmpDetail.Description = detail.Product.ShortName;
                tmpDetail.EligibleForFreeShipping = detail.Product.EligibleForFreeShipping;
            }


            tmpDetail.Subsystem = detail.Subsystem;
            tmpDetail.Quantity = (short)(detail.OrderQuantity);
            tmpDetail.UnitPrice = detail.DisplayUnitPrice;
            tmpDetail.TotalAmount = detail.DisplayTotalAmount;
            tmpDetail.RateCodeDescription = detail.RateCode.Description;
            tmpDetail.Status = detail.LineStatusCodeString;
            // PackageUnitPrice starts at zero; fillOutputEntity adds component prices to it for
            // package lines.
            tmpDetail.PackageUnitPrice = 0;
            tmpDetail.BillMeLater = detail.IsBillMe;
            // The tag stays null unless one of the status cases below sets it.
            tmpDetail.ShoppingCartTag = (string)null;

            tmpDetail.ProductTypeCode = detail.ProductTypeCodeString;
            tmpDetail.AppealCode = detail.Appeal;
            tmpDetail.PayFrequencyCode = detail.PayFrequencyCodeString;


            IProduct product = detail.Product;

            //marking Inventory Item as back ordered or pre-ordered. marking Meeting items as waitlisted.
            if (detail.Subsystem == "INV" && detail.LineStatusCodeString == @"B")
            {
                // "Pre-ordered" applies only when a preorder date is set, not DateTime.MinValue,
                // and lies after today's server date; any other back-ordered "INV" line is tagged
                // "Backordered".
                if (product != null && product.InventoryProduct != null && product.InventoryProduct.PreorderAvailableDate != DateTime.MinValue && product.InventoryProduct.PreorderAvailableDate > App.ServerDateTime.Date)
                    tmpDetail.ShoppingCartTag = "Pre-ordered";
                else
                    tmpDetail.ShoppingCartTag = "Backordered";
            }
            else if (detail.Subsystem == "MTG" && detail.LineStatusCodeString == @"W")
            {
                // Only "MTG" lines with status "W" get the waitlist tag.
                tmpDetail.ShoppingCartTag = "Waitlisted";
            }
            else if (detail.Subsystem == "ECD" && IsDCDPreorder(detail))
            {
                // Setting ShoppingCartTagg when any digital content files are defined as preorder. made sure files are not expired.
                tmpDetail.ShoppingCartTag = "Pre-ordered";
            }
            tmpDetail.ProductURL = string.Empty;
            if (product != null)
            {
                // The package discount percent is copied only for package products, for the rollup
                // in fillOutputEntity.
                tmpDetail.PackageDiscountPct = (product.IsPackageProduct) ? product.PackageDiscountPct : 0;
                IProductWebControl webControl = product.WebControl;
                if (webControl != null)
                {
                    // Web-enabled means the e-commerce begin date is today or earlier and the end
                    // date is unset (DateTime.MinValue) or today or later; this test uses the
                    // local DateTime.Today, not the server date used elsewhere.
                    tmpDetail.IsProductWebEnabled = webControl.EcommerceBeginDate <= DateTime.Today && (webControl.EcommerceEndDate == DateTime.MinValue || webControl.EcommerceEndDate >= DateTime.Today);
                    tmpDetail.ShippableItem = webControl.ShippableFlag;
                    tmpDetail.ProductURL  =webControl.ProductUrl;
                }
            }
            // HasShippableItems only ever turns on, so one shippable line marks the whole output.
            if (tmpDetail.ShippableItem == true)
            {
                output.HasShippableItems = true;
            }

            tmpDetail.ShipAddressID = detail.ShipAddressId;
            tmpDetail.ShipAddressTypeCode = detail.ShipAddressTypeCodeString;
            ICustomerAddressDetail shipAddressDetailInfo = detail.ShipAddressDetailInfo;
            if (shipAddressDetailInfo != null)
            {
                tmpDetail.ShipAddressStatusCode = shipAddressDetailInfo.AddressStatusCodeString;
                tmpDetail.ShipAddress = shipAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
                tmpDetail.ShipAddressShort = shipAddressDetailInfo.AddressLabelWithoutAddressTypeCodeAndStreet;
            }

            tmpDetail.ShipMasterCustomerID = detail.ShipMasterCustomerId;
            tmpDetail.ShipSubCustomerID = (short)(detail.ShipSubCustomerId);
            ICustomer shipCustomer = detail.ShipCustomer;
            if (shipCustomer != null)
            {
                tmpDetail.ShipCustomerName = shipCustomer.LastFirstName;
            }

            //need to display secondary's name when bill to primary is set to false and affiliate_management_flag is true
            //address is still of primary; so replace it with secondaryName
            if (affiliateManagement == true && shipCustomer != null && shipAddressDetailInfo != null) {
            // Only when the ship-to customer's label name differs from the address's: the address
            // object's LabelName is swapped for the customer's, the label text is read, and the
            // saved name is put back so the address keeps its own name after this call.
            if (shipCustomer.LabelName != shipAddressDetailInfo.LabelName) {
                //replace it with the name of the customer
                string savedLabelName = shipAddressDetailInfo.LabelName;
                shipAddressDetailInfo.LabelName  = shipCustomer.LabelName;
                tmpDetail.ShipAddress  = shipAddressDetailInfo.AddressLabelWithoutAddressTypeCode;
                shipAddressDetailInfo.LabelName  = savedLabelName;
            }
            }

            // Read only when completedOrder is false; a null completedOrder skips this block too,
            // because null == false is false.
            if (completedOrder == false)
            {
                _logger.Debug(@"retrieving DeliveryMethodCode & other properties from shopping cart");
                //add mailing code
                IWebShoppingCartItem tmpCartItem = getCartItem(detail.WebShoppingCartItemId);
                if (tmpCartItem != null)
                {
                    tmpDetail.DeliveryMethodCode = tmpCartItem.DeliveryMethodCode;
                    tmpDetail.UmbrellaProductID = tmpCartItem.UmbrellaOptionProductId;
                    tmpDetail.SegmentName = tmpCartItem.SegmentName;
                    tmpDetail.SegmentQualifier1 = tmpCartItem.SegmentQualifier1;
                    // Member savings count only when positive. Example: list 120 and member 100
                    // add 20; equal prices add nothing.
                    decimal memberSavings = tmpCartItem.ListPrice - tmpCartItem.MemberPrice;
                    if (memberSavings > 0)
                    {
                        output.MemberSavingsAmount = (output.MemberSavingsAmount + memberSavings);
                    }
                }
            }

            ////Only get Subsystem specific fields for the main item
            ////If main line is a subscription and has umbrella product ID, then get the umbrella product IDs
            _logger.Debug(@"filling subsystem specific info. First check umbrella product before looking for subystem here");
            // The option lookup loads product options of the umbrella product restricted to this
            // option product, and describes the options only when exactly one row matches.
            if (tmpDetail.UmbrellaProductID > 0)
            {
                CALNENIX.API.ProductInfo.IProductOptions options = App.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.ProductInfo, "ProductOptions") as CALNENIX.API.ProductInfo.IProductOptions;
                options.Filter.Add("ProductId", tmpDetail.UmbrellaProductID.ToString());
                options.Filter.Add("OptionProductId", tmpDetail.ProductID.ToString());
                options.Fill();

                if (options.Count == 1)
                {
                    // Each option reads as "code description: subcode description", or just the
                    // code description when the subcode has none.
                    if (!string.IsNullOrEmpty(options[0].ProductOption1Subcode.Description))
                        tmpDetail.UmbrellaOption1 = options[0].ProductOption1Code.Description + ": " + options[0].ProductOption1Subcode.Description;
                    else
                        tmpDetail.UmbrellaOption1 = options[0].ProductOption1Code.Description;

                    if (!string.IsNullOrEmpty(options[0].ProductOption2Subcode.Description))
                        tmpDetail.UmbrellaOption2 = options[0].ProductOption2Code.Description + ": " + options[0].ProductOption2Subcode.Description;
                    else
                        tmpDetail.UmbrellaOption2 = options[0].ProductOption2Code.Description;
                }
            }
            if (detail.Subsystem == "MBR")
            {
                _logger.Debug(@"adding membership information");
                if (product != null)
                {
                    // Dates are skipped when the membership group's record type is "DONATION"; a
                    // missing membership product or group counts as not donation, so dates are
                    // then set.
                    if (product.MembershipProduct == null || product.MembershipProduct.MembershipGroupDetail == null || product.MembershipProduct.MembershipGroupDetail.RecordTypeCodeString != "DONATION")
                    {
                        tmpDetail.BeginDate = detail.CycleBeginDate;
                        tmpDetail.EndDate = detail.CycleEndDate;
                    }

                    // The online content URL is shown only for completed orders whose product
                    // class is "ONLINE_ACCESS".
                    if (completedOrder==true && product.ProductClassCodeString == "ONLINE_ACCESS" && product.MembershipProduct != null)
                    {
                        tmpDetail.OnlineContentURL = product.MembershipProduct.OnlineContentURL;
                    }
                }
                // Sub-benefit products are added as components: from the order tables for stored
                // lines, from the cart for new lines.
                addMembershipSubscriptions(detail.IsNewObjectFlag, detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber, tmpDetail.Components);
            }
            else if (detail.Subsystem == "MTG" && product != null)
            {
                IMeetingProduct meeting = product.MeetingProduct;
                if (meeting != null)
                {
                    tmpDetail.BeginDate = meeting.StartDate;
                    tmpDetail.EndDate = meeting.EndDate;
                    try
                    {
                        // The product ID and list rate structure are split into arrays for the
                        // cache lookup; only the first result supplies time zone, facility address
                        // and location.
                        ITmarWebProductViewList products = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(detail.ProductId.ToString().Trim().Split(new char[] { ',' }, System.StringSplitOptions.RemoveEmptyEntries), ProductHelpers.ListRateStructure.Trim().Split(new char[] { ',' }, System.StringSplitOptions.RemoveEmptyEntries), ProductHelpers.BaseCurrency, ProductHelpers.BaseCurrency, ProductHelpers.ListRateStructure, ProductHelpers.MemberRateStructure);
                        if (products != null && products.Count > 0)
                        {
                            ITmarWebProductView meetingProduct = products[0];
                            tmpDetail.TimeZoneId = meetingProduct.TimeZoneId;
                            tmpDetail.FacilityAddress = meetingProduct.FacilityAddress;
                            tmpDetail.MeetingLocation  = meetingProduct.MeetingLocation;
                        }
                    }
                    catch (Exception )
                    {
                        // A failed lookup is logged and swallowed, so the line is still returned
                        // without location details.
                        _logger.Error("Error in ShoppingCartHelper.ConvertOrderDetail. Cannot GetWebEnabledProductsWithPriceFromCache");
                    }
                    
                    // Hotel reservation permission is shown only for completed orders.
                    if (completedOrder==true)
                    {
                        tmpDetail.AllowHotelReservation = detail.CanCreateHotelReservationBridge;

                    }
                    if (detail.ParentDetail != null)
                    {
                        tmpDetail.ParentProductID = detail.ParentDetail.ProductId;
                    }
                }
            }
            else if (detail.Subsystem == "SUB" && product != null)
            {
                tmpDetail.BeginDate = detail.CycleBeginDate;
                tmpDetail.EndDate = detail.CycleEndDate;
            }
            else if (detail.Subsystem == "ECD" && product != null && product.DCDFiles.Count > 0)
            {
                _logger.Debug(@"adding digital content file information");
                // Files shown are those valid from today or earlier, or future-dated ones when
                // IsDCDPreorder holds, and not past ValidTo, where DateTime.MinValue means no end.
                foreach (IDigitalContentDeliverySetup file in product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => (fileComponent.ValidFrom.Date <= App.ServerDateTime.Date || (fileComponent.ValidFrom.Date > App.ServerDateTime.Date && IsDCDPreorder(detail))) && ((fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo.Date >= App.ServerDateTime.Date))).ToList())
                {
                    addDCDFile(tmpDetail.DCDFiles, file);
                }
            }
            else if (detail.Subsystem == "MISC")
            {
                if (detail.AwardNominee != null)
                    tmpDetail.NomineeLastFirstName = detail.AwardNominee.NomineeLastFirstName;
            }
            else if (detail.Subsystem == "FND")
            {
                if (detail.OrderFundRaisingDetail != null)
                {
                    tmpDetail.TributeTypeCode = detail.OrderFundRaisingDetail.TributeTypeCodeString;
                    tmpDetail.InTributeToDesc = detail.OrderFundRaisingDetail.InTributeToDescription;
                    tmpDetail.RecurringGiftFlag = detail.OrderFundRaisingDetail.RecurringGiftFlag;
                    // PayFrequencyCode comes from the gift frequency for recurring gifts and from
                    // the pledge payment frequency otherwise, replacing the value copied from the
                    // line earlier.
                    tmpDetail.PayFrequencyCode = detail.OrderFundRaisingDetail.RecurringGiftFlag ? detail.OrderFundRaisingDetail.GiftFrequencyCode.Code : detail.OrderFundRaisingDetail.PledgePaymentFrequencyCode.Code;
                    tmpDetail.PledgePeriods = detail.OrderFundRaisingDetail.PledgePeriods;
                    tmpDetail.AnonymousFlag = detail.OrderFundRaisingDetail.AnonymousFlag;
                    tmpDetail.ListDonorAs = detail.OrderFundRaisingDetail.ListDonorAs;
                    tmpDetail.MatchingGiftEmployer  = detail.OrderFundRaisingDetail.MatchingGiftCompanyName;
                    tmpDetail.MatchingGiftEmployee  = detail.OrderFundRaisingDetail.MatchingGiftEmployeeName;
                }
            }

            // The PayPal option is hidden exactly when the line is not eligible for it.
            tmpDetail.HidePaypalOption  = !detail.IsEligibleForPaypalPaymentOption;

            tmpDetail.IsDonationProduct =(detail.Subsystem =="FND" || (detail.Product != null && detail.Product.IsDonationFlag));
            _logger.Debug(@"adding components to the line");

            if (!string.IsNullOrEmpty(detail.ShipViaCodeString))
            {
                _logger.Debug(@"this line has shipvia. add it to output only if the code web-enabled");
                // Ship via is shown only when its application code is available to the web. The
                // first such code becomes the order-level ShipViaCode; later lines do not change
                // it.
                IApplicationCode shipViaCode = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode(@"ORD", @"SHIP_VIA", detail.ShipViaCodeString);
                if ((shipViaCode != null) && shipViaCode.AvailableToWebFlag)
                {
                    if (string.IsNullOrEmpty(output.ShipViaCode))
                        output.ShipViaCode = detail.ShipViaCodeString;
                    tmpDetail.ShipViaCode = detail.ShipViaCodeString;
                    tmpDetail.ShipViaDescription = detail.ShipViaCode.Description;
                }
                else
                {
                    _logger.Warn(@"ship via code {0} is not web enabled", detail.ShipViaCodeString);
                }
            }

            tmpDetail.QuestionnaireExist = detail.QuestionnaireExist;

            // Incentive child lines are attached last, as components or DCD files, from the
            // collection that holds this detail.
            addComponentsForLine(detail.OrderLineNumber, (IOrderDetails)detail.Container, tmpDetail);

            return tmpDetail; //after getting all line specific info, send the filled data element up
        }

        /// <summary>
        /// True only when all DCD objects are present, the product's preorder date is today or
        /// later, and the earliest ValidFrom among its files is after today. Example: preorder date
        /// next week and files valid from tomorrow give true; a file already valid gives false.
        /// </summary>
        private static bool IsDCDPreorder(IOrderDetail detail)
        {
            if (detail.Product == null)
                return false;

            if (detail.Product.DCDProduct == null)
                return false;

            if (detail.Product.DCDProductInfo == null)
                return false;

            if ((detail.Product.DCDProductInfo.DCDFiles == null ) ||  (detail.Product.DCDProductInfo.DCDFiles.Count == 0))
                return false;

            // Files are ordered by ValidFrom ascending and the first is taken, so maxDate holds
            // the earliest start date.
            DateTime maxDate = Enumerable.Range(0, detail.Product.DCDProductInfo.DCDFiles.Count).Select(i => new { index = i, dcdFile = detail.Product.DCDProductInfo.DCDFiles[i] }).OrderBy(a => a.dcdFile.ValidFrom).Select(a => a.dcdFile.ValidFrom).First();

            // With a preorder date already past, the product is never a preorder, whatever its
            // file dates.
            if (detail.Product.DCDProduct.PreorderAvailableDate >= App.ServerDateTime.Date)
            {
                return (maxDate > App.ServerDateTime.Date);
            }
            else
                return false;
        }

        /// <summary>
        /// Add a single component to the collection passed in.
        /// </summary>

        internal static void addComponent(
                    EntityCollection<ShoppingCartOrderComponent> components
                    , string productID
                    , string description
                    )
        {
            // Adds one component per call; the caller's collection receives it.
            if (_logger.IsDebugEnabled)
            _logger.Debug(@"adding component {0} to output", productID.ToString());

            if (components == null)
                components = new System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderComponent>();

            long outLong;
            // The product ID must parse as a long; any other text, such as an empty string, adds
            // nothing.
            if (long.TryParse(productID, out outLong))   //validate productID to be a long
            {
                ShoppingCartOrderComponent tmpComponent = new ShoppingCartOrderComponent();
                tmpComponent.ProductID = outLong;
                tmpComponent.Description = description;
                components.Add(tmpComponent);
            }
        }

        /// <summary>
        /// Add a DCD file to the collection passed in
        /// </summary>
        internal static void addDCDFile(System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderDCDFile> DCDFiles, IDigitalContentDeliverySetup dcdFile)
        {
            addDCDFile(DCDFiles, dcdFile.FileId, dcdFile.FileName, dcdFile.DocumentTitle, dcdFile.DisplayCopyrightFlag, dcdFile.CopyrightText);
        }
        internal static void addDCDFile(System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderDCDFile> DCDFiles, long fileId, string fileName, string documentTitle, bool displayCopyrightFlag,string copyrightText)
        {
            // Builds one file entry and adds it to DCDFiles; the file title is whatever the caller
            // passes, which addComponentsForLine sometimes sets to empty.
            if (_logger.IsDebugEnabled)
                _logger.Debug(@"adding DCD File {0} to outuput", fileId.ToString());
            if (DCDFiles == null)
                DCDFiles = new System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderDCDFile>();

            ShoppingCartOrderDCDFile tmpCoupon = new ShoppingCartOrderDCDFile();
            tmpCoupon.DCDFileId = fileId;
            tmpCoupon.DCDFileName = fileName;
            tmpCoupon.DCDFileTitle = documentTitle;
            if (displayCopyrightFlag && !string.IsNullOrEmpty(copyrightText))
                tmpCoupon.CopyrightText = copyrightText;
            DCDFiles.Add(tmpCoupon);
        }
        /// <summary>
        /// returns the webshoppingcartitem for a shopping cart item id.
        /// </summary>
        /// <param name="webShoppingCartItemId"></param>
        /// <returns></returns>
        internal static IWebShoppingCartItem getCartItem(long webShoppingCartItemId)
        {
            // Returns null for IDs of zero or less and whenever the fill does not yield exactly
            // one item.
            if (_logger.IsDebugEnabled)
                _logger.Debug(@"retrieving web shopping cart item for ID {0}", webShoppingCartItemId.ToString());
            if (webShoppingCartItemId > 0)
            {
                IWebShoppingCartItems cartItemList = App.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Web, "WebShoppingCartItems") as IWebShoppingCartItems;
                cartItemList.Fill(webShoppingCartItemId);  //using cache can sometimes give us stale items.
                // Exactly one match is required, since the ID identifies a single cart item.
                if (cartItemList.Count == 1)
                {
                    if (_logger.IsDebugEnabled)
                        _logger.Debug("Found web shopping cart item for id {0}: productId={1}, productCode={2}", webShoppingCartItemId, cartItemList[0].ProductId,cartItemList[0].ProductCode);
                    return cartItemList[0];
                }
            }
            return null;
        }

        /// <summary>
        /// Add an discount code to the collection passed in
        /// </summary>
        internal static void addDiscount(string code, string description, decimal amount, bool systemFlag, System.Data.Objects.DataClasses.EntityCollection<CouponDetail> discounts)
        {
            // Codes match case-insensitively. A repeat keeps the first description and system flag
            // and only adds to the amount. Example: "SAVE" with 5 then "save" with 3 leave one
            // entry "SAVE" with 8.
            if (_logger.IsDebugEnabled)
                _logger.Debug(@"adding discount code {0} to outuput", code);
            var discount = discounts.Cast<CouponDetail>().Where(existingdiscount => existingdiscount.Code.ToLower() == code.ToLower()).FirstOrDefault();
            if (discount == null)
            {
					CouponDetail tmpDiscount = new CouponDetail();
					tmpDiscount.Code = code;
					tmpDiscount.Description = description;
					tmpDiscount.Amount = amount;
					tmpDiscount.SystemFlag = systemFlag;
					discounts.Add(tmpDiscount);
            }
			else
			{
					discount.Amount = discount.Amount + amount;
			}
        }
        #endregion

        #region Authorize Payment
        /// <summary>
        /// Picks a batch receipt type for a credit card. Does nothing unless receipt, card number,
        /// currency and batch info are all present; if no type matches in either pass the receipt
        /// is left unchanged.
        /// </summary>
        internal static void SetReceiptTypeByCard(IARReceipt receipt, string creditCardNumber, string currencyCode)
        {
            if (receipt != null
                    && !string.IsNullOrEmpty(creditCardNumber)
                    && !string.IsNullOrEmpty(currencyCode)
                    && receipt.BatchInfo != null)
            { 
                    // find receipt type by portal currency first
                    _logger.Debug("finding receipt type by portal currency first");
                    // First pass, batch details in the requested currency: the first credit card
                    // receipt type that accepts this card sets the receipt type and currency and
                    // ends the method.
                    foreach (IARBatchDetail rType in receipt.BatchInfo.Details.Cast<IARBatchDetail>().Where(detail => detail.CurrencyCodeString == currencyCode).ToList())
                    {
                        if (IsValidCreditCardReceiptType(rType.ReceiptTypeInfo, creditCardNumber))
                        {
                            receipt.ReceiptTypeCodeString = rType.ReceiptTypeCodeString;
                            receipt.CurrencyCode = rType.CurrencyCodeString;
                            return;
                        }
                    }

                    // portal currency credit card receipt type doesn't exist; use any other currency with a credit card receipt type
                    _logger.Debug("portal currency credit card receipt does not exist. Use other currency.");
                    // Second pass over the other currencies, so a card receipt type in another
                    // currency is used only when none exists in the requested one.
                    foreach (IARBatchDetail rType in receipt.BatchInfo.Details.Cast<IARBatchDetail>().Where(detail => detail.CurrencyCodeString != currencyCode).ToList())
                    {
                        if (IsValidCreditCardReceiptType(rType.ReceiptTypeInfo, creditCardNumber))
                        {
                            receipt.ReceiptTypeCodeString = rType.ReceiptTypeCodeString;
                            receipt.CurrencyCode = rType.CurrencyCodeString;
                            return;                           
                        }
                    }                
            }

        }
        /// <summary>
        /// A receipt type qualifies only when it exists, is flagged as a credit card type, and
        /// accepts the number by its own check.
        /// </summary>
        internal static bool IsValidCreditCardReceiptType(IARReceiptType  receiptType, string creditCardNumber)
        {
            return receiptType != null && receiptType.CreditCardReceiptFlag && receiptType.IsCreditCardNumberValidForReceiptType(creditCardNumber);
        }
		

        /// <summary>
        /// this method takes care of setting up the payment info on receipt object.
        /// some of the inputs are not set directly; if a matching receipt type exist, rectype is set; if exchange rate found, xrate is set etc.,
        /// </summary>
        /// <returns></returns>
        internal static bool setGenericReceipInfo(IARReceipt receipt, string BillMasterCustomerId, int? BillSubCustomerId
            , string PayorMasterCustomerId, int? PayorSubCustomerId,
            string ReceiptType, string ReceiptCurrency, bool? UseCreditCardOnFile, string Cvv2, long CustomerCreditCardProfileId)
        {
            // Returns false for a null receipt or when the card on record cannot be set; otherwise
            // returns true after applying only the inputs that were supplied and differ from the
            // receipt.
            if (receipt != null)
            {
                //Bill To Customer
                if (!string.IsNullOrEmpty(BillMasterCustomerId))
                {
                    if (receipt.BillMasterCustomerId != BillMasterCustomerId)
                    {
                        receipt.BillMasterCustomerId = BillMasterCustomerId;
                        if (_logger.IsDebugEnabled)
                            _logger.Debug(@"setting BillMasterCustomerId on receipt to {0}", BillMasterCustomerId);
                    }

                    // Sub customer IDs are applied only together with a master ID; a sub ID given
                    // alone is ignored.
                    if (BillSubCustomerId != null && receipt.BillSubCustomerId != BillSubCustomerId)
                    {
                        receipt.BillSubCustomerId = BillSubCustomerId.Value;
                    }
                }            
                
                ////Payor
                if (!string.IsNullOrEmpty(PayorMasterCustomerId))
                {
                    if (receipt.MasterCustomerId != PayorMasterCustomerId)
                    {
                        receipt.MasterCustomerId = PayorMasterCustomerId;
                        if (_logger.IsDebugEnabled)
                            _logger.Debug(@"setting PayorMasterCustomerId on receipt to {0}", PayorMasterCustomerId);
                    }
                    if (PayorSubCustomerId != null && receipt.SubCustomerId != PayorSubCustomerId)
                    {
                        receipt.SubCustomerId = PayorSubCustomerId.Value;
                    }
                }

                //CreditCardOfRecord
                if (UseCreditCardOnFile == true || CustomerCreditCardProfileId >0)
                {
                    _logger.Debug(@"retrieving CreditCardOfRecord");

                    string ret = string.Empty;
                    //if no customerid was passed in then always get the payors cc of record.
                    if (!((IARReceipts)receipt.Container).SetCreditCardOfRecordForWeb(CustomerCreditCardProfileId))
                        return false;

                    // The message from RetrieveCreditCardOfRecord is only logged; it does not
                    // change the result.
                    ret = receipt.RetrieveCreditCardOfRecord(CustomerCreditCardProfileId);
                    if (!string.IsNullOrEmpty(ret) && _logger.IsDebugEnabled)
                        _logger.Debug(@"message from receipt.RetrieveCreditCardOfRecord is: {0}", ret);
                    
                }
                else if (!string.IsNullOrEmpty(ReceiptType))
                {
                    //ReceiptType
                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"setting ReceiptTypeCode on receipt to {0}", ReceiptType);
                    receipt.ReceiptTypeCodeString = ReceiptType;
                }

                //Cvv2
                if (!string.IsNullOrEmpty(Cvv2))
                    receipt.Cvv2Number = Cvv2;

                //Authorization 
                if (receipt.BatchDetailInfo != null && receipt.BatchInfo != null && skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
                {
                    ////if authorization is not required set CCSettledFlag and also remove the asterisks from the credit card number.
                    receipt.BatchInfo.set_ReadOnly(@"CCSettledFlag", false);
                    // This branch runs only when both batch objects are loaded and
                    // skipAuthorization accepts the batch detail's payment handler; CCSettledFlag
                    // is marked writable just before it is set.
                    receipt.BatchInfo.CCSettledFlag = true;

                    receipt.CCReferenceDecrypted = receipt.CCReferenceDecrypted.Replace(@"*",string.Empty);

                    _logger.Debug(@"setting CCSettledFlag on batch to True");
                }

                //XRate (part1 of this logic)
                if ((!string.IsNullOrEmpty(ReceiptCurrency)) && (receipt.CurrencyCode != ReceiptCurrency.ToUpper()) && receipt.CurrencyCodeList.Contains(ReceiptCurrency.ToUpper()))
                {
                    // The currency is uppercased and applied only when it differs from the
                    // receipt's and is in its currency list. The rate is looked up from the base
                    // currency at the server time; when none is found Xrate stays as it was.
                    receipt.CurrencyCode = ReceiptCurrency.ToUpper();

                    IApplicationExchangeRate er = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ExchangeRate(ProductHelpers.BaseCurrency, ReceiptCurrency, App.ServerDateTime);
                    if (er != null)
                    {
                        receipt.Xrate = er.Xrate;
                    }

                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"setting ReceiptCurrency on receipt to {0}", ReceiptCurrency.ToUpper());
                }

                return true;

            }
            else
                return false;
        }


        /// <summary>
        /// Copies card, payer, billing address and contact values onto the receipt; each is applied
        /// only when supplied, so missing inputs leave receipt values as they were.
        /// </summary>
        internal static void setCreditCardReceipInfo(IARReceipt receipt, string CreditCardNumber, string Cvv2, short? ExpirationMonth, short? ExpirationYear
            , string PayorName, string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode
            , string EmailAddress, string PhoneNumber, string IPAddress)
        {
            if (receipt != null)
            {
                //CreditCard Info
                if (!string.IsNullOrEmpty(CreditCardNumber))
                {
                    // The number goes into the decrypted reference; the debug log shows only
                    // PartialCCAccountNumber.
                    receipt.CCReferenceDecrypted = CreditCardNumber;
                                       
                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"setting CreditCardNumber on receipt to {0}", receipt.PartialCCAccountNumber);
                }
                if (!string.IsNullOrEmpty(Cvv2))
                    receipt.Cvv2Number = Cvv2;   //it is not persisted anywhere. only input to authorize; do not call SaveCreditCardOfRecord.
                if (ExpirationMonth !=null && ExpirationYear !=null)
                {
                    // The expiration date becomes the last day of the given month: the first of
                    // the month plus one month minus one day. Example: month 2 of a non-leap year
                    // gives day 28; month 12 gives day 31.
                    receipt.CCExpirationDate = new DateTime(ExpirationYear.Value, ExpirationMonth.Value, 1).AddMonths(1).AddDays(-1);
                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"setting CCExpirationDate on receipt to {0}", receipt.CCExpirationDate.ToString());
                }
                    
                if (!string.IsNullOrEmpty(PayorName))
                    receipt.CCName = PayorName;
                if (!string.IsNullOrEmpty(BillingAddressCountryCode))
                {
                    receipt.CCCountryCode = BillingAddressCountryCode;      //optional

                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}",BillingAddressCountryCode);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCCountryCode);

                }
                if (!string.IsNullOrEmpty(BillingAddressStreet))
                {
                    receipt.CCAddress1 = BillingAddressStreet;            //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressStreet);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCAddress1);
                }
                    
                if (!string.IsNullOrEmpty(BillingAddressCity))
                { 
                    // CCCity, CCState and CCPostalCode are marked not read-only before assignment;
                    // the other address fields are assigned directly.
                    receipt.set_ReadOnly(@"CCCity", false);
                    receipt.CCCity = BillingAddressCity;       //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressCity);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCCity);
                }
                if (!string.IsNullOrEmpty(BillingAddressState))
                {
                    receipt.set_ReadOnly(@"CCState", false);
                    receipt.CCState = BillingAddressState;     //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressState);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCState);

                }
                if (!string.IsNullOrEmpty(BillingAddressPostalCode))
                {
                    receipt.set_ReadOnly(@"CCPostalCode", false);
                    receipt.CCPostalCode = BillingAddressPostalCode;  //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressPostalCode);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCPostalCode);
                }

                //contact info from Purchaser with values from BillTo Customer values,  this is optional
                if (!string.IsNullOrEmpty(EmailAddress))
                    receipt.EmailAddress = EmailAddress;
                if (!string.IsNullOrEmpty(PhoneNumber))
                    receipt.PhoneNumber = PhoneNumber;
                if (!string.IsNullOrEmpty(IPAddress))
                    receipt.IPAddress = IPAddress;

            }
        }

        /// <summary>
        /// The receipt is used directly, so it must be non-null. Each value is applied only when
        /// supplied, and the billing name and address go to the same CC-prefixed fields used for
        /// cards.
        /// </summary>
        internal static void setEcheckReceipInfo(IARReceipt receipt,
            string BankRoutingNumber, string BankAccountNumber,
            string PersonalIDType, string DriversLicenseNumber, string DriversLicenseState, string FederalTaxId, DateTime? DateOfBirth,
            string CheckType, string CheckNumber,
            string CustomerName, string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode,
            string EmailAddress, string PhoneNumber, string IPAddress)
        {
            //ECheck info
            if (!string.IsNullOrEmpty(BankRoutingNumber))
                receipt.BankRoutingNumber = BankRoutingNumber;

            if (!string.IsNullOrEmpty(BankAccountNumber))
                receipt.BankAccountNumber = BankAccountNumber;

            if (!string.IsNullOrEmpty(PersonalIDType))
                receipt.PersonalIdentifier = PersonalIDType;

            if (!string.IsNullOrEmpty(DriversLicenseNumber))
                receipt.DriversLicenseNumber = DriversLicenseNumber;

            if (!string.IsNullOrEmpty(DriversLicenseState))
                receipt.DriversLicenseStateCode = DriversLicenseState;

            if (!string.IsNullOrEmpty(FederalTaxId))
                receipt.FederalTaxId = FederalTaxId;

            if (DateOfBirth.HasValue)
                receipt.BirthDate = DateOfBirth.Value;

            // CheckType defaults to "P" when none is given, so the check type is always set.
            if (!string.IsNullOrEmpty(CheckType))
                receipt.CheckTypeCodeString = CheckType;
            else
                receipt.CheckTypeCodeString = "P";

            if (!string.IsNullOrEmpty(CheckNumber))
                receipt.CheckReference = CheckNumber;

            //contact info
            if (!string.IsNullOrEmpty(EmailAddress))
                receipt.EmailAddress = EmailAddress;
            if (!string.IsNullOrEmpty(PhoneNumber))
                receipt.PhoneNumber = PhoneNumber;
            if (!string.IsNullOrEmpty(IPAddress))
                receipt.IPAddress = IPAddress;

            //Billing Address
            if (!string.IsNullOrEmpty(CustomerName))
                receipt.CCName = CustomerName;

            if (!string.IsNullOrEmpty(BillingAddressCountryCode))
                receipt.CCCountryCode = BillingAddressCountryCode;      //optional

            if (!string.IsNullOrEmpty(BillingAddressStreet))
                receipt.CCAddress1 = BillingAddressStreet;            //optional

            if (!string.IsNullOrEmpty(BillingAddressCity))
            {
                receipt.set_ReadOnly(@"CCCity", false);
                receipt.CCCity = BillingAddressCity;       //optional
            }
            if (!string.IsNullOrEmpty(BillingAddressState))
            {
                receipt.set_ReadOnly(@"CCState", false);
                receipt.CCState = BillingAddressState;     //optional
            }

            if (!string.IsNullOrEmpty(BillingAddressPostalCode))
            {
                receipt.set_ReadOnly(@"CCPostalCode", false);
                receipt.CCPostalCode = BillingAddressPostalCode;  //this is a required field with firm business rules for the payment gateway
            }
        }

        #region Adding Paypal Info 
        /// <summary>
        /// Applies token, payor ID and transaction ID when supplied, then the same optional name,
        /// billing address and contact fields as the card setter.
        /// </summary>
        internal static void setPayPalReceipInfo(IARReceipt receipt, string PayPalToken, string PaypalPayorId, string PaypalTransactionId
            , string PayorName, string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode
            , string EmailAddress, string PhoneNumber, string IPAddress)
        {
            if (receipt != null)
            {

                // Each PayPal value is set only when non-empty, so an empty argument never clears
                // a value already on the receipt.
                if (!string.IsNullOrEmpty(PayPalToken))
                {
                    receipt.PaypalToken = PayPalToken;
                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"setting PayPal Token on receipt");
                }
                if (!string.IsNullOrEmpty(PaypalPayorId))
                {
                    receipt.PaypalPayorId = PaypalPayorId;
                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"setting PayPal PaypalPayorId receipt to {0}", receipt.PaypalPayorId);
                }
                if(!string.IsNullOrEmpty(PaypalTransactionId))
                {
                    receipt.PaypalTransactionId = PaypalTransactionId;

                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"setting PayPal PaypalTransactionId on receipt to {0}", PaypalTransactionId);
                }
                
                if (!string.IsNullOrEmpty(PayorName))
                    receipt.CCName = PayorName;

                if (!string.IsNullOrEmpty(BillingAddressCountryCode))
                {
                    receipt.CCCountryCode = BillingAddressCountryCode;      //optional

                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressCountryCode);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCCountryCode);
                }
                if (!string.IsNullOrEmpty(BillingAddressStreet))
                {
                    receipt.CCAddress1 = BillingAddressStreet;            //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressStreet);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCAddress1);
                }

                if (!string.IsNullOrEmpty(BillingAddressCity))
                {
                    receipt.set_ReadOnly(@"CCCity", false);
                    receipt.CCCity = BillingAddressCity;       //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressCity);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCCity);
                }
                if (!string.IsNullOrEmpty(BillingAddressState))
                {
                    receipt.set_ReadOnly(@"CCState", false);
                    receipt.CCState = BillingAddressState;     //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressState);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCState);

                }
                if (!string.IsNullOrEmpty(BillingAddressPostalCode))
                {
                    receipt.set_ReadOnly(@"CCPostalCode", false);
                    receipt.CCPostalCode = BillingAddressPostalCode;  //optional
                    _logger.Debug(@"setting BillingAddressStreet on receipt to {0}", BillingAddressPostalCode);
                    _logger.Debug(@"BillingAddressStreet on receipt is {0}", receipt.CCPostalCode);
                }

                //contact info from Purchaser with values from BillTo Customer values,  this is optional
                if (!string.IsNullOrEmpty(EmailAddress))
                    receipt.EmailAddress = EmailAddress;
                if (!string.IsNullOrEmpty(PhoneNumber))
                    receipt.PhoneNumber = PhoneNumber;
                if (!string.IsNullOrEmpty(IPAddress))
                    receipt.IPAddress = IPAddress;

            }
        }
        #endregion

        /// <summary>
        /// True only when the CreditCardAuthorization setting is exactly "OFF" and the handler's
        /// server parameter reads "TEST" in any letter case; any other combination, or an empty
        /// handler, means real authorization.
        /// </summary>
        public static bool skipAuthorization(string paymentHandler)
        {
            if (ProductHelpers.CreditCardAuthorization.Equals(@"OFF") && !string.IsNullOrEmpty(paymentHandler))
            {
                string paymentHandlerserver = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler , "PAYMENT HANDLER SERVER");  // "TEST" or "REAL"
                return !string.IsNullOrEmpty(paymentHandlerserver) && (paymentHandlerserver.ToUpper() == "TEST");
            }

            return false;
        }


        /// <summary>
        /// this method authorizes the receipt. 
        /// </summary>
        /// <param name="receipts"></param>
        /// <param name="saveIfSuccessful"></param>
        /// <param name="saveCreditCardOfRecord"></param>
        /// <param name="additionalIssueResponses"></param>
        /// <returns></returns>
        internal static bool authorizeReceipt(IARReceipts receipts, bool saveIfSuccessful, bool saveCreditCardOfRecord, EntityCollection<ValidationIssueResponse>  additionalIssueResponses)
        {
            // Only the first receipt of the collection is prepared and authorized; a null or empty
            // collection returns false.
            if (receipts == null || receipts.Count == 0)
            {
                _logger.Error(@"cannot authorize receipt. Collection is empty");
                return false;
            }

            if (string.IsNullOrEmpty(receipts[0].BillMasterCustomerId) && receipts[0].Transactions.Count > 0)
            {
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"Bill Master Customer ID is empty. using one from receipt transaction {0}", receipts[0].Transactions[0].BillMasterCustomerId);
                // Missing bill and payor IDs are both taken from the first transaction's bill
                // customer.
                receipts[0].BillMasterCustomerId = receipts[0].Transactions[0].BillMasterCustomerId;
                receipts[0].BillSubCustomerId = receipts[0].Transactions[0].BillSubCustomerId;
            }
            
            if (string.IsNullOrEmpty(receipts[0].MasterCustomerId) && receipts[0].Transactions.Count > 0)
            {
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"Payor Master Customer ID is empty. using one from receipt transaction {0}", receipts[0].Transactions[0].BillMasterCustomerId);
                receipts[0].MasterCustomerId = receipts[0].Transactions[0].BillMasterCustomerId;
                receipts[0].SubCustomerId = receipts[0].Transactions[0].BillSubCustomerId;
            }

            //CCAuthorization
            if (receipts[0].BatchDetailInfo != null  && skipAuthorization(receipts[0].BatchDetailInfo.PaymentHandlerString))
            {
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"skipping credit card / ECHECK authorization. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                receipts[0].set_ReadOnly(@"CCAuthorization", false);
                // With authorization skipped, a fixed authorization code and status "A" are set,
                // and the receipts are saved only when requested; true is returned when not
                // saving.
                receipts[0].CCAuthorization= "123456";
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"set dummy authorization {0}", receipts[0].CCAuthorization);

                receipts[0].ReceiptStatusCodeString = @"A";

                if (saveIfSuccessful)
                {
                    return receipts.Save();
                }
                else
                    return true;
            }
            else
            {
                //CCAuthorization
                bool authorized = authorizeCreditOrEcheck(receipts, saveIfSuccessful);
                // After a failure a second attempt is made only when default responses were set on
                // the issues or extra responses were supplied, and only if no
                // CreditCardAuthorizationFailedIssue remains after applying them.
                if (!authorized)
                {
                    _logger.Debug(@"credit card authorization failed. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());

                    if (ValidationHelpers.SetDefaultResponses(receipts.ValidationIssues) || ((additionalIssueResponses != null) && additionalIssueResponses.Count > 0))
                    {
                        ////there are scenarios where the client will want to supply credit card details
                        ////and then use a check instead - so this is needed to "unmask" the account number.
                        ValidationHelpers.SetResponses(receipts.ValidationIssues, additionalIssueResponses);

                        _logger.Debug(@"trying credit card authorization the second time. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());

                        // Issues are matched by type name, not by type.
                        if (receipts.ValidationIssues.Cast<IIssue>().All(item => item.GetType().Name != @"CreditCardAuthorizationFailedIssue"))
                        {
                            authorized = authorizeCreditOrEcheck(receipts, saveIfSuccessful);
                        }
                    }
                }

                if (authorized)
                {
                    // The card of record is saved only after a successful authorization with a
                    // card reference; an exception there is logged as a warning and the method
                    // still returns true.
                    if (saveCreditCardOfRecord)
                    {
                        if (!string.IsNullOrEmpty(receipts[0].CCReference))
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
                }

                return authorized;
            }
        }

        internal static bool authorizeCreditOrEcheck(IARReceipts receipts, bool saveIfSuccessful)
        {
            if (receipts == null || receipts.Count == 0)
            {
                _logger.Error(@"cannot authorize Credit Or Echeck. Collection is empty");
                return false;
            }

            // saveIfSuccessful chooses AuthorizeCreditCardAndSave over AuthorizeCreditCard; both
            // act on the first receipt only.
            if (saveIfSuccessful)
            {
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"invoking AuthorizeCreditCardAndSave. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                return receipts[0].AuthorizeCreditCardAndSave();
            }
            else
            {
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"invoking AuthorizeCreditCard. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                return receipts[0].AuthorizeCreditCard();
            }
        }
        /// <summary>
        /// Loads receipts for the order into output.PaidRecieptDetails, which must already exist.
        /// When fillOutputEntity flagged a new order or payment, only the receipt with the highest
        /// number is read; otherwise all distinct receipts, highest number first.
        /// </summary>
        internal static void getRecentReceiptNumber(string orderNumber, string lineNumbers, DataModel.ShoppingCartOrderSummaryOutput output)
        {
            StringBuilder sbSQl = new StringBuilder();
            if (output.IsNewOrderOrPayment == true)
            {
                sbSQl.AppendLine("SELECT TOP 1 ");
            }
            else
            {
                sbSQl.AppendLine("SELECT DISTINCT");
            }
            sbSQl.AppendLine(" FAR_RECEIPT.RECEIPT_NO, FAR_RECEIPT.RECEIPT_DATE, FAR_RECEIPT.ACTUAL_AMOUNT, FAR_RECEIPT.CURRENCY_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, ");
            sbSQl.AppendLine("ISNULL(FAR_RECEIPT.PARTIAL_CC_ACCT_NO, '') AS CC_ACCT_NO, ISNULL(FAR_RECEIPT.BANK_ACCOUNT_NUMBER, '') AS BANK_ACCT_NO ");
            sbSQl.AppendLine(" , CASE WHEN FAR_RECEIPT.PAYPAL_TRANSACTION_ID IS NULL THEN 'N' ELSE 'Y' END AS PAYPAL_FLAG ");
            sbSQl.AppendLine("FROM FAR_RECEIPT (NOLOCK) ");
            sbSQl.AppendLine("INNER JOIN FAR_TXN (NOLOCK) ON FAR_RECEIPT.RECEIPT_NO = FAR_TXN.RECEIPT_NO ");
            sbSQl.AppendLine("INNER JOIN FAR_RECEIPT_TYPE (NOLOCK) ON FAR_RECEIPT.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID ");
            sbSQl.AppendLine("AND FAR_RECEIPT.ORG_UNIT_ID = FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_RECEIPT.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
            // Unlike SetDonorPaymentDetail, this also accepts transaction type '3' and reports the
            // receipt's ACTUAL_AMOUNT rather than the absolute transaction amount.
            sbSQl.AppendLine("WHERE FAR_TXN.TXN_TYPE_CODE IN ('1','3', '9') AND FAR_TXN.ORDER_NO = ");
            sbSQl.AppendLine(Functions.QuoteString(orderNumber));
            if (!string.IsNullOrEmpty(lineNumbers))
            {
                sbSQl.AppendLine(" AND FAR_TXN.ORDER_LINE_NO IN (");
                sbSQl.AppendLine(getSafeLineNumbers(lineNumbers));
                sbSQl.AppendLine(" ) ");
            }
            sbSQl.AppendLine("ORDER BY FAR_RECEIPT.RECEIPT_NO DESC");

                    SimpleRequest req = new SimpleRequest("RECORD_EXISTS", sbSQl.ToString());
                    IResultSet reply = App.GetData(req) as IResultSet;
                    // Rows are read from the first table only; with no rows PaidRecieptDetails is
                    // left unchanged.
                    DataSet data = reply.Unpack();
            DataModel.PaidRecieptDetail receiptDetail = null;
                    if (data != null && data.Tables.Count > 0 && data.Tables[0].Rows.Count > 0)
                    {
                        foreach (DataRow dtlRow in data.Tables[0].Rows)
                        {
                receiptDetail = new DataModel.PaidRecieptDetail();
                    receiptDetail.ReceiptDate = (DateTime)dtlRow["RECEIPT_DATE"];
                    receiptDetail.ReceiptType = (string)dtlRow["WEB_DESCR"];
                    receiptDetail.ReceiptAmount = (decimal)dtlRow["ACTUAL_AMOUNT"];
                    receiptDetail.ReceiptCurrency = (string)dtlRow["CURRENCY_CODE"];
                    receiptDetail.PartialCrediCardNumber = getPartialNumber((string)dtlRow["CC_ACCT_NO"]);
                    receiptDetail.PartialBankAccountNumber = getPartialNumber((string)dtlRow["BANK_ACCT_NO"]);
                    receiptDetail.PayPalFlag = ((string)dtlRow["PAYPAL_FLAG"] == "Y");
                            output.PaidRecieptDetails.Add(receiptDetail);
                        }
                    }
                }
        /// <summary>
        /// Returns the last four characters only for strings longer than four; null, empty or up to
        /// four characters give an empty string. Example: "9876543210" gives "3210", "1234" gives
        /// "".
        /// </summary>
        public static string getPartialNumber(string accountNumber)
        {
                if (!string.IsNullOrEmpty(accountNumber) && accountNumber.Length > 4)
                {
                    return accountNumber.Substring(accountNumber.Length - 4, 4);
                }
            return string.Empty;
        }

        #endregion

        #region order methods
        internal static void setBillMeLaterForOrderDetails(IOrderMaster master, string orderLineNumbers)
        {
            if (!string.IsNullOrEmpty(orderLineNumbers))
            {
                string[] lineNumbers = orderLineNumbers.Split(",".ToCharArray());
                int lineValue;
                foreach (string lineNumber in lineNumbers)
                {
                    if (int.TryParse(lineNumber, out lineValue))
                    {
                        IOrderDetail detail = (IOrderDetail)master.Details.FindObject("OrderLineNumber", lineValue);
                        if (detail != null)
                        {
                            detail.IsBillMe = true;
                        }
                    }
                }
            }
            return;
        }

        /// <summary>
        /// Lines pending deletion give zero. Transactions are summed in base or actual amounts per
        /// the display mode.
        /// </summary>
        internal static decimal getLineBalance(IOrderDetail detail, bool includePaymentSchedules)
        {
            decimal lineBalance = 0;
            if (detail.ObjectState != BusinessObjectState.PendingDelete)
            {
                foreach (IARTransaction transaction in detail.OrderTransactions)
                {
                    // With includePaymentSchedules false, type "9" transactions without a receipt
                    // number are left out. Example: 100 (type 1), -40 (type 9, receipted) and 30
                    // (type 9, no receipt) sum to 60, or to 90 with schedules included.
                    if (includePaymentSchedules || transaction.TransactionTypeCodeString != @"9" || transaction.ReceiptNumber != 0)
                    {
                        if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BASE)
                            lineBalance += transaction.BaseAmount;
                        else
                            lineBalance += transaction.ActualAmount;
                    }
                }
            }
            return lineBalance;
        }

        /// <summary>
        /// Starts from the line total and adds every transaction carrying a receipt number.
        /// Example: total 100 and one receipted transaction of -40 give 60; a line pending deletion
        /// returns its total unchanged.
        /// </summary>
        internal static decimal getCurrentDueAmountForRenewal(IOrderDetail detail)
        {
            decimal currentDueAmount = (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BASE) ? detail.BaseTotalAmount : detail.ActualTotalAmount;

            if (detail.ObjectState != BusinessObjectState.PendingDelete)
            {
                foreach (IARTransaction transaction in detail.OrderTransactions)
                {
                    if (transaction.ReceiptNumber > 0)
                    {
                        currentDueAmount = currentDueAmount + ((detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BASE) ? transaction.BaseAmount : transaction.ActualAmount);
                    }
                }
            }
            return currentDueAmount;
        }
        internal static IWebShoppingCartItems getShoppingCartItems(string masterCustomerID, int subCustomerID, string anonymousUserID
            , string workflowName, string workflowID, string segmentQualifier1, string segmentQualifier2)
        {
            // Returns null when both customer and anonymous IDs are empty; otherwise a freshly
            // filled collection, possibly empty.
            _logger.Debug(@"Inside GetShoppingCartItems");
            CALNENIX.API.WebInfo.IWebShoppingCartItems cartItems = null;
        //retrieve shopping cart items for this user...need these to create a new order for this member.  
        if (!string.IsNullOrEmpty(anonymousUserID) || !string.IsNullOrEmpty(masterCustomerID))
        {
                _logger.Debug(@"Trying to create a new order for shopping cart items...");
               
            //using financial layer directly to retrieve shopping cart items; using the cache would give stale data.

            cartItems = App.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Web, "WebShoppingCartItems") as IWebShoppingCartItems;

           
            // The anonymous ID wins: when it is present, the customer filter is not added.
            if (!string.IsNullOrEmpty(anonymousUserID))
            {
                cartItems.Filter.Add("AnonymousUserId", anonymousUserID);

                _logger.Debug(@"Adding filter for AnonymousUserId");
                }
            else
            {
                cartItems.Filter.Add("MasterCustomerId", masterCustomerID);
                    _logger.Debug(@"Adding filter for MasterCustomerId");
                    // A negative sub customer ID leaves sub customer out of the filter.
                    if(subCustomerID >= 0)
                    {
                        cartItems.Filter.Add("SubCustomerId", subCustomerID.ToString());
                        _logger.Debug(@"Adding filter for SubCustomerId");
                    }
            }
            // Wish-list items are excluded: a top-level item uses its own flag and a child item
            // its parent's, so children of a wish-listed parent stay out too.
            cartItems.Filter.Add(new FilterItem(@"(CASE WHEN WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID = 0 THEN WEB_SHOPPING_CART_ITEM.WISH_LIST_FLAG ELSE (SELECT PARENT_CART.WISH_LIST_FLAG FROM WEB_SHOPPING_CART_ITEM PARENT_CART WHERE PARENT_CART.WEB_SHOPPING_CART_ITEM_ID = WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID) END) ='N'"));
                // Only items flagged to be added to an order are read.
                cartItems.Filter.Add("AddToOrderFlag", "Y");

            //Using default filters as well as workflowname,workflowID.
                if (!string.IsNullOrEmpty(workflowName))
                    cartItems.Filter.Add("WorkflowName", workflowName);
                else
                    cartItems.Filter.Add("WorkflowName", QueryOperatorEnum.IsEqual, string.Empty);   //empty and null are same


                // Workflow name above, and workflow ID and both segment qualifiers here, each
                // filter on the given value or on an empty one, so items saved under another
                // workflow or segment are not read.
                if (!string.IsNullOrEmpty(workflowID))
                    cartItems.Filter.Add("WorkflowId", workflowID);
                else
                    cartItems.Filter.Add("WorkflowId", QueryOperatorEnum.IsEqual, string.Empty);    //empty and null are same


                if (!string.IsNullOrEmpty(segmentQualifier1))
                    cartItems.Filter.Add("SegmentQualifier1", segmentQualifier1);
                else
                    cartItems.Filter.Add("SegmentQualifier1", QueryOperatorEnum.IsEqual, string.Empty);    //empty and null are same

                if (!string.IsNullOrEmpty(segmentQualifier2))
                    cartItems.Filter.Add("SegmentQualifier2", segmentQualifier2);
                else
                    cartItems.Filter.Add("SegmentQualifier2", QueryOperatorEnum.IsEqual, string.Empty);  //empty and null are same
                


                // Sorted by item ID here; addProductsToOrder sorts again by AddedOn.
                cartItems.SortProperties.Add("WebShoppingCartItemId", SortDirection.ASC);
                cartItems.Fill();

            if (_logger.IsDebugEnabled)
                    _logger.Debug(@"Loaded shopping cart items from Milerel DB – with total of {0}", cartItems.Count);

                //bind items saved without a customer id to the customer
                if (!string.IsNullOrEmpty(anonymousUserID) && !string.IsNullOrEmpty(masterCustomerID))
                {
                    // When both IDs are given, items saved anonymously get the customer IDs and
                    // are saved, so later reads by customer find them.
                    bool itemsFound = false;
                    foreach (IWebShoppingCartItem item in cartItems.Cast<IWebShoppingCartItem>().Where(cartItem => string.IsNullOrEmpty(cartItem.MasterCustomerId)).ToList())
                    {
                        item.MasterCustomerId = masterCustomerID;
                        item.SubCustomerId = subCustomerID;
                        itemsFound = true;
                    }
                    if (itemsFound)
                    {
                        cartItems.Save();
                    }
                }
            }
            return cartItems;
        }

        internal static IOrderMasters createOrderFromShoppingCart(string masterCustomerID, int? subCustomerID, string anonymousUserID, string workflowName, string workflowID, string segmentQualifier1, string segmentQualifier2, bool PreviewMode, string shipPostalCode, string shipCountry, string excludedChapters="")
        {
            CALNENIX.API.OrderInfo.IOrderMasters masters = null;

            string orderNumber = string.Empty;
            string couponCode = string.Empty;

            int subId = 0;
            // A null, zero or negative sub customer ID becomes 0.
            if (subCustomerID >0)
                subId = subCustomerID.Value;
            //ensure there is some mechanism to connect customer and the order. If anonymous id or master cust id/sub id is not specified then the API is for a anonymous
            //user without a order number (or the info provider is all wrong). ex- view my events page before logging in
            if (string.IsNullOrEmpty(masterCustomerID) && string.IsNullOrEmpty(anonymousUserID))
            {
                _logger.Error("either master customer Id or anonymous user Id is required to fetch shopping cart items");
                throw ValidationHelpers.CreateException("either master customer Id or anonymous user Id is required to fetch shopping cart items");
            }
            _logger.Trace("Before Get Shopping Cart Items");
            IWebShoppingCartItems tmpItems = getShoppingCartItems(masterCustomerID, subId, anonymousUserID, workflowName, workflowID, segmentQualifier1, segmentQualifier2);

            _logger.Trace("After Get Shopping Cart Items");
            if (tmpItems != null && tmpItems.Count > 0)
            {

                _logger.Debug(@"Shopping Cart Items is not Null and we have 1 or more items in the cart.");

                masters = App.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Order, "OrderMasters") as IOrderMasters;  //not using the cache as it would give stale data

                masters.CreateOrderInPreviewMode = PreviewMode;
                masters.NotReadyToSaveFlag = true;

                ////retrieve coupon code
                orderNumber = tmpItems.Cast<IWebShoppingCartItem>().Where(cartItem => (cartItem.OrderNumber.Length > 0)).Select(cartItem => cartItem.OrderNumber).FirstOrDefault();
                couponCode = tmpItems.Cast<IWebShoppingCartItem>().Where(cartItem => (cartItem.MarketCode.Length > 0)).Select(cartItem => cartItem.MarketCode).FirstOrDefault();

                _logger.Debug("add membership main products first so that if there is a primary memership product in the order, it will allow member only products to be added later");
                _logger.Debug("About to add membership products to the order.");
                // First pass: main membership items that are not members-only. A main item has no
                // related item or is related to itself.
                addProductsToOrder(masters, tmpItems.Cast<IWebShoppingCartItem>().Where(cartItem => (cartItem.Subsystem == "MBR" && cartItem.MembersOnlyFlag == false && (cartItem.RelatedWebShoppingCartItemId == 0 || cartItem.RelatedWebShoppingCartItemId == cartItem.WebShoppingCartItemId))).ToList(), orderNumber, masterCustomerID, subId, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry, excludedChapters);

                if (_logger.IsDebugEnabled)
                    _logger.Debug("Membership products added to order # {0}", orderNumber);

                if (masters.Count == 1)
                {
                    _logger.Debug("added {0} membership main product. Now add Non-membership products here", masters[0].Details.Count.ToString());
                }

                _logger.Debug("add non membership main products here.");           


                _logger.Debug("Adding non-membership products to the order");
                if (_logger.IsDebugEnabled)
                {  _logger.Debug(@"Workflow ID is {0}. Workflow Name is {1} when adding non membership products to the order", workflowID, workflowName); }
                // Second pass: every other main item, including members-only membership items, run
                // after the first pass so a membership already added is on the order.
                addProductsToOrder(masters, tmpItems.Cast<IWebShoppingCartItem>().Where(cartItem => ((cartItem.Subsystem != "MBR" || (cartItem.Subsystem== "MBR" && cartItem.MembersOnlyFlag == true)) && (cartItem.RelatedWebShoppingCartItemId == 0 || cartItem.RelatedWebShoppingCartItemId == cartItem.WebShoppingCartItemId))).ToList(), orderNumber, masterCustomerID, subId, segmentQualifier1, segmentQualifier2,shipPostalCode,shipCountry);

                _logger.Debug("After addProductsToOrders for remaining subproducts.");

               

                if (masters.Count == 1)
                {
                    _logger.Debug("added {0} main products all together.", masters[0].Details.Count.ToString()); 
                }

                _logger.Debug("add rest of the sub products first.");

                //2nd- non main products
                _logger.Debug("Getting ready to add remaining products to the order.");
                 if (_logger.IsDebugEnabled)
                    _logger.Debug(@"Workflow ID is {0}. Workflow Name is {1} when adding remaining sub products to the order.", workflowID, workflowName);

                // Third pass: child items. addProductsToOrder finds each child's parent line by
                // the parent's cart item ID, so parents must already be on the order.
                addProductsToOrder(masters, tmpItems.Cast<IWebShoppingCartItem>().Where(cartItem => (cartItem.RelatedWebShoppingCartItemId > 0 && cartItem.RelatedWebShoppingCartItemId != cartItem.WebShoppingCartItemId)).ToList(), orderNumber, masterCustomerID, subId, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry);

                _logger.Debug("After addProductsToOrders for remaining subproducts.");


                if (masters.Count == 1)
                {
                    if (_logger.IsDebugEnabled)
                        _logger.Debug("added {0} products all together.", masters[0].Details.Count.ToString());

                    //setMarketCouponCode checks whether the code is a market code or a coupon code.
                    if (!string.IsNullOrEmpty(couponCode))
                    {
                        // Codes go through setMarketCouponCode, which tells market codes from
                        // coupons by database lookup.
                        setMarketCouponCode(couponCode, masters, null);
                    }

                    // Turns off the deferral set in addProductsToOrder, so the order is calculated
                    // with every line present.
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
                    _logger.Debug(@"About to exit method createOrderFromShoppingCart. There are {0} items in the order master order # {1} /details collection", masters[0].Details.Count, masters[0].OrderNumber);
                }else
                {
                    _logger.Debug(@"About to exit method createOrderFromShoppingCart.");
                }
            }            
            return masters;
        }

        /// <summary>
        /// returns an empty string for null or white space values
        /// </summary>
        /// <param name="value"></param>
        /// <returns></returns>
        internal static string getStringValue(string value)
        {
            // Whitespace-only input becomes empty; any other value is returned unchanged.
            if (string.IsNullOrWhiteSpace(value))
            {
                return string.Empty;
            }
            return value;
        }

        /// <summary>
        /// Add items to the collection passed in
        /// </summary>
        internal static void addProductsToOrder(IOrderMasters masters, List<IWebShoppingCartItem> products,
            string orderNumber, string masterCustomerID, int subCustomerID,
            string segmentQualifier1, string segmentQualifier2, string shipPostalCode, string shipCountry, string excludedChapters="")
        {
            // Adds each cart item to the first order master, creating or loading it on first use;
            // later items reuse masters[0].
            IOrderMaster tmpMaster = null;
            IOrderDetail tmpDetail = null;

            _logger.Trace("Debug addProductsToOrder method");

            if (products != null && products.Count > 0) {
                _logger.Debug ("products is not null and products count is greater than 0.");
            }
            else if (_logger.IsDebugEnabled) {
                if (products == null) {
                    _logger.Debug ("Products is NULL");	
                }
                else {
                    _logger.Debug ("Products count is {0}.", products.Count);	
                }
            }

            if (products != null && products.Count > 0)
            {
                //sorting the collection before insertion.
                products = (from s in products
                            orderby s.AddedOn
                            select s).ToList();

                // Items are handled in AddedOn order after the sort above.
                foreach (IWebShoppingCartItem item in products)
                {
                    if (item != null) {
                        _logger.Debug ("Checking to see if we have a product id on the item. Item Product ID is {0}", item.ProductId);	
                    }

                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"adding product {0}", item.ProductId.ToString());

                    //if product already exists then dont add 
                    //if product wasn't created (but shopping cart contained an item), then ceate a new one
                    if (masters == null || masters.Count == 0)
                    {
                        _logger.Debug(@"creating new order master");	
                        // Without an order number a new master is created; otherwise the existing
                        // order is filled by number, and if none loads the method throws below.
                        if (string.IsNullOrEmpty(orderNumber))
                        {
                            tmpMaster = masters.AddNew();
                            tmpMaster.OrderMethodCodeString = @"WEB";
                            tmpMaster.ExcludedChaptersFromWebJoin = excludedChapters;

                            // The shipping location is set only in preview mode and only when both
                            // postal code and country are given.
                            if (masters.CreateOrderInPreviewMode && !string.IsNullOrEmpty(shipCountry) && !string.IsNullOrEmpty(shipPostalCode))
                            {
                                tmpMaster.SetShoppingCartShippingLocation(getStringValue(shipPostalCode), getStringValue(shipCountry));
                            }

                            if (!string.IsNullOrEmpty(item.MasterCustomerId))
                            {
                                //setting segment qualifier1 if customer is prospect as ECommerce only accepts records from DE
                                int parseSubcustomer = 0;
                                // When SegmentQualifier1 is given and SegmentQualifier2 parses as
                                // an int, they name the ship-to customer instead of the item's
                                // customer. Example: "X" and "2" ship to customer X, sub 2.
                                if (!string.IsNullOrEmpty(segmentQualifier1) && !string.IsNullOrEmpty(segmentQualifier2) && int.TryParse(segmentQualifier2, out parseSubcustomer))
                                {
                                    tmpMaster.ShipMasterCustomerId = segmentQualifier1;
                                    tmpMaster.ShipSubCustomerId = parseSubcustomer;
                                }
                                else
                                {
                                    tmpMaster.ShipMasterCustomerId = item.MasterCustomerId;
                                    tmpMaster.ShipSubCustomerId = item.SubCustomerId;
                                }

                                _logger.Debug(@"setting default responses as setting ship master customer id might add bad address and other validation issues");
                                ValidationHelpers.SetDefaultResponses(tmpMaster.ValidationIssues);   //letting the order logic set the order ship address.

                                // If validation issues remain and the ship-to IDs were not kept,
                                // they are set again, to the item's customer rather than the
                                // segment customer.
                                if (tmpMaster.ValidationIssues.Count > 0)
                                {
                                    if ((tmpMaster.ShipMasterCustomerId != item.MasterCustomerId) || (tmpMaster.ShipSubCustomerId != item.SubCustomerId))
                                    {
                                        _logger.Debug(@"customer ID was not set and could be due to validation issues like bad address etc., set the same again");
                                        tmpMaster.ShipMasterCustomerId = item.MasterCustomerId;
                                        tmpMaster.ShipSubCustomerId = item.SubCustomerId;
                                    }
                                }

                                //billto customer id details
                                if (!string.IsNullOrEmpty(segmentQualifier1) && !string.IsNullOrEmpty(segmentQualifier2) && int.TryParse(segmentQualifier2, out parseSubcustomer))
                                {
                                    // The same valid segment pair also sets the bill-to customer,
                                    // followed by default responses.
                                    tmpMaster.BillMasterCustomerId = segmentQualifier1;
                                    tmpMaster.BillSubCustomerId = parseSubcustomer;

                                    _logger.Debug(@"setting default responses as setting bill master customer id might add bad address and other validation issues");
                                    ValidationHelpers.SetDefaultResponses(tmpMaster.ValidationIssues);   //letting the order logic set the order bill address.
                                }
                            }

                            // The item's preferred currency is applied when its uppercase form is
                            // in the master's currency list and differs from the current code.
                            if (!string.IsNullOrEmpty(item.PreferredCurrency) && tmpMaster.CurrencyCodeString != item.PreferredCurrency.ToUpper() && tmpMaster.CurrencyCode.List.Contains(item.PreferredCurrency.ToUpper()))
                            {
                                tmpMaster.CurrencyCodeString = item.PreferredCurrency.ToUpper();
                            }
                        }
                        else
                        {
                            masters.Fill(orderNumber);
                            if (masters.Count == 1)
                            {
                                tmpMaster = masters[0];
                                if (tmpMaster.CanBillPrimaryEmployer)
                                {
                                    _logger.Debug("Bill Primary Employer on the existing order is True");
                                }
                            }
                        }

                        if (tmpMaster == null)
                        {
                            throw ValidationHelpers.CreateException("could not create new order master");
                        }
                        //defer the order caclulation...this will be reset at the end.

                        tmpMaster.DeferOrderCalculations = true;
                    }
                    else
                    {
                        // Later items reuse the first master, so the collection is expected to
                        // hold one order.
                        tmpMaster = masters[0];
                    }

                    // Example: with three lines before the call, Details[3] below is the first
                    // line this item added.
                    int defaultDetailsCount = tmpMaster.Details.Count;    //any default lines created while adding new line needs to be ignored

                    // An item that already has an order line number on an existing order is added
                    // as a sub product of that line.
                    if (!string.IsNullOrEmpty(orderNumber) && item.OrderLineNumber > 0)
                    {
                        //assume this is called after completing shopping, but the order is still in shopping cart
                        tmpMaster.AddSubProduct(item.ProductId, item.OrderLineNumber);
                    }
                    else if (item.RelatedWebShoppingCartItemId > 0 && item.RelatedWebShoppingCartItemId != item.WebShoppingCartItemId)   //the parent line is found using the parent's shopping cart item id.
                    {
                        // The parent is the order line linked to the parent's cart item ID; when
                        // no such line exists the item is not added.
                        IOrderDetail relatedDetail = tmpMaster.Details.Cast<IOrderDetail>().Where(dtl => dtl.WebShoppingCartItemId == item.RelatedWebShoppingCartItemId).FirstOrDefault();

                        if (relatedDetail != null)
                        {
                            tmpMaster.AddSubProduct(item.ProductId, relatedDetail.OrderLineNumber);
                            // For the "MemberJoin" workflow, a non-incentive "MBR" line whose
                            // membership group has ZipLinkedFlag gets AlwaysRenewFlag set; its
                            // insert read-only setting is lifted for the assignment and restored
                            // right after.
                            if(!string.IsNullOrEmpty(item.WorkflowName) && item.WorkflowName.Equals("MemberJoin", StringComparison.InvariantCultureIgnoreCase))
                            {
                                IBusinessObject[] members = tmpMaster.Details.FindAll("RelatedLineNumber", relatedDetail.OrderLineNumber);
                                IOrderDetail orderDetail = members.Cast<IOrderDetail>().Where(a => a.ProductId == item.ProductId).FirstOrDefault();

                                if (orderDetail != null && orderDetail.Subsystem.Equals("MBR", StringComparison.InvariantCultureIgnoreCase) &&
                                    !orderDetail.LineTypeCodeString.Equals("IC", StringComparison.InvariantCultureIgnoreCase) &&
                                    orderDetail.Product.MembershipProduct.MembershipGroupDetail.ZipLinkedFlag)
                                {
                                    bool readOnly = orderDetail.Schema.PropertyInfoList["AlwaysRenewFlag"].IsReadOnly.OnInsert;
                                    orderDetail.Schema.PropertyInfoList["AlwaysRenewFlag"].IsReadOnly.OnInsert = false;
                                    orderDetail.AlwaysRenewFlag = true;
                                    orderDetail.Schema.PropertyInfoList["AlwaysRenewFlag"].IsReadOnly.OnInsert = readOnly;  //revert it back
                                }
                            }
                        }

                        
                    }
                    else
                    {
                        // Main items are added with the item's ship-to customer.
                        tmpMaster.AddProduct(item.ProductId, item.ShipMasterCustomerId, item.ShipSubCustomerId);
                    }

                    ////Clean order lines if any lines are dirty - clean the order only once per member
                    ////for example: describe number can't be added
                    if (tmpMaster.IsDirtyLineExists)
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug(@"Some lines are invalid. Removing them by calling master.RemoveDirtyOrderLines()");
                            _logger.Debug(@"Number of Validation Issues BEFORE: {0}", tmpMaster.ValidationIssues.Count);
                        }

                        //transfer order detail issues to master
                        transferValidationIssuesFromDeletingLinesToMaster(tmpMaster);
                        // Issues of the dirty lines are copied to the master before the lines are
                        // removed, so their messages remain on the master.
                        tmpMaster.RemoveDirtyOrderLines();

                        if (_logger.IsDebugEnabled)
                            _logger.Debug(@"Number of Validation Issues AFTER: {0}", tmpMaster.ValidationIssues.Count);
                    }

                    _logger.Debug(@"setting default responses as setting product id might add bad address and other validation issues");
                    ValidationHelpers.SetDefaultResponses(tmpMaster.ValidationIssues);

                    // Per-line settings apply only when this item added at least one line, and
                    // most only when that line is valid.
                    if (tmpMaster.Details.Count > defaultDetailsCount)
                    {
                        tmpDetail = tmpMaster.Details[defaultDetailsCount]; //letting external sources take care of setting menu selection default

                        if (tmpDetail.IsLineValid)
                        {
                            //Logging for easier troubleshooting.
                            if (_logger.IsDebugEnabled)
                            {
                                _logger.Debug("Added order line with product id {0} and subsystem {1}", item.ProductId.ToString(), item.Subsystem);
                            }

                            if (!string.IsNullOrEmpty(item.ShipMasterCustomerId))
                            {
                                // A differing ship-to customer on the item overrides the line's,
                                // followed by default responses and the preferred currency check.
                                if ((item.ShipMasterCustomerId != tmpDetail.ShipMasterCustomerId) || (item.ShipSubCustomerId != tmpDetail.ShipSubCustomerId))
                                {
                                    tmpDetail.ShipMasterCustomerId = item.ShipMasterCustomerId;
                                    tmpDetail.ShipSubCustomerId = item.ShipSubCustomerId;

                                    _logger.Debug(@"setting default responses as setting ship master customer id might add bad address and other validation issues");
                                    ValidationHelpers.SetDefaultResponses(tmpMaster.ValidationIssues);

                                    if (!string.IsNullOrEmpty(item.PreferredCurrency) && tmpMaster.CurrencyCodeString != item.PreferredCurrency.ToUpper() && tmpMaster.CurrencyCode.List.Contains(item.PreferredCurrency.ToUpper()))
                                    {
                                        tmpMaster.CurrencyCodeString = item.PreferredCurrency.ToUpper();
                                    }
                                }
                            }
                                                        
                            //if customized quantity is set to be added into the order, then assign it here.
                            if (item.Quantity > 0 && item.Quantity != tmpDetail.OrderQuantity)
                            {
                                // A quantity above zero replaces the line's default quantity.
                                tmpDetail.OrderQuantity = item.Quantity;
                            }

                            //Rate structure in XML is precedence over customer's default.
                            if (!string.IsNullOrEmpty(item.RateStructure) && string.IsNullOrEmpty(tmpDetail.RateStructureString))
                            {
                                // The item's rate structure is applied only when the line has
                                // none.
                                tmpDetail.RateStructureString = item.RateStructure;
                            }

                            //always validate that the passed value exists in the picklist
                            if (!string.IsNullOrEmpty(item.RateCode) && tmpDetail.RateCodeString != item.RateCode && tmpDetail.RateCode.List.Contains(item.RateCode))
                            {
								// Applied only when the item's rate code differs and is in the
								// line's rate code list.
								tmpDetail.RateCodeString = item.RateCode;
            
								if (_logger.IsDebugEnabled)
									_logger.Debug("set rate code to: {0}", tmpDetail.RateCodeString);
							}

							//customized price
							if (item.Amount > 0)
							{
								// A positive amount replaces the display unit price; zero keeps
								// the calculated price.
								tmpDetail.DisplayUnitPrice = item.Amount;
							}

                            tmpDetail.RenewToCCFlag = item.AlwaysRenewFlag;

                            // Linking the line to its cart item lets later steps find it: the
                            // parent lookup for child items, getCartItem in ConvertOrderDetail,
                            // and UpdateOrderRelatedInfo.
                            tmpDetail.WebShoppingCartItemId = item.WebShoppingCartItemId;

							//Call every time to reset the user field values. Badges from shopping cart replaces the values populated from the defaults.
							addBadges(tmpDetail, item.ShoppingCartBadges);

                            addDCDFiles(tmpDetail);

                            if (string.Equals(tmpDetail.Subsystem, "INV", StringComparison.InvariantCultureIgnoreCase)) 
                            {
								// Ship via information:
								//	1) We can have default shipvia at Rate Code so that different Rate structure and same rate code can have 
								//     default shipvia
								//  2) Otherwise the web domestic or foreign ship via of the organization unit is used.
								//	3) The ship via is only set if it is web enabled.
								string shipvia = IsShipViaCodeDefinedAtProductRate(tmpDetail) ? tmpDetail.RateCodeItem.DefaultShipViaCodeString : ShipViaForWeb(tmpDetail);
										
								// An empty ship via leaves the line's code unchanged.
								if (!string.IsNullOrWhiteSpace(shipvia))
                                {
                                    CALNENIX.API.ApplicationInfo.IApplicationCode shipViaCode = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationCode("ORD", "SHIP_VIA", shipvia);
									
                                    if (shipViaCode != null && shipViaCode.AvailableToWebFlag)
                                    {
                                        tmpDetail.ShipViaCodeString = shipvia;
                                    }
									else
									{
										_logger.Warn("ship via code {0} is not web enabled", shipvia);
									}
                                }
                            }

                            //add cart item specific fields
                            //appeal code
                            if (!string.IsNullOrEmpty(item.AppealCode))
                            {
                                tmpDetail.Appeal = item.AppealCode;
                            }

                            //payment schedule
                            //if payment frequency code is available, then create amount schedule with NEXT for periods
                            if (!string.IsNullOrEmpty(item.PayFrequencyCode))
                            {
                                // With pledge periods above zero the schedule is created for that
                                // many periods; otherwise only the frequency and start are passed.
                                if (item.PledgePeriods > 0)
                                {
                                    tmpDetail.CreatePaymentSchedule(item.PayFrequencyCode, DateTime.MinValue, item.PledgePeriods, 0);
                                }
                                else
                                {
                                    tmpDetail.CreatePaymentSchedule(item.PayFrequencyCode, DateTime.MinValue);
                                }
                            }

                            //fundraising
                            if (tmpDetail.Subsystem == "FND" && tmpDetail.OrderFundRaisingDetail != null)
                            {
                                // Recurring and anonymous flags are always copied; the other
                                // fund-raising fields only when non-empty.
                                tmpDetail.OrderFundRaisingDetail.RecurringGiftFlag = item.RecurringGiftFlag;
                                tmpDetail.OrderFundRaisingDetail.AnonymousFlag = item.AnonymousFlag;
                                if (!string.IsNullOrEmpty(item.TributeTypeCode))
                                    tmpDetail.OrderFundRaisingDetail.TributeTypeCodeString = item.TributeTypeCode;
                                if (!string.IsNullOrEmpty(item.InTributeToDescription))
                                    tmpDetail.OrderFundRaisingDetail.InTributeToDescription = item.InTributeToDescription;
                                if (!string.IsNullOrEmpty(item.ListDonorAs))
                                    tmpDetail.OrderFundRaisingDetail.ListDonorAs = item.ListDonorAs;
                                if (!string.IsNullOrEmpty(item.MatchingGiftCompanyName))
                                    tmpDetail.OrderFundRaisingDetail.MatchingGiftCompanyName = item.MatchingGiftCompanyName;
                                if (!string.IsNullOrEmpty(item.MatchingGiftEmployeeName))
                                    tmpDetail.OrderFundRaisingDetail.MatchingGiftEmployeeName = item.MatchingGiftEmployeeName;
                            }

                            //finally set any defaults.
                            _logger.Debug("finally set default responses");
                            ValidationHelpers.SetDefaultResponses(tmpMaster.ValidationIssues);
                        }

                        // Answers are copied only when the line has none, so handling an item
                        // again adds no duplicates; this runs even when the line is not valid.
                        if (item.CartItemQuestionnaires != null && item.CartItemQuestionnaires.Count > 0 && tmpDetail.OrderQuestions.Count == 0)
                        {
                            foreach (IWebShoppingCartItemQuestionnaire questionnaire in item.CartItemQuestionnaires)
                            {
                                IApplicationQuestionAnswer tmpOrderQuestion = tmpDetail.OrderQuestions.AddNew();
                                tmpOrderQuestion.AnswerDate = questionnaire.AnswerDate;
                                tmpOrderQuestion.AnswerSubcode = questionnaire.AnswerSubcode;
                                tmpOrderQuestion.AnswerText = questionnaire.AnswerText;
                                tmpOrderQuestion.ProductId = questionnaire.ProductId;
                                tmpOrderQuestion.QuestionText = questionnaire.QuestionText;
                                tmpOrderQuestion.ApplicationQuestionId = questionnaire.ApplicationQuestionId;
                                tmpOrderQuestion.CustomerResponseDate = questionnaire.CustomerResponseDate;
                                // Answers take the item's customer IDs rather than the line's
                                // ship-to customer.
                                tmpOrderQuestion.MasterCustomerId = item.MasterCustomerId;
                                tmpOrderQuestion.SubCustomerId = item.SubCustomerId;
                                tmpOrderQuestion.ProductUniqueId = questionnaire.UniqueId;
                                tmpOrderQuestion.QuestionResponseSeq = questionnaire.QuestionResponseSeq;
                            }
                        }
                    }

                }

            }
        }
		
		/// <summary>
		/// Returns empty when no organization unit is cached or the line has no ship address.
		/// </summary>
		private static string ShipViaForWeb(IOrderDetail oDetail)
		{
			string shipVia = string.Empty;
			
			var orgUnits = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnits(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
			
			if (orgUnits.Count > 0 && oDetail.ShipAddress != null)
			{
				// The ship country is domestic when it appears in the first organization unit's
				// domestic list; that choice picks the web domestic or web foreign ship via.
				var isDomestic = orgUnits[0].OrderDomesticShipCountries.Cast<IOrderDomesticShipCountry>().FirstOrDefault(c => c.CountryCode == oDetail.ShipAddress.CountryCodeString);
				shipVia = (isDomestic != null) ? orgUnits[0].WebDomesticShipViaString : orgUnits[0].WebForeignShipViaString;
			}
			
			return shipVia;
		}
		
		/// <summary>
		/// True when the line's rate code item exists and has a non-blank default ship via.
		/// </summary>
		private static bool IsShipViaCodeDefinedAtProductRate(IOrderDetail oDetail)
		{
			return  oDetail.RateCodeItem != null  &&  !string.IsNullOrWhiteSpace(oDetail.RateCodeItem.DefaultShipViaCodeString); 
		}

        /// <summary>
        /// add dcd files selected on the the order page if any
        /// </summary>
        /// <param name="detail"></param>
        private static void addDCDFiles(IOrderDetail detail)
        {
            ////if the detail doesn't have files, then just ignore.
            if (detail.Subsystem == "ECD" && detail.Product != null && detail.Product.DCDFiles.Count > 0 && detail.DCDInfoList.Count == 0)
            {
                // Runs only for "ECD" lines with product files and no DCD info yet, and passes
                // every product file ID at once. Example: three files produce an array of three
                // IDs.
                _logger.Debug(@"adding DCD Files");

                long[] files = new long[detail.Product.DCDFiles.Count];
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"DCD Files count is {0}", files.Length.ToString());

                for (int fileNumber = 0; fileNumber < detail.Product.DCDFiles.Count; fileNumber++)
                {
                    files[fileNumber] = detail.Product.DCDFiles[fileNumber].FileId;
                    if (_logger.IsDebugEnabled)
                        _logger.Debug(@"adding file ID {0}", files[fileNumber].ToString());
                }

                detail.AddDCDFiles(files);
            }
        }

        /// <summary>
        /// add badges selected in the members tab for meeting products 
        /// </summary>
        /// <param name="detail"></param>
        /// <param name="badges"></param>
        private static void addBadges(IOrderDetail detail, IWebShoppingCartItemBadges badges)
        {
            // Cart badges replace any default badges; with no cart badges the line keeps its
            // defaults.
            if (detail != null && badges != null && badges.Count > 0)
            {
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"badges count before adding any from shopping cart badge {0}", badges.Count);
                
                if (detail.Badges.Count > 0)
                {
					_logger.Debug("deleting default badges");
					detail.Badges.RemoveAll();
                }
                
                // Badges are marked paid only on "MTG" lines whose product type is "BADGE".
                bool isFee = (detail.Subsystem.EqualsIgnoreCase("MTG") && detail.ProductTypeCodeString.EqualsIgnoreCase("BADGE"));
				foreach (IWebShoppingCartItemBadge cartBadge in badges)
                {
                        if (_logger.IsDebugEnabled)
						    _logger.Debug("adding {0} badge", cartBadge.BadgeTypeCodeString);
						
						IOrderDetailBadge detailBadge = detail.Badges.AddNew();

                        // Code validation is switched off on the badge type before the cart's code
                        // is assigned.
                        detailBadge.BadgeTypeCode.ValidateCode = false;
						detailBadge.BadgeTypeCodeString = cartBadge.BadgeTypeCodeString;
                        detailBadge.PaidFlag = isFee;
                        detailBadge.FirstName = cartBadge.FirstName;
                        detailBadge.FullName = cartBadge.FullName;
                        detailBadge.CompanyName = cartBadge.CompanyName;
                        detailBadge.City = cartBadge.City;
                        detailBadge.State = cartBadge.State;
                        detailBadge.PostalCode = cartBadge.PostalCode;
                        detailBadge.CountryCodeString = cartBadge.CountryCode;
                        detailBadge.Nickname = cartBadge.NickName;
                        detailBadge.LastName = cartBadge.LastName;
                        detailBadge.PrimaryJobTitle = cartBadge.JobTitle;
                }
			}
		}

        /// <summary>
        /// add membership benefit--this is needed to pass submembership products for including in the pending benefits.
        /// </summary>
        /// <param name="shoppingCartItemID"></param>
        /// <param name="orderNumber"></param>
        /// <param name="orderLineNumber"></param>
        private static void addMembershipSubscriptions(bool newLine, long shoppingCartItemID, string orderNumber, int orderLineNumber, EntityCollection<DataModel.ShoppingCartOrderComponent> components)
        {
            // Stored lines read their sub-benefits from the order tables, new lines from cart
            // child items flagged as sub-benefits; a new line with no cart item ID builds no
            // query.
            StringBuilder sbSQl = new StringBuilder();
            if (!newLine)
            {
                //get main product excluding opted out.
                sbSQl.AppendLine("SELECT PRODUCT.PRODUCT_ID, PRODUCT.SHORT_NAME FROM\tORDER_MBR_SUBSCRIPTION INNER JOIN PRODUCT ON PRODUCT.PRODUCT_ID = ORDER_MBR_SUBSCRIPTION.SUB_PRODUCT_ID ");
                sbSQl.AppendLine("INNER JOIN ORDER_DETAIL ON ORDER_DETAIL.ORDER_NO = ORDER_MBR_SUBSCRIPTION.ORDER_NO AND ORDER_DETAIL.ORDER_LINE_NO = ORDER_MBR_SUBSCRIPTION.ORDER_LINE_NO ");
                // Only subscriptions for the line's own ship-to customer that are not opted out
                // are read.
                sbSQl.AppendLine("AND SHIP_MASTER_CUSTOMER_ID = ORDER_MBR_SUBSCRIPTION.MASTER_CUSTOMER_ID AND SHIP_SUB_CUSTOMER_ID = ORDER_MBR_SUBSCRIPTION.SUB_CUSTOMER_ID ");
                sbSQl.AppendLine("WHERE ORDER_MBR_SUBSCRIPTION.OPTED_OUT_FLAG = 'N' AND ORDER_MBR_SUBSCRIPTION.ORDER_NO = ");
                sbSQl.AppendLine(Functions.QuoteString(orderNumber));
                sbSQl.AppendLine(" AND ORDER_MBR_SUBSCRIPTION.ORDER_LINE_NO = ");
                sbSQl.AppendLine(orderLineNumber.ToString());
            }
            else if (shoppingCartItemID > 0)
            {
                //get from shopping cart items excluding opted out.
                sbSQl.AppendLine("SELECT PRODUCT.PRODUCT_ID, PRODUCT.SHORT_NAME FROM WEB_SHOPPING_CART_ITEM INNER JOIN PRODUCT ON PRODUCT.PRODUCT_ID = WEB_SHOPPING_CART_ITEM.PRODUCT_ID ");
                // Children are cart items related to this item, not itself, with the sub-benefit
                // flag set and not opted out.
                sbSQl.AppendLine("WHERE WEB_SHOPPING_CART_ITEM.WEB_SHOPPING_CART_ITEM_ID <> WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID ");
                sbSQl.AppendLine("AND WEB_SHOPPING_CART_ITEM.MBR_SUB_BENEFIT_FLAG = 'Y' AND WEB_SHOPPING_CART_ITEM.OPTED_OUT_FLAG = 'N' AND WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID = ");
                sbSQl.AppendLine(shoppingCartItemID.ToString());
            }

            // An empty builder means neither branch ran, so no request is sent.
            if (!string.IsNullOrEmpty(sbSQl.ToString()))
            {
                SimpleRequest req = new SimpleRequest("GET_MBR_SUB_BENEFIT", sbSQl.ToString());
                if (_logger.IsDebugEnabled)
                    _logger.Debug("getting membership subscription benefit. sql is {0}", sbSQl.ToString());
                RequestSet set = new RequestSet();
                set.Add(req);
                IResultSet reply = App.GetData(set);
                DataSet data = reply.Unpack();
                if (data != null && data.Tables.Count > 0 && data.Tables[0].Rows.Count > 0)
                {
                    foreach (DataRow dtlRow in data.Tables[0].Rows)
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug(@"adding component product id:{0}", dtlRow["PRODUCT_ID"].ToString());
                            _logger.Debug(@"adding component descriptiong {0}", dtlRow["SHORT_NAME"].ToString());
                        }
                        // Each row becomes a component; rows whose product ID does not parse as a
                        // long are dropped by addComponent.
                        addComponent(components, dtlRow["PRODUCT_ID"].ToString(), dtlRow["SHORT_NAME"].ToString());
                    }
                }
            }
        }

        /// <summary>
        /// adds the affilliate subscription items as components if its in the current order line. works for completed order
        /// </summary>
        /// <param name="parentLine"></param>
        /// <param name="details"></param>
        /// <param name="line"></param>
        private static void addComponentsForLine(int parentLine, IOrderDetails details, DataModel.ShoppingCartOrderDetail line)
        {
            // Walks incentive lines under parentLine and adds each as DCD files, or, when none is
            // added, as a component with its description and status suffix.
            string lineDescription;
            bool dcdFlagAdded = false;

            foreach (IOrderDetail detail in details.Cast<IOrderDetail>().Where(dtl => dtl.LineTypeCodeString == "IC" && dtl.RelatedLineNumber == parentLine && (dtl.RelatedLineNumber != dtl.OrderLineNumber)).ToList())
            {
                //if the main line should have back order test and any child lines should also have backorder test. applicable only for dcd
                lineDescription = detail.Description;
                //backordered information.
                if (detail.Subsystem == "INV" && detail.LineStatusCodeString == "B")
                {
                    // "Backordered" is used when no future preorder date is set; a preorder date
                    // after today gives "Pre-ordered". Example: description "Book" with no
                    // preorder date becomes "Book(Backordered)".
                    if (detail.Product == null || detail.Product.InventoryProduct == null || detail.Product.InventoryProduct.PreorderAvailableDate == DateTime.MinValue || detail.Product.InventoryProduct.PreorderAvailableDate <= App.ServerDateTime.Date)
                        lineDescription += "(Backordered)";
                    else
                        lineDescription += "(Pre-ordered)";

                }
                //waitlist information
                else if (detail.Subsystem == "MTG" && detail.LineStatusCodeString == "W")
                {
                    lineDescription += "(Waitlisted)";
                }


                dcdFlagAdded = false;
                if (detail.Subsystem == "ECD" && detail.Product != null && detail.Product.DCDFiles.Count > 0)
                {
                    _logger.Debug(@"adding digital content file information");
                    foreach (IDigitalContentDeliverySetup fileComponent in detail.Product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => (fileComponent.ValidFrom <= App.ServerDateTime.Date || (fileComponent.ValidFrom > App.ServerDateTime.Date && IsDCDPreorder(detail))) && ((fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo >= App.ServerDateTime.Date)) && fileComponent.DisplayCopyrightFlag && !string.IsNullOrEmpty(fileComponent.CopyrightText)).ToList())
                    {
                        if (dcdFlagAdded)
                        {
                            addDCDFile(line.DCDFiles, fileComponent.FileId, fileComponent.FileName, string.Empty, fileComponent.DisplayCopyrightFlag,fileComponent.CopyrightText);
                        }
                        else
                        { 
                            addDCDFile(line.DCDFiles, fileComponent.FileId, fileComponent.FileName, lineDescription,fileComponent.DisplayCopyrightFlag,fileComponent.CopyrightText);
                        }
                        dcdFlagAdded = true;
                    }

                    if (!dcdFlagAdded)
                    {
                        foreach (IDigitalContentDeliverySetup fileComponent in detail.Product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => (fileComponent.ValidFrom <= App.ServerDateTime.Date) && (fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo >= App.ServerDateTime.Date) && (!fileComponent.DisplayCopyrightFlag || string.IsNullOrEmpty(fileComponent.CopyrightText)) ).ToList())
                        {
                            addDCDFile(line.DCDFiles, fileComponent.FileId, fileComponent.FileName, lineDescription, fileComponent.DisplayCopyrightFlag, fileComponent.CopyrightText);
                            dcdFlagAdded = true;
                            break;
                        }

                    }
                }

                // A line with no DCD file added, including every line outside "ECD", becomes a
                // component.
                if (!dcdFlagAdded)
                {
                    _logger.Debug(@"adding component to list");
                    addComponent(line.Components, detail.ProductId.ToString(), lineDescription);
                }
            }

        }
        /// <summary>
        /// Logic to recalculate the Order Balance using pending payment schedules in cart for Subscription Renewal and donations
        /// </summary>
        /// <param name="oMaster"></param>
        /// <param name="isRenewal"></param>
        /// <returns></returns>
        public static decimal GetOrderActualBalace(IOrderMaster oMaster, bool isRenewal = false)
        {
            // Always sums actual amounts. Renewal or new lines with schedules add due pending
            // schedules; a stored line without schedules adds its total plus its type 1, 2 and 3
            // transactions; a new line without schedules adds its total; other lines add
            // LineBalanceAmount.
            decimal orderBalance = new decimal(0);
            foreach (IOrderDetail oDetail in oMaster.Details)
            {
                if (isRenewal || oDetail.IsNewObjectFlag)
                {
                    if (oDetail.PaymentSchedules.Count > 0)
                    {
                        foreach (IOrderPaymentSchedule oSchedule in oDetail.PaymentSchedules)
                        {
                            // A schedule counts when due on or before today's server date and its
                            // status is "PENDING" in any letter case.
                            if (oSchedule.DueDate.Date <= App.ServerDateTime.Date && oSchedule.PaymentStatusCodeString.EqualsIgnoreCase("PENDING"))
                            {
                                orderBalance += oSchedule.ActualDueAmount;
                            }
                        }
                    }
                    else if (!oDetail.IsNewObjectFlag)
                    {
                        decimal totalReceiptAmount = new decimal(0);
                        foreach (Object obj in oDetail.OrderTransactions)
                        {
                            IARTransaction trans = obj as IARTransaction;
                            // Example: a renewal line with total 200 and a type "1" transaction of
                            // -150 adds 50.
                            if (trans.TransactionTypeCodeString.Equals("1") || trans.TransactionTypeCodeString.Equals("2") || trans.TransactionTypeCodeString.Equals("3"))
                            {
                                totalReceiptAmount += trans.ActualAmount;
                            }
                        }
                        orderBalance += oDetail.ActualTotalAmount + totalReceiptAmount;
                    }
                    else
                    {
                        orderBalance += oDetail.ActualTotalAmount;
                    }
                }
                else
                {
                    orderBalance += oDetail.LineBalanceAmount;
                }
            }

            return orderBalance;
        }
        //handles bill me later for subscription renewal. PONumber is readonly if bill me is false and PONumber validation is triggered just for the bill me later requirement.
        public static void handlePONumberRequiredIssue(IOrderMaster master)
        {
            // With any bill-me line, a "WEB PO" value left from an earlier call is cleared so the
            // PO number is required again; without one, "WEB PO" is filled in and missing-PO
            // issues are removed.
            _logger.Trace("inside handlePONumberRequiredIssue");
            if (master != null)
            {
                bool billMeLaterExists = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsBillMe == true).FirstOrDefault() != null;
                if (_logger.IsDebugEnabled)
                    _logger.Debug("handlePONumberRequiredIssue ValidationIssues.Count is: {0}", master.ValidationIssues.Count.ToString());
                if (billMeLaterExists)
                {
                    _logger.Debug("bill Me Laster Exists");
                    if (master.PONumber == "WEB PO")
                    {
                        _logger.Debug("clearing PO NUMBER");
                        master.PONumber = string.Empty;    //need this check as the order could have it from the previous run where it returned validation issue PONumberIsMissingIssue, so clear it off.
                        if (_logger.IsDebugEnabled)
                            _logger.Debug("order master PO NUMBER is: {0}", master.PONumber);
                    }
                }
                else if (master.ValidationIssues.Count > 0)
                {
                    master.PONumber = "WEB PO";
                    // The loop runs backwards so removing an issue does not shift the issues still
                    // to be checked.
                    for (int currentItem = master.ValidationIssues.Count - 1; currentItem >= 0; currentItem--)
                    {
                        // Only missing-property issues whose key ends with ":PONumber" are
                        // removed.
                        if (master.ValidationIssues[currentItem] is CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue)
                            if (master.ValidationIssues[currentItem].Key.EndsWith(":PONumber"))
                            {
                                if (_logger.IsDebugEnabled)
                                    _logger.Debug("removing issue {0}", currentItem.ToString());
                                master.ValidationIssues.Remove(master.ValidationIssues[currentItem]);
                            }
                    }
                }
            }
        }

        /// <summary>
        /// this moves the validation issues of the details at to the master, so it can be caught in the error as validation issues.
        /// added to handle a no discount message bubble up to the ui..logic used is so that sl api retaines the message too.. hence the entire logic in this method.
        /// </summary>
        /// <param name="master"></param>
        private static void transferValidationIssuesFromDeletingLinesToMaster(IOrderMaster master)
        {
            // Each issue of a dirty line is asserted on the master as a web warning tagged with
            // the product ID.
            foreach (IOrderDetail detail in master.Details)
            {
                if (detail.IsLineDirty)
                {
                    foreach (IIssue detailIssueForMe in detail.ValidationIssuesForMe)
                    {
                        string tagForThisProduct = string.Empty;
                        // A product ID of zero or less uses the line's Guid as the tag instead.
                        if (detail.ProductId > 0)
                        {
                            tagForThisProduct = detail.ProductId.ToString();
                        }
                        else
                        {
                            tagForThisProduct = detail.Guid;
                        }
                        CALNENIX.API.Base.OrderInfo.GenericWarningForWeb.Assert(true, master, tagForThisProduct, detailIssueForMe.Message, string.Empty);
                    }
                }
            }
        }

        /// <summary>
        /// this function uncondtionalhly saves account order if its zero dollar order.
        /// this logic doesn't check whether cc validation issue exists.. as this is purely for orders that dont require payment to be placed or only Bill me now (dollar amount remaining is $0 ie, total dollar ammount is taken care using a donotgetfromcc payment schedule).
        /// </summary>
        /// <param name="master"></param>
        ///  <returns>out parameter - string newLineNumbers is the order line numbers saved has together in a comma separated string</returns>
        public static bool saveOrderIfPaymentNotRequired(Milerel.Persistence.IBocStateProvider StateMgr, IOrderMasters masters, string sessionStateKey, out string newLineNumbers)
        {
            // newLineNumbers stays empty unless the order qualifies; it is filled before Save, so
            // it lists the new lines even when Save fails.
            newLineNumbers = string.Empty;

            if (_logger.IsDebugEnabled)
                _logger.Debug("in saveOrderIfPaymentNotRequired: {0}", masters.IsValid().ToString());

            // This runs before the checks, so it changes masters[0] even when the order is not
            // saved.
            masters[0].UseOnlyNewLinesForWebBillMeNow(true);  //this logic will set total payment amount to be the value of the new lines and charge the partial difference to bill me later.
            //ideally balanceamount should be appropriate but i am using totalWebBillMeAmount, as payment schedule based forward future date orders are not adding up to the totalamount for whatever reason.
            if (masters != null && masters.IsValid() && masters.Count == 1 && ( (masters[0].IsBilledToPrimaryEmployer == true) || (masters[0].TotalWebBillMeNowOrderAmount == 0)))
            {
                //don't require credit card for marking it as complete - Adding code to immediately switch NotReadyToSaveFlag to false so that the application layers sees the final value and to do payment authorization.
                masters.NotReadyToSaveFlag = false;

                //there could be multiple transactions of order or masters , handle only for the first txn or master.
                long workflowItemId = 0;

                //get order number..for the new lines created in the shopping cart ONLY.
                foreach (IOrderDetail detail in masters[0].Details.Cast<IOrderDetail>().Where(detail => detail.IsNewObjectFlag).ToList())
                {
                    if (string.IsNullOrEmpty(newLineNumbers))
                        newLineNumbers = detail.OrderLineNumber.ToString();
                    else
                        newLineNumbers = newLineNumbers + @"," + detail.OrderLineNumber.ToString();

                    if (workflowItemId == 0 && detail.WebShoppingCartItemId > 0)
                        workflowItemId = detail.WebShoppingCartItemId;
                }
                if (_logger.IsDebugEnabled)
                    _logger.Debug("new lines are {0}", newLineNumbers);

                if (masters.Save())
                {
                    if (masters.Count == 1)
                    {
                        // Follow-up writes run only after a successful save: sub-benefit opt-outs,
                        // nominations and questionnaire answers go through UpdateOrderRelatedInfo
                        // before the session key is cleared.
                        ShoppingCartHelper.UpdateOrderRelatedInfo(masters[0]);
                    }

                    _logger.Debug("order is saved. clearing session state order");
                    //clear off any reference for previous order being in sessionstate.
                    StateMgr.Set(sessionStateKey, string.Empty);
                    StateMgr.Save();

                    //remove shopping cart items here, 
                    //so that we are not tied to requiring to call "RemoveShoppingCartItems" right after this method or 
                    //we are not required to setup the onaftertransaction or afterorderrentrycomplete callbacks.
                    _logger.Debug("order is saved. remove shopping cart order irrespective of whether receipt gets saved or not");
                    // With a workflowItemId of zero removeShopingCartItems deletes nothing.
                    ShoppingCartHelper.removeShopingCartItems(workflowItemId, masters.WorkflowId, masters.WorkflowName, masters.SegmentQualifier1, masters.SegmentQualifier2);

                    return true;
                }
                else
                {
                    _logger.Debug("save zero dollar order failed.");
                }
            }

            // False when the order does not qualify or Save fails.
            return false;
        }
        /// <summary>
        /// deletes the shopping cart lines.
        /// based on shoppingcartitem id. keep the wishlist flagged items, if its a full cart deletion for the member.
        /// </summary>
        /// <param name="shoppingcartItemID"></param>
        /// <param name="workflowId"></param>
        /// <param name="workflowName"></param>
        /// <param name="segmentQualifier1"></param>
        /// <param name="segmentQualifier2"></param>
        public static void removeShopingCartItems(long shoppingcartItemID, string workflowId, string workflowName, string segmentQualifier1, string segmentQualifier2)
        {
            // The given item only identifies the customer: the DELETE removes that customer's
            // non-wish-list cart rows in the same organization and unit, narrowed by the workflow
            // and segment values given.
            if (_logger.IsDebugEnabled)
                _logger.Debug(@"inside removeShopingCartItems with id {0}", shoppingcartItemID.ToString());

            bool defaultfalseflag = true;

            if (shoppingcartItemID > 0)
            {
                StringBuilder sbSQl = new StringBuilder();

                sbSQl.AppendLine("DELETE CART ");
                sbSQl.AppendLine("FROM WEB_SHOPPING_CART_ITEM CART ");
                sbSQl.AppendLine("INNER JOIN WEB_SHOPPING_CART_ITEM SAVED ON CART.ORG_ID = SAVED.ORG_ID AND CART.ORG_UNIT_ID = SAVED.ORG_UNIT_ID ");
                sbSQl.AppendLine("AND CART.MASTER_CUSTOMER_ID = SAVED.MASTER_CUSTOMER_ID AND CART.SUB_CUSTOMER_ID = SAVED.SUB_CUSTOMER_ID ");
                // The same wish-list rule as the reads: child rows follow their parent's flag.
                sbSQl.AppendLine("WHERE (CASE WHEN CART.RELATED_WEB_SHOPPING_CART_ITEM_ID = 0 THEN CART.WISH_LIST_FLAG ELSE (SELECT PARENT_CART.WISH_LIST_FLAG ");
                sbSQl.Append("FROM WEB_SHOPPING_CART_ITEM PARENT_CART WHERE PARENT_CART.WEB_SHOPPING_CART_ITEM_ID = CART.RELATED_WEB_SHOPPING_CART_ITEM_ID) END) = 'N' ");
                
                if (!string.IsNullOrEmpty(workflowId))
                {
                    sbSQl.AppendLine("AND SAVED.WORKFLOW_ID = CART.WORKFLOW_ID AND SAVED.WORKFLOW_ID = ");
                    sbSQl.AppendLine(Functions.QuoteString(workflowId));
                    defaultfalseflag = false;
                }

                if (!string.IsNullOrEmpty(workflowName))
                {
                    sbSQl.AppendLine("AND SAVED.WORKFLOW_NAME = CART.WORKFLOW_NAME AND SAVED.WORKFLOW_NAME = ");
                    sbSQl.AppendLine(Functions.QuoteString(workflowName));
                    defaultfalseflag = false;
                }
                if (!string.IsNullOrEmpty(segmentQualifier1))
                {

                    sbSQl.AppendLine("AND SAVED.SEGMENT_QUALIFIER1 = CART.SEGMENT_QUALIFIER1 AND SAVED.SEGMENT_QUALIFIER1 = ");
                    sbSQl.AppendLine(Functions.QuoteString(segmentQualifier1));
                    defaultfalseflag = false;
                }
                if (!string.IsNullOrEmpty(segmentQualifier2))
                {
                    sbSQl.AppendLine("AND SAVED.SEGMENT_QUALIFIER2 = CART.SEGMENT_QUALIFIER2 AND SAVED.SEGMENT_QUALIFIER2 = ");
                    sbSQl.AppendLine(Functions.QuoteString(segmentQualifier2));
                    defaultfalseflag = false;
                }

                //above added some exta logic to be specific when someone has multiple cart items because of different workflows, but the API allows deletion of shoppingcart item w/o specifying the workflows.

                if (defaultfalseflag)
                {
                    // With no workflow or segment value given, only rows where all four are null
                    // are deleted, so carts saved under a workflow stay. Example: workflowName "X"
                    // alone deletes rows whose workflow name is "X" and matches the given item.
                    sbSQl.AppendLine("AND CART.WORKFLOW_ID IS NULL AND CART.WORKFLOW_NAME IS NULL AND CART.SEGMENT_QUALIFIER1 IS NULL AND CART.SEGMENT_QUALIFIER2 IS NULL ");
                }

                sbSQl.AppendLine(" AND SAVED.WEB_SHOPPING_CART_ITEM_ID = ");
                // Restricts the join to the given item; an ID of zero or less skips the whole
                // delete.
                sbSQl.AppendLine(shoppingcartItemID.ToString());

                SimpleRequest req = new SimpleRequest("DELETE_SHOPPING_CART", sbSQl.ToString());
                if (_logger.IsDebugEnabled)
                    _logger.Debug(@"delete shppping cart item sql is {0}", sbSQl.ToString());
                RequestSet set = new RequestSet();
                set.Add(req);
                IResultSet reply = (App.GetData(set));

            }

        }
        /// <summary>
        /// this method updates few order properties that the code in NotReadyToSaveFlag mode didnt account for.
        /// </summary>
        ///  <param name="master"></param>
        public static void UpdateOrderRelatedInfo( IOrderMaster master)
        {
            // Only lines linked to a cart item are handled: "MBR" lines update opted-out
            // sub-benefits, "MISC" lines link nominations, and the first line with a questionnaire
            // triggers the single questionnaire update.
            _logger.Debug("inside updateOrderRelatedInfo");

            bool questionnaireUpdated = false;

            foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(dtl => dtl.WebShoppingCartItemId > 0).ToList())
            {
                if (detail.Subsystem == "MBR")
                {
                    //update
                    ShoppingCartHelper.UpdateMemberSubscriptions(detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber);
                }

                if (detail.Subsystem == "MISC")
                {
                    ShoppingCartHelper.UpdateNominationInfo(detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber);   
                }

                // The flag keeps later lines from calling the procedure again.
                if (!questionnaireUpdated && detail.QuestionnaireExist)
                {
                    questionnaireUpdated = true;
                    // only one call of the stored procedure is needed for the order.
                    ShoppingCartHelper.UpdateQuestionAnswers(detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber);
                }

            }
        }




        /// <summary>
        /// update the member subscription benefit table
        /// </summary>
        /// <param name="shoppingCartItemID"></param>
        /// <param name="orderNumber"></param>
        /// <param name="orderLineNumber"></param>
        private static void UpdateMemberSubscriptions(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            // Marks the order line's sub-benefit subscriptions opted out, with the order date,
            // when the matching cart child of this item was opted out; subscriptions are matched
            // to cart children by product ID.
            StringBuilder sbSQl = new StringBuilder();
            sbSQl.AppendLine("UPDATE OMS SET OMS.OPTED_OUT_FLAG = 'Y', OMS.OPTED_OUT_DATE = ORDER_DETAIL.ORDER_DATE FROM ORDER_MBR_SUBSCRIPTION OMS ");
            sbSQl.AppendLine("INNER JOIN ORDER_DETAIL ON ORDER_DETAIL.ORDER_NO = OMS.ORDER_NO AND ORDER_DETAIL.ORDER_LINE_NO = OMS.ORDER_LINE_NO ");
            sbSQl.AppendLine("INNER JOIN WEB_SHOPPING_CART_ITEM ON WEB_SHOPPING_CART_ITEM.PRODUCT_ID = OMS.SUB_PRODUCT_ID ");
            sbSQl.AppendLine("WHERE WEB_SHOPPING_CART_ITEM.WEB_SHOPPING_CART_ITEM_ID <> WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID ");
            sbSQl.AppendLine("AND WEB_SHOPPING_CART_ITEM.MBR_SUB_BENEFIT_FLAG = 'Y' AND WEB_SHOPPING_CART_ITEM.OPTED_OUT_FLAG = 'Y' AND ORDER_DETAIL.ORDER_NO = ");
            sbSQl.AppendLine(Functions.QuoteString(orderNumber));
            sbSQl.AppendLine(" AND ORDER_DETAIL.ORDER_LINE_NO = ");
            sbSQl.AppendLine(orderLineNumber.ToString());
            sbSQl.AppendLine(" AND WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID =");
            sbSQl.AppendLine(shoppingCartItemID.ToString());

            SimpleRequest req = new SimpleRequest("UPDATE_MBR_SUB_BENEFIT", sbSQl.ToString());
            _logger.Debug("updating membership subscription benefit. sql is {0}", sbSQl.ToString());
            RequestSet set = new RequestSet();
            set.Add(req);
            IResultSet reply = (App.GetData(set));

        }

        /// <summary>
        /// update question answers with order information
        /// </summary>
        /// <param name="shoppingCartItemID"></param>
        /// <param name="orderNumber"></param>
        private static void UpdateQuestionAnswers(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            // Calls the stored procedure with cart item ID, order number and line number as input
            // parameters.
            IStoredProcedureRequest spUpdateQuestionAnswerWithOrder = new StoredProcedureRequest("usp_UpdateQuestionnaireWithOrderInfo");
            spUpdateQuestionAnswerWithOrder.InvocationParameters.Add(new StoredProcedureParameterItem("ip_web_shopping_cart_item_id", shoppingCartItemID, ParameterDirection.Input));
            spUpdateQuestionAnswerWithOrder.InvocationParameters.Add(new StoredProcedureParameterItem("ip_order_no", orderNumber, ParameterDirection.Input));
            spUpdateQuestionAnswerWithOrder.InvocationParameters.Add(new StoredProcedureParameterItem("ip_order_line_no", orderLineNumber, ParameterDirection.Input));
            _logger.Debug("updating question answers for parameter {0},{1},{2}", shoppingCartItemID, orderNumber, orderLineNumber);
            App.Execute(new QueryRequest(spUpdateQuestionAnswerWithOrder) as IQueryRequest);

        }

        /// <summary>
        /// update nominee nomination with order information
        /// </summary>
        /// <param name="shoppingCartItemID"></param>
        /// <param name="orderNumber"></param>
        private static void UpdateNominationInfo(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            // Loads the cart item by ID and reads its nomination ID.
            IWebShoppingCartItem shoppingCartItem = Collections.Get<IWebShoppingCartItems>(x => x.Fill(shoppingCartItemID)).First();

            // Nothing happens when the cart item has no nomination ID.
            if (shoppingCartItem.AwardNomineeNominationId == 0)
                return;

            IAwardNomineeNominations nominations = Collections.Get<IAwardNomineeNominations>(x => x.Fill(shoppingCartItem.AwardNomineeNominationId));
            IAwardNomineeNomination nomination = nominations.First();
            //update nomination info with order information
            nomination.NominationFeeOrderNumber = orderNumber;
            nomination.NominationFeeOrderLineNumber = orderLineNumber;
            // The nomination is saved with the order number and line first; a separate
            // order-to-nomination record is then added and saved.
            nominations.TrySaveAndThrowOnFail();

            //create order details
            IOrderDetailAwardNominations orderCriteria = Collections.Get<IOrderDetailAwardNominations>();
            IOrderDetailAwardNomination orderNomination = orderCriteria.AddNew();
            orderNomination.OrderNumber = orderNumber;
            orderNomination.OrderLineNumber =orderLineNumber;
            orderNomination.AwardNomineeNominationId = shoppingCartItem.AwardNomineeNominationId;
            orderNomination.IsNewObjectFlag = true;
            orderCriteria.TrySaveAndThrowOnFail();
        }

        /// <summary>
        /// Each comma-separated code is looked up first as a market code, then as a coupon; unknown
        /// codes are only logged.
        /// </summary>
        public static void setMarketCouponCode(string couponCodes, IOrderMasters masters, IOrderDetail detail)
        {
            _logger.Debug("Inside SetCouponCode");

            string[] couponCodeArray = couponCodes.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
            string type = string.Empty;
            foreach (string currentCoupon in couponCodeArray)
            {
                // The flag is reset per code; recordExists sets it only for coupon rows whose
                // scope rule is "ORDER", since the market query returns no such column.
                IsCouponOrderLevel = false;
                type = string.Empty;
                if (recordExists(couponSQL("MKT_MARKET_MASTER", currentCoupon)))
                {
                    type = "MarketCode";
                }
                if (string.IsNullOrEmpty(type) && recordExists(couponSQL("ORD_COUPON", currentCoupon)))
                {
                    type = "CouponCode";
                }

                if (!string.IsNullOrEmpty(type))
                {
                    // A market code is always set on the master and on lines; an order-level
                    // coupon only on the master; a line-level coupon only on lines.
                    if (type == "MarketCode")
                        masters[0].MarketCode = currentCoupon;
                    
                    // Deferred calculations are switched off before codes reach the lines.
                    if (masters[0].DeferOrderCalculations)
                        masters[0].DeferOrderCalculations = false;

                    if (type == "CouponCode" && IsCouponOrderLevel)
                        masters[0].CouponCode = currentCoupon;

                    if (type == "MarketCode" || !IsCouponOrderLevel)
                    {
                        // With a detail given only that line changes; otherwise every line of the
                        // first master.
                        if (detail != null)
                        {
                            _logger.Debug("setting {0} {1} on order detail", type, currentCoupon);
                            SetMarkeOrCouponToDetail(detail, currentCoupon, type);
                        }
                        else
                        {
                            _logger.Debug("setting {0} {1} on all new order details", type, currentCoupon);
                            List<IOrderDetail> orderDetail = masters[0].Details.Cast<IOrderDetail>().Select(dtl => dtl).ToList();

                            foreach (IOrderDetail dtl in orderDetail)
                            {
                                SetMarkeOrCouponToDetail(dtl, currentCoupon, type);
                            }
                        }
                    }
                }
                else
                {
                    _logger.Debug("coupon {0} not found. It is either inactive or not available today", currentCoupon);
				}
			}
		}
        /// <summary>
        /// The new code is kept only if it does not lower the line's discount.
        /// </summary>
        private static void SetMarkeOrCouponToDetail(IOrderDetail detail, string code, string markeOrCoupon)
        {
            if (markeOrCoupon == "MarketCode")
            {
                string existingCode = detail.MarketCode;
                string existingDiscountCode = detail.ProductDiscountId;
                decimal baseUnitDiscount = detail.BaseUnitDiscount;
                _logger.Debug("setting market code {0} to order line number {1}", code, detail.OrderLineNumber);
                detail.MarketCode = code;

                // A market code is reverted when the line cleared it, when an existing discount ID
                // disappeared, or when the base unit discount dropped. Example: base unit discount
                // 10 before and 6 after restores the old code.
                if ((string.IsNullOrEmpty(detail.MarketCode) && !string.IsNullOrEmpty(existingCode)) || (!string.IsNullOrEmpty(existingDiscountCode) && string.IsNullOrEmpty(detail.ProductDiscountId)) || detail.BaseUnitDiscount < baseUnitDiscount)
                {
                    _logger.Debug("reverting back market code to {0} for order line number {1}", existingCode, detail.OrderLineNumber);
                    detail.MarketCode = existingCode;
                }
            }
            else if(markeOrCoupon == "CouponCode")
            {
                string existingCode = detail.CouponCode;
                decimal baseCouponAmount = detail.BaseCouponAmount;
                _logger.Debug("setting coupon code {0} to order line number {1}", code, detail.OrderLineNumber);
                detail.CouponCode = code;

                // A coupon is reverted when the line cleared it or when the base coupon amount
                // dropped.
                if ((string.IsNullOrEmpty(detail.CouponCode) && !string.IsNullOrEmpty(existingCode)) || detail.BaseCouponAmount < baseCouponAmount)
                {
                    _logger.Debug("reverting back coupon code to {0} for order line number {1}", existingCode, detail.OrderLineNumber);
                    detail.CouponCode = existingCode;
                }
            }
        }

        /// <summary>
        /// Each code is looked up as a market code, then as a coupon, and cleared only where the
        /// current value equals it ignoring case.
        /// </summary>
        public static void removeCouponCodes(IOrderMasters masters, string couponCodesToBeRemoved)
        {
            _logger.Debug("Inside removeCouponCodes");

            if (!string.IsNullOrEmpty(couponCodesToBeRemoved))
            {
                string[] couponCodesToBeRemovedArray = couponCodesToBeRemoved.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

                foreach (string coupon in couponCodesToBeRemovedArray)
                {
                    if (recordExists(couponSQL("MKT_MARKET_MASTER", coupon)))
                    {
                        clearValue(masters[0], "MarketCode", coupon);
                        // Line filter: when NotReadyToSaveFlag is true only new lines match; when
                        // it is false, stored lines satisfy IsNewObjectFlag == false too, so every
                        // line matches.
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
                        // The master's coupon is cleared only for order-level coupons, using the
                        // flag recordExists just set.
                        if (IsCouponOrderLevel)
                            clearValue(masters[0], "CouponCode", coupon);
                    }
                    else
                    {
                        _logger.Debug("coupon {0} not found and could not be removed", coupon);
                    }
                }
            }
        }

        /// <summary>
        /// Each thread has its own copy, starting at false; recordExists sets it and callers read
        /// it right after on the same thread.
        /// </summary>
        [ThreadStatic]
        private static bool _isCouponOrderLevel;
        private static bool IsCouponOrderLevel { get { return _isCouponOrderLevel; } set { _isCouponOrderLevel = value; } }
        /// <summary>
        /// Returns whether the query returned any row.
        /// </summary>
        private static bool recordExists(string sql)
        {
            _logger.Debug("Inside recordExists");
            IsCouponOrderLevel = false;
            SimpleRequest request = new SimpleRequest("RECORD_EXISTS", sql);
            IResultSet reply = (IResultSet)App.GetData(request);
            DataSet data = reply.Unpack();
            // Sets IsCouponOrderLevel when the first row has an ORDER_SCOPE_RULE_CODE column equal
            // to "ORDER" ignoring case.
            if (data != null && data.Tables.Count > 0 && data.Tables[0].Rows.Count > 0 && data.Tables[0].Columns.Contains("ORDER_SCOPE_RULE_CODE") && data.Tables[0].Rows[0]["ORDER_SCOPE_RULE_CODE"].ToString().EqualsIgnoreCase(@"ORDER"))
            {
                IsCouponOrderLevel = true;
            }
            return data != null && data.Tables.Count > 0 && data.Tables[0].Rows.Count > 0;
        }

        /// <summary>
        /// Defaults target the market code table; "ORD_COUPON" switches to coupon columns and
        /// status "A" and selects ORDER_SCOPE_RULE_CODE so recordExists can read the scope.
        /// </summary>
        private static string couponSQL(string tableName, string couponCode)
        {
            _logger.Debug("Inside couponSQL");
            StringBuilder sbSQl = new StringBuilder();
            string codeKey = "MARKET_CODE";
            string statusKey = "ACTIVE_FLAG";
            string statusValue = "Y";
            string effectiveBeginKey = "VALID_FROM";
            string effectiveEndKey = "VALID_TO";
            string fieldName = "1";

            if (tableName == "ORD_COUPON")
            {
                codeKey = "COUPON_CODE";
                statusKey = "STATUS_CODE";
                statusValue = "A";
                effectiveBeginKey = "EFFECTIVE_BEGIN_DATE";
                effectiveEndKey = "EFFECTIVE_END_DATE";
                fieldName = "ORDER_SCOPE_RULE_CODE";
            }
            sbSQl.AppendLine(string.Format(" SELECT {0} FROM {1} (nolock) ", fieldName, tableName));
            sbSQl.AppendLine(string.Format(" WHERE ORG_ID = {0} ", Functions.QuoteString(ProductHelpers.OrgId)));
            sbSQl.AppendLine(string.Format(" AND ORG_UNIT_ID = {0} ", Functions.QuoteString(ProductHelpers.OrgUnitId)));
            sbSQl.AppendLine(string.Format(" AND {0} = {1} ", codeKey, Functions.QuoteString(couponCode)));
            sbSQl.AppendLine(string.Format(" AND {0} = {1} ", statusKey, Functions.QuoteString(statusValue)));
            sbSQl.AppendLine(string.Format(" AND {0} <= GETDATE() ", effectiveBeginKey));
            // The end date is compared with midnight of today, so a code whose end date is today
            // still matches for the rest of that day.
            sbSQl.AppendLine(string.Format(" AND ({0} IS NULL OR {0} >= dateadd(day,(0),datediff(day,(0),getdate()))) ", effectiveEndKey));
            _logger.Debug("checking for coupon using sql {0}", sbSQl.ToString());
            return sbSQl.ToString();
        }

        /// <summary>
        /// Clears the property only when it exists in the schema and its current value equals
        /// originalValue ignoring case; the empty value is written with NoPropogation.
        /// </summary>
        private static void clearValue(IBusinessObject bo, string propertyName, string originalValue)
        {
            if (bo != null && !string.IsNullOrEmpty(propertyName))
            {
                IPropertyInfo propertyInfo = bo.Schema.PropertyInfoList[propertyName];
                if (propertyInfo != null && bo.GetPropertyValue(propertyName) != null && bo.GetPropertyValue(propertyName).ToString().ToLower() == originalValue.ToLower())
                {
                    bo.SetPropertyValue(propertyInfo, string.Empty, ValuePropogationFlags.NoPropogation);
                }
            }

        }
        #endregion

    }
}

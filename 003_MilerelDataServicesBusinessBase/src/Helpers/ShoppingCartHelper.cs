/*
 * Builds web-facing summaries of orders and donations, turns saved shopping-cart rows into an
 * order, fills and authorizes payment receipts, and applies or removes market codes and coupons.
 * createOrderFromShoppingCart loads cart rows through getShoppingCartItems and feeds them to
 * addProductsToOrder in three passes, so parent lines exist before child items attach to them.
 * fillOutputEntity sends each selected order line to ConvertOrderDetail, which adds that line's
 * amounts and discounts into the shared summary output as it goes. The receipt setters fill an
 * IARReceipt before authorizeReceipt runs, and saveOrderIfPaymentNotRequired saves orders with
 * nothing due now, then clears session state and the cart rows. Coupon lookups share a per-thread
 * flag that recordExists sets and its callers read straight after.
 */
using System;
using System.Linq;
using System.Data.Objects.DataClasses;
using System.Collections.Generic;
using System.Text;
using System.Data;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.API.WebInfo;
using Milerel.Persistence;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.MeetingInfo;
using CALNENIX.API.FundRaisingInfo;
using CALNENIX.DataAccess;
using CALNENIX.SqlObjects;
using CALNENIX.Interfaces;
using CALNENIX.API.DigitalContentDeliveryInfo;
using CALNENIX.API.AwardInfo;

using Milerel.Logging;
using CALNENIX.API.CachedApplicationData;
using static CALNENIX.Global;
using CALNENIX.API.DataCache;

using CALNENIX.Common;
using CALNENIX.Enumerations;
using CALNENIX.Enumerations.OrderInfo;
using CALNENIX.Utilities;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Every member is static, so the class keeps no per-instance state; the logger and the
    /// per-thread coupon-scope flag near the end are the only shared fields.
    /// </summary>
    internal class ShoppingCartHelper
    {
        /// <summary>
        /// Many calls below check IsDebugEnabled before logging, so work on the arguments, such as
        /// ToString calls, only happens when debug logging is on.
        /// </summary>
        internal static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Set is followed at once by Save; saveOrderIfPaymentNotRequired uses the same pairing
        /// when it blanks the session key after a successful order save.
        /// </summary>
        internal static void saveCollectionToSessionStateDB(IBocStateProvider StateMgr, object boc, string sessionStateKey)
        {
            _logger.Debug("Inside saveCollectionToSessionStateDB");
            StateMgr.Set(sessionStateKey, boc);
            StateMgr.Save();
        }

        /// <summary>
        /// Returns whatever object the state provider holds under the key, uncast; the caller must
        /// cast it and handle a missing entry.
        /// </summary>
        internal static object getCollectionFromSessionStateDB(IBocStateProvider StateMgr, string sessionStateKey)
        {
            _logger.Debug("Inside getCollectionFromSessionStateDB");
            return StateMgr.Get(sessionStateKey);
        }

        /// <summary>
        /// A null master returns an empty output. lineNumber is a comma-separated list of order
        /// line numbers, and null, empty or "0" means every line. The output holds one set of line
        /// fields, so when several selected lines are donations the fields come from the last one
        /// processed, while validation issues from every selected line are still collected.
        /// </summary>
        internal static DonationOrderSummaryOutput fillDonationOutputEntity(IOrderMaster master, string lineNumber)
        {
            _logger.Debug("Inside DonationOrderSummaryOutput");

            DonationOrderSummaryOutput output = new DonationOrderSummaryOutput();
            ICustomer customer;
            Boolean completedorder = false;
            decimal dTotalPrice = 0;
            if (master != null)
            {
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("setting summary properties for order {0}", master.OrderNumber);
                }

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

                // The cached customer linked to the order's organization unit supplies the federal
                // tax id; when the cache returns null, TaxID stays unset.
                customer = ApplicationDataCache.get_ApplicationOrganizationUnitLinkCustomer(master.OrganizationId, master.OrganizationUnitId);
                if (customer != null)
                {
                    output.TaxID = customer.FederalTaxId;
                }

                string[] newLines = null;
                // Both an empty value and "0" leave newLines null, which includeLine reads as no
                // filter. For example "3,5" gives {"3","5"}, while ",," gives an empty array,
                // which includeLine also reads as no filter.
                if (!string.IsNullOrEmpty(lineNumber) && lineNumber != "0")
                {
                    newLines = lineNumber.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
                }

                foreach (IOrderDetail detail in master.Details)
                {

                    // completedOrder is passed as true so that the line list really filters; with
                    // false, includeLine would accept every line.
                    if (includeLine(detail.OrderLineNumber, true, newLines))
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("setting detail properties for line {0}", detail.OrderLineNumber.ToString());
                        }

                        // A line counts as a donation through any of three tests: fundraising
                        // subsystem "FND", a donation record type, or a product marked as a
                        // donation. The tests run left to right and stop at the first true one.
                        if (detail.Subsystem == "FND" || detail.IsRecordTypeDonation || detail.Product.IsDonationFlag)
                        {
                            // Each donation line gets a new payment collection, so payments found
                            // for an earlier donation line are replaced, not merged.
                            output.PaymentDetails = new EntityCollection<OrderPaymentDetail>();
                            output.OrderLineNumber = detail.OrderLineNumber;
                            output.ProductId = detail.ProductId;
                            output.ProductTypeCode = detail.ProductTypeCodeString;
                            output.Description = detail.ProductDescription;
                            output.FundCode = detail.Fund;
                            if (detail.FundInfo != null) output.FundDescription = detail.FundInfo.Description;
                            output.CampaignCode = detail.Campaign;
                            if (detail.CampaignInfo != null) output.CampaignDescription = detail.CampaignInfo.Description;

                            // Tribute, gift amount, premiums and payments are only filled when the
                            // line has a fundraising detail; otherwise only product, fund and
                            // campaign fields are set.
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
                                output.MatchingGiftEmployer = detail.OrderFundRaisingDetail.MatchingGiftCompanyName;
                                output.MatchingGiftEmployee = detail.OrderFundRaisingDetail.MatchingGiftEmployeeName;

                                // Only the first thank-you text of the product is used; an empty
                                // list leaves the message unset.
                                if (detail.Product.WebThankYouTextList.Count > 0)
                                {
                                    output.FundThankYouMessage = detail.Product.WebThankYouTextList[0].Text;
                                }

                                // The gift amount is the line's actual total, in order currency,
                                // not a display amount.
                                output.GiftAmount = detail.ActualTotalAmount;
                                // setDonorIncentive scans every line of the master for premium
                                // lines tied to this line, so it needs the whole master and not
                                // just this detail.
                                setDonorIncentive(master, detail, output);
                                // The single line number is passed as a string;
                                // SetDonorPaymentDetail turns it into a SQL IN list through
                                // toSqlNumberList.
                                SetDonorPaymentDetail(output.OrderNumber, output.OrderLineNumber.ToString(), output.PaymentDetails);
                            }
                        }


                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("adding order detail validation issues -  count: {0}", detail.ValidationIssuesForMe.Count);
                        }

                        // Issues from every selected line, donation or not, go into the same
                        // collection and are all tagged "Order".
                        ValidationHelpers.TransformValidationIssuesToEntitySet(detail.ValidationIssuesForMe, output.DonationOrderSummaryVI, "Order");

                    }

                }
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("adding all order validation issues - count: {0}", master.ValidationIssues.Count);
                }
                // Order-level issues are appended after the line issues, so both kinds end up in
                // one collection.
                ValidationHelpers.TransformValidationIssuesToEntitySet(master.ValidationIssues, output.DonationOrderSummaryVI, "Order");
            }
            return output;

        }

        /// <summary>
        /// Fills the premium description and total fair market value for one donation line. It
        /// looks at lines of type "IC" that point to this line, matches each to the appeal's
        /// premiums by product id, joins their short names with ", " and adds their values. For
        /// example, premiums A worth 10 and B worth 5 give "A, B" and 15.
        /// </summary>
        internal static void setDonorIncentive(IOrderMaster master, IOrderDetail detail, DonationOrderSummaryOutput output)
        {
            //set description when there are premiums
            string strDonationPremiumProducts = "";
            string strTotalMarketFairValue = "";
            decimal curr = 0;
            // Premiums are only looked up when the line has both an appeal code and loaded appeal
            // info.
            if ((detail.Appeal != null) && detail.AppealInfo != null)
            {
                foreach (IOrderDetail subdetail in master.Details)
                {
                    // A line whose related number equals its own number is a main line, so it is
                    // skipped. The single & operators evaluate all three tests, but the result is
                    // the same as with &&.
                    if ((subdetail.RelatedLineNumber != subdetail.OrderLineNumber) & (subdetail.RelatedLineNumber == detail.OrderLineNumber) & (subdetail.LineTypeCodeString == "IC"))
                    {
                        // When the appeal lists the same product twice, the first premium wins; an
                        // "IC" line with no matching premium adds nothing to the name or the
                        // value.
                        IFundRaisingAppealPremium pDetail = detail.AppealInfo.Premiums.Cast<IFundRaisingAppealPremium>().Where(premium => premium.ProductId == subdetail.ProductId).FirstOrDefault();
                        if (pDetail != null)
                        {
                            if (strDonationPremiumProducts == "")
                                strDonationPremiumProducts = pDetail.ProductShortName;
                            else
                            {
                                strDonationPremiumProducts = strDonationPremiumProducts + ", " + pDetail.ProductShortName;
                            }
                            curr = curr + pDetail.FairMarketValue;
                        }
                    }
                }
            }
            // When no premium matched, the output is left as it was, keeping any earlier premium
            // values.
            if (strDonationPremiumProducts != "")
            {
                output.DonorPremiumProducts = strDonationPremiumProducts;
                output.TotalMarketFairValue = curr;
            }
        }

        /// <summary>
        /// Adds one payment row to paymentDetails for each receipt transaction of the order,
        /// optionally limited to some lines, newest receipt first. A receipt with several matching
        /// transactions yields several rows. Existing entries in the collection are kept.
        /// </summary>
        internal static void SetDonorPaymentDetail(string orderNumber, string lineNumbers, System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.OrderPaymentDetail> paymentDetails)
        {
            OrderPaymentDetail orderPaymentDetail;
            StringBuilder sb = new StringBuilder();
            // ABS makes the payment amount positive whatever sign the transaction carries.
            sb.AppendLine("SELECT FAR_RECEIPT.RECEIPT_NO, FAR_RECEIPT.RECEIPT_DATE, ABS(FAR_TXN.PAYMENT_AMOUNT) AS PAYMENT_AMOUNT, FAR_RECEIPT.CURRENCY_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, ");
            // ISNULL turns missing account numbers into empty strings, so the (string) casts below
            // do not meet DBNull, which would throw InvalidCastException.
            sb.AppendLine("ISNULL(FAR_RECEIPT.PARTIAL_CC_ACCT_NO, '') AS CC_ACCT_NO, ISNULL(FAR_RECEIPT.BANK_ACCOUNT_NUMBER, '') AS BANK_ACCT_NO ");
            // The PayPal flag is derived from whether a PayPal transaction id is stored, giving
            // "Y" or "N".
            sb.AppendLine(" , CASE WHEN FAR_RECEIPT.PAYPAL_TRANSACTION_ID IS NULL THEN 'N' ELSE 'Y' END AS PAYPAL_FLAG ");
            // The NOLOCK hints read without taking shared locks, so rows from transactions that
            // have not yet committed can appear in the result.
            sb.AppendLine("FROM FAR_RECEIPT (NOLOCK) ");
            sb.AppendLine("INNER JOIN FAR_TXN (NOLOCK) ON FAR_RECEIPT.RECEIPT_NO = FAR_TXN.RECEIPT_NO ");
            sb.AppendLine("INNER JOIN FAR_RECEIPT_TYPE (NOLOCK) ON FAR_RECEIPT.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID ");
            sb.AppendLine("AND FAR_RECEIPT.ORG_UNIT_ID = FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_RECEIPT.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
            // Only transactions with type codes '1' and '9' are counted; the order number is added
            // as a quoted literal on the next line.
            sb.AppendLine("WHERE FAR_TXN.TXN_TYPE_CODE IN ('1', '9') AND FAR_TXN.ORDER_NO = ");
            sb.AppendLine(Functions.QuoteString(orderNumber));
            // toSqlNumberList keeps only entries that parse as integers. When none do, the list
            // becomes IN (NULL), which matches no row, so a bad list returns no payments rather
            // than every payment.
            if (!string.IsNullOrEmpty(lineNumbers))
            {
                sb.AppendLine(" AND FAR_TXN.ORDER_LINE_NO IN (");
                sb.AppendLine(toSqlNumberList(lineNumbers));
                sb.AppendLine(" ) ");
            }
            sb.AppendLine("ORDER BY FAR_RECEIPT.ADDDATE DESC");
            // The request is named "RECORD_EXISTS" but returns full rows, which are unpacked into
            // a DataSet.
            CALNENIX.DataAccess.SimpleRequest request = new SimpleRequest("RECORD_EXISTS", sb.ToString());
            IResultSet resultSet = App.GetData(request);
            DataSet ds = resultSet.Unpack();
            // A null result, no table or no rows leaves paymentDetails unchanged.
            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                foreach (DataRow dr in ds.Tables[0].Rows)
                {
                    orderPaymentDetail = new OrderPaymentDetail();
                    // These direct casts expect receipt date, receipt type description, amount and
                    // currency to be present; a DBNull in any of them throws InvalidCastException.
                    orderPaymentDetail.ReceiptDate = (DateTime)dr["RECEIPT_DATE"];
                    orderPaymentDetail.ReceiptType = (string)dr["WEB_DESCR"];
                    orderPaymentDetail.ReceiptAmount = (decimal)dr["PAYMENT_AMOUNT"];
                    orderPaymentDetail.ReceiptCurrency = (string)dr["CURRENCY_CODE"];
                    // getPartialNumber keeps only the last four characters, so the full card or
                    // bank number never reaches the output.
                    orderPaymentDetail.PartialCrediCardNumber = getPartialNumber((string)dr["CC_ACCT_NO"]);
                    orderPaymentDetail.PartialBankAccountNumber = getPartialNumber((string)dr["BANK_ACCT_NO"]);
                    orderPaymentDetail.PayPalFlag = (((string)dr["PAYPAL_FLAG"] == "Y") ? true : false);
                    paymentDetails.Add(orderPaymentDetail);
                }
            }
        }

        /// <summary>
        /// Turns a comma-separated string into a SQL number list. For example, " 3, x,05" gives
        /// "3,5": entries are trimmed, non-integers are dropped, and int.ToString removes leading
        /// zeros. "abc" gives "NULL".
        /// </summary>
        private static string toSqlNumberList(string numbers)
        {
            List<string> values = new List<string>();
            int value;
            foreach (string number in numbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries))
            {
                if (int.TryParse(number.Trim(), out value))
                {
                    values.Add(value.ToString());
                }
            }
            // "NULL" keeps the surrounding IN ( ) valid SQL when nothing parsed.
            return values.Count > 0 ? string.Join(",", values) : "NULL";
        }

        /// <summary>
        /// Builds the shopping-cart summary for an order. With isRenewal every non-"IC" line is
        /// converted; otherwise only new lines are, or, on a completed order, the lines in
        /// lineNumbers. Totals are summed by ConvertOrderDetail into the output. A null master
        /// yields an output with only TotalPrice (0) set.
        /// </summary>
        internal static ShoppingCartOrderSummaryOutput fillOutputEntity(IOrderMaster master, string lineNumbers, bool isRenewal = false)
        {
            _logger.Debug("Inside ShoppingCartOrderSummaryOutput");

            ShoppingCartOrderSummaryOutput output = new ShoppingCartOrderSummaryOutput();
            Boolean completedorder = false;
            decimal dTotalPrice = 0;

            if (master != null)
            {
                if (!master.IsNewObjectFlag)
                {
                    _logger.Debug("not a new order. checking whether there are any new lines");
                    // trick: see if there is atleast one new line in the order. if yes, we need to calculate new fields for this line and other lines since they are not passed.
                    int newLine = -1;
                    foreach (IOrderDetail detail in master.Details)
                    {
                        if (!detail.IsNewObjectFlag)
                        {
                            // Setting display amounts to order currency makes the Display* values
                            // read later by ConvertOrderDetail match the order's currency on saved
                            // lines.
                            detail.SetDisplayAmountValues(CurrencyToDisplay.OrderCurrency);
                        }
                        else
                        {
                            if (newLine == -1)
                            {
                                newLine = detail.OrderLineNumber;
                            }
                        }

                    }
                    // newLine stays -1 when no new line exists, so -1 means completed; a first new
                    // line numbered 0 would also count as completed.
                    completedorder = newLine <= 0;
                }


                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("setting summary properties for order {0}", master.OrderNumber);
                }

                output.OrderNumber = master.OrderNumber;
                output.QualifiedForFreeShipping = master.QualifiedForFreeShipping;

                decimal freeShipAmount = 0;
                // The free-shipping qualifying amount is only computed when the organization unit
                // uses free shipping; otherwise it stays 0.
                var org = ApplicationDataCache.get_ApplicationOrganizationUnit(master.OrganizationId, master.OrganizationUnitId);
                if (org != null && org.UseFreeShippingFlag)
                {
                    // Sums the actual extended amount of inventory ("INV") lines whose ship-via
                    // code is a free one. For example, such lines of 20 and 30 give 50.
                    freeShipAmount += master.Details.Cast<IOrderDetail>()
                        .Where(detail => detail.Subsystem == "INV" && detail.IsFreeShipViaCode())
                        .Select(detail => detail.ActualExtendedAmount).Sum();
                }
                output.QualifiedForFreeShippingOrderAmount = freeShipAmount;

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
                // Member pricing is reported when the order's rate structure equals the configured
                // member rate structure.
                output.HasMemberPrice = (master.RateStructureString == ProductHelpers.MemberRateStructure);
                // The running totals are reset here because ConvertOrderDetail only adds to them.
                output.TaxAmount = (decimal)0;
                output.ShippingAmount = (decimal)0;
                output.TotalAmount = (decimal)0;
                output.HasShippableItems = false;
                output.BalanceAmount = 0;
                output.BillMeLaterAmount = 0;
                output.CurrentDueAmount = 0;
                output.MemberSavingsAmount = 0;
                output.TotalAdjustment = 0;

                // Converted lines are gathered here and assigned to the output only after the
                // package rollup below, which changes their PackageUnitPrice.
                EntityCollection<ShoppingCartOrderDetail> details = new EntityCollection<ShoppingCartOrderDetail>();
                output.CouponSavings = new EntityCollection<CouponDetail>();

                string[] newLines = null;

                // Same filter rule as in fillDonationOutputEntity: empty or "0" means no filter.
                if (!string.IsNullOrEmpty(lineNumbers) && lineNumbers != "0")
                {
                    newLines = lineNumbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
                }

                // ConvertOrderDetail adds each line's display free-ship amount here, and the sign
                // is flipped once after the loop.
                output.FreeShippingAmount = 0;

                foreach (IOrderDetail detail in master.Details)
                {
                    // currently we only pass back the renewal and new or updated orders
                    bool includeInSearialization = includeLine(detail.OrderLineNumber, completedorder, newLines);
                    // A line is only left out by the filter on a completed order with a line list;
                    // that marks the output as a new order or payment, and getRecentReceiptNumber
                    // later uses the flag to return only the latest receipt.
                    if (!includeInSearialization) output.IsNewOrderOrPayment = true;
                    if ((isRenewal || detail.IsNewObjectFlag || (completedorder && includeInSearialization != false)) && detail.LineTypeCodeString != "IC")
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("setting detail properties for line {0}", detail.OrderLineNumber.ToString());
                        }

                        // Affiliate management counts as on when the owning masters collection has
                        // a first segment qualifier; master.Container is cast to IOrderMasters for
                        // that check.
                        ShoppingCartOrderDetail detailOutput = ConvertOrderDetail(output, detail, master.IsBilledToPrimaryEmployer, completedorder, (!string.IsNullOrEmpty(((IOrderMasters)master.Container).SegmentQualifier1)), isRenewal);

                        // Only main lines, those related to themselves, add to TotalPrice, as unit
                        // price times quantity. For example, 25 × 2 adds 50; component lines add
                        // nothing.
                        if (detail.OrderLineNumber == detail.RelatedLineNumber)
                        {
                            dTotalPrice = dTotalPrice + (detail.ActualUnitPrice * detail.OrderQuantity);
                        }

                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("adding order detail validation issues -  count: {0}", detail.ValidationIssuesForMe.Count);
                        }

                        ValidationHelpers.TransformValidationIssuesToEntitySet(detail.ValidationIssuesForMe, detailOutput.ShoppingCartOrderDetailVI, "Order");
                        detailOutput.QuestionnaireExist = detail.QuestionnaireExist;
                        details.Add(detailOutput);
                        // The total adjustment sums the actual adjustment of converted lines only.
                        output.TotalAdjustment += detail.ActualAdjustment;

                    }

                }

                // package components shouldn't be passed individually. they should be rolled up to the package parent and ONLY the parent should be passed.
                if (!completedorder)
                {
                    _logger.Debug("for package components rollup the amounts on to the parent line so that shopping cart doesn't mark package as free.");
                    // For each converted package ("PCK") line, adds up its converted component
                    // lines into PackageUnitPrice, which ConvertOrderDetail set to 0, then divides
                    // by the package quantity and applies the package discount. For example,
                    // components 10 × 2 and 5 × 1 give 25; with package quantity 5 that is 5, and
                    // a 20 percent discount gives 4.
                    foreach (ShoppingCartOrderDetail packageParent in details.Cast<ShoppingCartOrderDetail>().Where(package => package.Subsystem == "PCK").ToList())
                    {
                        // re-calculate the package price if there are multiple component line(s) with quantity greater than 1
                        foreach (ShoppingCartOrderDetail component in details.Cast<ShoppingCartOrderDetail>().Where(component => component.RelatedLineNumber == packageParent.OrderLineNumber && component.OrderLineNumber != packageParent.OrderLineNumber).ToList())
                        {
                            // A component with no quantity or a quantity of 1 or less adds its
                            // unit price once.
                            if (component.Quantity != null && (int)component.Quantity > 1)
                            {
                                packageParent.PackageUnitPrice += (component.UnitPrice * (int)component.Quantity);
                            }
                            else
                            {
                                packageParent.PackageUnitPrice += component.UnitPrice;
                            }
                        }

                        if (packageParent.Quantity != null && (int)packageParent.Quantity > 1)
                        {
                            // Dividing by the package quantity turns the summed total into a
                            // per-unit price, rounded for the display currency.
                            packageParent.PackageUnitPrice = CALNENIX.Common.Currency.Round((decimal)packageParent.PackageUnitPrice / (int)packageParent.Quantity, master.DisplayCurrency);
                        }

                        if (packageParent.PackageDiscountPct > 0)
                        {
                            // The discount percentage is a whole-number percent: 10 multiplies the
                            // price by 0.9 before rounding.
                            packageParent.PackageUnitPrice = CALNENIX.Common.Currency.Round((decimal)(packageParent.PackageUnitPrice * (1 - (packageParent.PackageDiscountPct / 100))), master.DisplayCurrency);
                        }
                    };
                }

                output.Details = details;

                // The sum of line free-ship amounts is sign-flipped; for example, a sum of -12.50
                // is reported as 12.50.
                output.FreeShippingAmount = output.FreeShippingAmount * (-1);
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("adding all order validation issues - count: {0}", master.ValidationIssues.Count);
                }

                ValidationHelpers.TransformValidationIssuesToEntitySet(master.ValidationIssues, output.ShoppingCartOrderSummaryVI, "Order");
            }

            // TotalPrice is set even when master is null, and is then 0.
            output.TotalPrice = dTotalPrice;

            // Employer fields are filled only when the runtime parameters allow several concurrent
            // employers.
            if (master != null && App.ApplicationRuntimeParameters.MultipleConcurrentEmployers)
            {
                if (master.EmployerCustomer != null)
                {
                    output.EmployerMasterCustomerID = master.EmployerMasterCustomerId;
                    output.EmployerSubCustomerID = (Int16)master.EmployerSubCustomerId;
                    output.EmployerCustomerName = master.EmployerCustomer.LabelName;
                }

                if (master.ShipToCustomer != null && master.ShipToCustomer.LiveRelationships != null)
                {
                    output.EmployerList = new EntityCollection<EmployerDetail>();
                    // Builds the employer list from the ship-to customer's live relationships with
                    // relationship type "Employment" and reciprocal code "Employer"; the related
                    // sub id goes through ModExtensions.GetNullAsZero.
                    foreach (ICustomerRelationship empls in master.ShipToCustomer.LiveRelationships.Cast<ICustomerRelationship>().Where(em => em.RelationshipTypeString == "Employment" && em.ReciprocalCode.Code == "Employer").ToList())
                    {
                        EmployerDetail empl = new EmployerDetail();
                        empl.MasterCustomerId = empls.RelatedMasterCustomerId;
                        empl.SubCustomerId = ModExtensions.GetNullAsZero(empls.RelatedSubCustomerId);
                        empl.EmployerName = empls.RelatedName;
                        empl.BeginDate = empls.BeginDate;
                        empl.EndDate = empls.EndDate;
                        output.EmployerList.Add(empl);
                    }
                }
            }

            return output;

        }



        internal static bool includeLine(int lineNumber, bool completedOrder, string[] newLines)
        {
            // Count() is the LINQ count over the array; an empty array passes every line, the same
            // as null.
            if (completedOrder && newLines != null && newLines.Count() > 0)
            {
                int value;
                foreach (string strLineNumber in newLines)
                {
                    if (int.TryParse(strLineNumber, out value))
                    {
                        if (value == lineNumber)
                        {
                            return true;
                        }
                    }
                }
                return false;
            }
            else
            {
                return true;
            }
        }
        /// <summary>
        /// Sums the amounts of pending payment schedules due on or before today's server date. For
        /// example, 50 due yesterday and 50 due next month give 50. Base-currency display mode
        /// reads DueAmount; otherwise ActualDueAmount. The status test "PENDING" is case-sensitive,
        /// and no schedule gives 0.
        /// </summary>
        protected static decimal GetCurrentDueAmount(IOrderDetail detail)
        {
            decimal? dCurrentDueAmount;
            dCurrentDueAmount = (decimal?)0;
            // Base-currency mode uses the schedule's base due amount, so the result matches the
            // base-currency totals used elsewhere for that mode.
            if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency)
            {
                dCurrentDueAmount = detail.PaymentSchedules.Cast<IOrderPaymentSchedule>().Where(oSch => oSch.DueDate <= App.ServerDateTime.Date && oSch.PaymentStatusCodeString.Equals("PENDING")).Select(oSch => new { oSch.DueAmount }).Sum(t => t.DueAmount);
            }
            else
            {
                dCurrentDueAmount = detail.PaymentSchedules.Cast<IOrderPaymentSchedule>().Where(oSch => oSch.DueDate <= App.ServerDateTime.Date.Date && oSch.PaymentStatusCodeString.Equals("PENDING")).Select(oSch => new { oSch.ActualDueAmount }).Sum(t => t.ActualDueAmount);
            }
            return (decimal)dCurrentDueAmount;
        }

        /// <summary>
        /// For a modified line, returns the current total minus the original one in the display
        /// currency mode. For example, 100 changed to 120 gives 20. New or unchanged lines give 0.
        /// </summary>
        protected static decimal ChangeInAmount(IOrderDetail detail)
        {
            // The original value comes from get_GetOriginalPropertyValue and is cast to decimal,
            // so the property must hold a decimal.
            if (detail.ObjectState == BusinessObjectState.Modified)
            {
                if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency)
                    return detail.BaseTotalAmount - (decimal)detail.get_GetOriginalPropertyValue("BaseTotalAmount");
                return detail.ActualTotalAmount - (decimal)detail.get_GetOriginalPropertyValue("ActualTotalAmount");
            }
            return 0;
        }

        /// <summary>
        /// Converts one order line into a cart detail and, as a side effect, adds its amounts into
        /// the summary output: item count, tax, shipping, free shipping, total, balance, and either
        /// bill-me-later or current due. Its discounts are merged into output.CouponSavings.
        /// fillOutputEntity must have reset these totals first, because they are only added to
        /// here.
        /// </summary>
        public static ShoppingCartOrderDetail ConvertOrderDetail(ShoppingCartOrderSummaryOutput output, IOrderDetail detail, bool? isBillToPrimaryEmployer, bool? completedOrder, bool? affiliateManagement, bool isRenewal = false)
        {
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("setting detail properties for line {0}", detail.OrderLineNumber.ToString());
            }

            decimal dChangeInAmount = 0;
            decimal dCurrentDue = 0;
            // Renewals also count the change in amount: a saved line adds its change since
            // loading, and a new line adds its whole display total.
            if (isRenewal)
            {
                // Current due is worked out in advance for renewal lines that have payment
                // schedules.
                dChangeInAmount = !detail.IsNewObjectFlag ? dChangeInAmount = ChangeInAmount(detail) : detail.DisplayTotalAmount;

                if (detail.PaymentSchedules.Count > 0)
                {
                    dCurrentDue = GetCurrentDueAmount(detail);
                }
            }


            output.NumberOfItems = (Int16?)(output.NumberOfItems + 1);
            output.TaxAmount = output.TaxAmount + detail.DisplayTaxAmount;
            output.ShippingAmount = output.ShippingAmount + detail.DisplayShipAmount;
            output.FreeShippingAmount = output.FreeShippingAmount + detail.DisplayFreeShipAmount;
            output.TotalAmount = output.TotalAmount + detail.DisplayTotalAmount;
            // The balance adds the line's posted transactions, leaving out unreceipted ones of
            // type "9" (getLineBalance with false), plus the renewal change worked out above.
            output.BalanceAmount = output.BalanceAmount + getLineBalance(detail, false) + dChangeInAmount;
            // A bill-me line counts toward bill-me-later only when isBillToPrimaryEmployer is
            // explicitly false; a null value compares as not false, so such a line falls into the
            // current-due branch. The single & evaluates both sides.
            if ((isBillToPrimaryEmployer == false) & detail.IsBillMe)
            {
                output.BillMeLaterAmount = output.BillMeLaterAmount + detail.DisplayTotalAmount;
            }
            else
            {
                // For renewals, current due comes from pending schedules when there are any;
                // otherwise getCurrentDueAmountForRenewal subtracts receipted transactions from
                // the line total.
                if (isRenewal)
                {
                    if (detail.PaymentSchedules.Count > 0)
                    {
                        output.CurrentDueAmount = output.CurrentDueAmount + dCurrentDue;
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
                        // real time payment is for an order the customer creates. In this case payment schedule is not created when order is saved. We don't know what payment schedule would be created next
                        output.CurrentDueAmount = output.CurrentDueAmount + GetCurrentDueAmount(detail);
                    }
                    else
                    {
                        // With no schedule, a new line is due in full; a saved line is due by its
                        // balance, this time counting every transaction.
                        if (detail.IsNewObjectFlag)
                        {
                            output.CurrentDueAmount = output.CurrentDueAmount + detail.DisplayTotalAmount;
                        }
                        else
                        {
                            output.CurrentDueAmount = output.CurrentDueAmount + getLineBalance(detail, true);
                        }
                    }
                }
            }

            //coupons 
            string code;
            string codeDesc;
            bool systemFlag;

            // Defaults used when a unit discount exists but no market code or product discount
            // explains it.
            code = "OTHER";
            codeDesc = "Other Discount";
            systemFlag = false;

            _logger.Debug("adding coupons and discounts");
            // With a unit discount, the saving is reported under the market code when that code
            // matches the line's discount list, otherwise under the product discount id (or
            // "OTHER") marked as a system discount. The amount is unit discount × quantity; for
            // example, 2.50 × 4 is 10.00.
            if (detail.DisplayUnitDiscount > 0)
            {
                if (!string.IsNullOrEmpty(detail.MarketCode) && !string.IsNullOrEmpty(detail.ProductDiscountId) && detail.ProductDiscountList != null && detail.ProductDiscountList.MarketCode == detail.MarketCode)
                {
                    code = detail.MarketCode;
                    codeDesc = detail.MarketCode;
                    if (detail.MarketCodeInfo != null)
                    {
                        codeDesc = detail.MarketCodeInfo.Description;
                    }
                    systemFlag = false;
                }
                else
                {
                    // The discount list's description, when present, replaces the id as the
                    // description.
                    if (!string.IsNullOrEmpty(detail.ProductDiscountId))
                    {
                        code = detail.ProductDiscountId;
                        codeDesc = detail.ProductDiscountId;
                    }

                    if (detail.ProductDiscountList != null)
                    {
                        codeDesc = detail.ProductDiscountList.Description;
                    }
                    systemFlag = true;
                }
                //Coupons: SYS_PCK_DISC is the system generated disc coupon we dont need to append to this collection.
                if (detail.ProductDiscountId != "SYS_PCK_DISC")
                {
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("adding discount {0}", code);
                    }

                    // addDiscount merges by code without regard to case, so the same code on
                    // several lines adds up into one saving.
                    addDiscount(code, codeDesc, detail.DisplayUnitDiscount * detail.OrderQuantity, systemFlag, output.CouponSavings);
                }
                else
                {
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("Package discount {0} is not adding to the collection.", code);
                    }
                }
            }
            else
            {
                // With no unit discount, a market code on the line is still listed, with an amount
                // of zero or less, so the code shows even when it gave nothing.
                if (!string.IsNullOrEmpty(detail.MarketCode))
                {
                    code = detail.MarketCode;
                    codeDesc = detail.MarketCode;
                    if (detail.MarketCodeInfo != null)
                    {
                        codeDesc = detail.MarketCodeInfo.Description;
                    }
                    systemFlag = false;
                    addDiscount(code, codeDesc, detail.DisplayUnitDiscount * detail.OrderQuantity, systemFlag, output.CouponSavings);
                }
            }

            // The coupon amount is already a line amount, so it is not multiplied by quantity,
            // unlike the unit discounts.
            if (detail.DisplayCouponAmount > 0 && !string.IsNullOrEmpty(detail.CouponCode))
            {
                code = detail.CouponCode;
                codeDesc = detail.CouponCode;
                if (detail.Coupon != null)
                {
                    codeDesc = detail.Coupon.Description;
                }

                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("adding coupon {0}", code);
                }
                addDiscount(code, codeDesc, detail.DisplayCouponAmount, false, output.CouponSavings);
            }
            // Agency discounts are grouped under the fixed code "AGENCY" and marked as system
            // discounts.
            if (detail.DisplayAgencyUnitDiscount > 0)
            {
                _logger.Debug("adding coupon Agency Discount");
                addDiscount("AGENCY", "Agency Discount", detail.DisplayAgencyUnitDiscount * detail.OrderQuantity, true, output.CouponSavings);
            }
            // When free shipping came from the order's market code or coupon, the negated
            // free-ship amount is added under that code, merging with any discount already listed
            // for it.
            if (detail.OrderMaster.FreeShippingQualificationTypeString == "MARKET_CODE")
            {
                addDiscount(detail.OrderMaster.MarketCode, detail.OrderMaster.MarketCode, detail.ActualFreeShipAmount * -1, false, output.CouponSavings);
            }

            if (detail.OrderMaster.FreeShippingQualificationTypeString == "COUPON")
            {
                addDiscount(detail.OrderMaster.CouponCode, detail.OrderMaster.CouponCode, detail.ActualFreeShipAmount * -1, false, output.CouponSavings);
            }


            // The detail object is built after the summary totals, so the totals include this line
            // even if filling the detail fails later on.
            ShoppingCartOrderDetail detailOutput = new ShoppingCartOrderDetail();
            detailOutput.OrderNumber = detail.OrderNumber;
            detailOutput.OrderLineNumber = (Int16)detail.OrderLineNumber;
            detailOutput.RelatedLineNumber = (Int16)detail.RelatedLineNumber;
            detailOutput.ProductID = detail.ProductId;

            // Without a loaded product, the line's own description is used and the line is not
            // eligible for free shipping.
            if (detail.Product == null)
            {
                detailOutput.Description = detail.Description;
                detailOutput.EligibleForFreeShipping = false;
            }
            else
            {
                detailOutput.Description = detail.Product.ShortName;
                detailOutput.EligibleForFreeShipping = detail.Product.EligibleForFreeShipping;
            }
            detailOutput.Subsystem = detail.Subsystem;
            detailOutput.Quantity = (Int16)detail.OrderQuantity;
            detailOutput.UnitPrice = detail.DisplayUnitPrice;
            detailOutput.TotalAmount = detail.DisplayTotalAmount;
            detailOutput.RateCodeDescription = detail.RateCode.Description;
            detailOutput.Status = detail.LineStatusCodeString;
            // Starts at 0; fillOutputEntity's package rollup adds component prices to it.
            detailOutput.PackageUnitPrice = 0;
            detailOutput.BillMeLater = detail.IsBillMe;
            detailOutput.ShoppingCartTag = null;

            detailOutput.ProductTypeCode = detail.ProductTypeCodeString;
            detailOutput.AppealCode = detail.Appeal;
            detailOutput.PayFrequencyCode = detail.PayFrequencyCodeString;

            IProduct itemProduct = detail.Product;
            // Backordered inventory is tagged "Pre-ordered" only when the product has a preorder
            // date after today. A missing product or date (DateTime.MinValue), or a date of today
            // or earlier, gives "Backordered". For example, a date of tomorrow gives
            // "Pre-ordered".
            if (detail.Subsystem == "INV" && detail.LineStatusCodeString == "B")
            {
                if (itemProduct == null || itemProduct.InventoryProduct == null || itemProduct.InventoryProduct.PreorderAvailableDate == DateTime.MinValue || itemProduct.InventoryProduct.PreorderAvailableDate <= CALNENIX.Global.ServerDateTime.Date)
                {
                    detailOutput.ShoppingCartTag = "Backordered";
                }
                else
                {
                    detailOutput.ShoppingCartTag = "Pre-ordered";
                }
            }
            else if (detail.Subsystem == "MTG" && detail.LineStatusCodeString == "W")
            {
                detailOutput.ShoppingCartTag = "Waitlisted";
            }
            else if (detail.Subsystem == "ECD" && IsDCDPreorder(detail))
            {
                detailOutput.ShoppingCartTag = "Pre-ordered";
            }

            detailOutput.ProductURL = string.Empty;

            if (itemProduct != null)
            {
                // Non-package products get a package discount of 0.
                detailOutput.PackageDiscountPct = itemProduct.IsPackageProduct ? itemProduct.PackageDiscountPct : (decimal?)0.0M;
                IProductWebControl webProduct = itemProduct.WebControl;

                if (webProduct != null)
                {
                    // Web-enabled means e-commerce began on or before the local DateTime.Today and
                    // either has no end (DateTime.MinValue) or ends today or later.
                    detailOutput.IsProductWebEnabled = (webProduct.EcommerceBeginDate <= DateTime.Today) && (webProduct.EcommerceEndDate == DateTime.MinValue || webProduct.EcommerceEndDate >= DateTime.Today);
                    detailOutput.ShippableItem = webProduct.ShippableFlag;
                    detailOutput.ProductURL = webProduct.ProductUrl;
                }
            }

            // HasShippableItems is only ever set to true here; fillOutputEntity sets it to false
            // before the lines are converted.
            if (detailOutput.ShippableItem == true)
            {
                output.HasShippableItems = true;
            }

            detailOutput.ShipAddressID = detail.ShipAddressId;
            detailOutput.ShipAddressTypeCode = detail.ShipAddressTypeCodeString;

            ICustomerAddressDetail shipAddress = detail.ShipAddressDetailInfo;

            if (shipAddress != null)
            {
                detailOutput.ShipAddressStatusCode = shipAddress.AddressStatusCodeString;
                detailOutput.ShipAddress = shipAddress.AddressLabelWithoutAddressTypeCode;
                detailOutput.ShipAddressShort = shipAddress.AddressLabelWithoutAddressTypeCodeAndStreet;
            }

            detailOutput.ShipMasterCustomerID = detail.ShipMasterCustomerId;
            detailOutput.ShipSubCustomerID = (Int16)detail.ShipSubCustomerId;

            ICustomer shipToCustomer = detail.ShipCustomer;

            if (shipToCustomer != null)
            {
                detailOutput.ShipCustomerName = shipToCustomer.LastFirstName;
            }

            // To show the ship-to customer's name on the address, the shared address object's
            // label name is swapped, the formatted label is read, and the old name is put back.
            // The restore must follow the read, or the address object would keep the customer's
            // name.
            if (affiliateManagement == true && shipToCustomer != null && shipAddress != null && shipToCustomer.LabelName != shipAddress.LabelName)
            {
                string customerLine;
                customerLine = shipAddress.LabelName;
                shipAddress.LabelName = shipToCustomer.LabelName;
                detailOutput.ShipAddress = shipAddress.AddressLabelWithoutAddressTypeCode;
                shipAddress.LabelName = customerLine;
            }

            // Cart-item extras are read only when completedOrder is explicitly false; null skips
            // them.
            if (completedOrder == false)
            {
                _logger.Debug("retrieving DeliveryMethodCode & other properties from shopping cart");
                IWebShoppingCartItem cartItem = getCartItem(detail.WebShoppingCartItemId);

                if (cartItem != null)
                {
                    detailOutput.DeliveryMethodCode = cartItem.DeliveryMethodCode;
                    detailOutput.UmbrellaProductID = cartItem.UmbrellaOptionProductId;
                    detailOutput.SegmentName = cartItem.SegmentName;
                    detailOutput.SegmentQualifier1 = cartItem.SegmentQualifier1;

                    // Member savings add list minus member price for each converted line that has
                    // a cart item, once per line and not per unit. For example, 120 and 100 add
                    // 20; a member price above list adds nothing.
                    decimal amount = cartItem.ListPrice - cartItem.MemberPrice;
                    if (amount > 0)
                    {
                        output.MemberSavingsAmount = output.MemberSavingsAmount + amount;
                    }
                }
            }

            _logger.Debug("filling subsystem specific info. First check umbrella product before looking for subystem here");

            // Umbrella option labels are built only when exactly one option row links the umbrella
            // product to this product.
            if (detailOutput.UmbrellaProductID > 0)
            {
                IProductOptions umbrellaParameters;
                umbrellaParameters = (IProductOptions)GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.ProductInfo, "ProductOptions");
                umbrellaParameters.Filter.Add("ProductId", detailOutput.UmbrellaProductID.ToString());
                umbrellaParameters.Filter.Add("OptionProductId", detailOutput.ProductID.ToString());
                umbrellaParameters.Fill();

                // Each label is "Code: Subcode" when a subcode description exists, otherwise just
                // the code description.
                if (umbrellaParameters.Count == 1)
                {
                    if (!string.IsNullOrEmpty(umbrellaParameters[0].ProductOption1Subcode.Description))
                    {
                        detailOutput.UmbrellaOption1 = umbrellaParameters[0].ProductOption1Code.Description + ": " + umbrellaParameters[0].ProductOption1Subcode.Description;
                    }
                    else
                    {
                        detailOutput.UmbrellaOption1 = umbrellaParameters[0].ProductOption1Code.Description;
                    }

                    if (!string.IsNullOrEmpty(umbrellaParameters[0].ProductOption2Subcode.Description))
                    {
                        detailOutput.UmbrellaOption2 = umbrellaParameters[0].ProductOption2Code.Description + ": " + umbrellaParameters[0].ProductOption2Subcode.Description;
                    }
                    else
                    {
                        detailOutput.UmbrellaOption2 = umbrellaParameters[0].ProductOption2Code.Description;
                    }
                }
            }

            // Membership lines get cycle dates unless the membership group's record type is
            // "DONATION"; completed online-access memberships also get their content URL.
            if (detail.Subsystem == "MBR")
            {
                _logger.Debug("adding membership information");

                if (itemProduct != null)
                {
                    if (itemProduct.MembershipProduct == null || itemProduct.MembershipProduct.MembershipGroupDetail == null || itemProduct.MembershipProduct.MembershipGroupDetail.RecordTypeCodeString != "DONATION")
                    {
                        detailOutput.BeginDate = detail.CycleBeginDate;
                        detailOutput.EndDate = detail.CycleEndDate;
                    }

                    if (completedOrder == true && itemProduct.ProductClassCodeString == "ONLINE_ACCESS" && itemProduct.MembershipProduct != null)
                    {
                        detailOutput.OnlineContentURL = itemProduct.MembershipProduct.OnlineContentURL;
                    }
                }


                // addMembershipSubscriptions reads saved order subscriptions for saved lines, or
                // opted-in cart benefit rows for new lines.
                addMembershipSubscriptions(detail.IsNewObjectFlag, detail.WebShoppingCartItemId, detail.OrderNumber, detail.OrderLineNumber, detailOutput.Components);

            }
            else if (detail.Subsystem == "MTG" && itemProduct != null)
            {
                IMeetingProduct meetingDetails;
                meetingDetails = itemProduct.MeetingProduct;

                if (meetingDetails != null)
                {
                    detailOutput.BeginDate = meetingDetails.StartDate;
                    detailOutput.EndDate = meetingDetails.EndDate;

                    // A failure in the cache lookup is logged and swallowed, leaving time zone and
                    // location empty, so one bad meeting does not stop the summary.
                    try
                    {
                        // The product id and the list rate structure are split into arrays because
                        // the cache call takes lists; base currency is passed as both currencies.
                        ITmarWebProductViewList meetingView = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(detail.ProductId.ToString().Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), ProductHelpers.ListRateStructure.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), ProductHelpers.BaseCurrency, ProductHelpers.BaseCurrency, ProductHelpers.ListRateStructure, ProductHelpers.MemberRateStructure);
                        if (meetingView != null && meetingView.Count > 0)
                        {
                            ITmarWebProductView item = meetingView[0];
                            detailOutput.TimeZoneId = item.TimeZoneId;
                            detailOutput.FacilityAddress = item.FacilityAddress;
                            detailOutput.MeetingLocation = item.MeetingLocation;
                        }
                    }
                    catch (Exception)
                    {
                        _logger.Error("Error in ShoppingCartHelper.ConvertOrderDetail. Cannot GetWebEnabledProductsWithPriceFromCache");
                    }

                    // Hotel reservations are offered only on completed orders.
                    if (completedOrder == true)
                    {
                        detailOutput.AllowHotelReservation = detail.CanCreateHotelReservationBridge;
                    }

                    if (detail.ParentDetail != null)
                    {
                        detailOutput.ParentProductID = detail.ParentDetail.ProductId;
                    }
                }
            }
            else if (detail.Subsystem == "SUB" && itemProduct != null)
            {
                detailOutput.BeginDate = detail.CycleBeginDate;
                detailOutput.EndDate = detail.CycleEndDate;
            }
            else if (detail.Subsystem == "ECD" && itemProduct != null && itemProduct.DCDFiles.Count > 0)
            {
                _logger.Debug("adding digital content file information");
                foreach (IDigitalContentDeliverySetup file in itemProduct.DCDFiles)
                {

                    // A file is listed when it is valid today, or is future-dated on a preorder
                    // line, and has no end date (DateTime.MinValue) or ends today or later.
                    if ((file.ValidFrom.Date <= App.ServerDateTime.Date || (file.ValidFrom.Date > App.ServerDateTime.Date && IsDCDPreorder(detail))) && (file.ValidTo == DateTime.MinValue || file.ValidTo.Date >= App.ServerDateTime.Date))
                    {
                        addDCDFile(detailOutput.DCDFiles, file);
                    }
                }

            }
            else if (detail.Subsystem == "MISC")
            {
                if (detail.AwardNominee != null)
                {
                    detailOutput.NomineeLastFirstName = detail.AwardNominee.NomineeLastFirstName;
                }
            }
            else if (detail.Subsystem == "FND")
            {
                if (detail.OrderFundRaisingDetail != null)
                {
                    detailOutput.TributeTypeCode = detail.OrderFundRaisingDetail.TributeTypeCodeString;
                    detailOutput.InTributeToDesc = detail.OrderFundRaisingDetail.InTributeToDescription;
                    detailOutput.RecurringGiftFlag = detail.OrderFundRaisingDetail.RecurringGiftFlag;
                    // This overrides the pay frequency copied earlier: recurring gifts use the
                    // gift frequency, other gifts the pledge payment frequency.
                    detailOutput.PayFrequencyCode = detail.OrderFundRaisingDetail.RecurringGiftFlag ? detail.OrderFundRaisingDetail.GiftFrequencyCode.Code : detail.OrderFundRaisingDetail.PledgePaymentFrequencyCode.Code;
                    detailOutput.PledgePeriods = detail.OrderFundRaisingDetail.PledgePeriods;
                    detailOutput.AnonymousFlag = detail.OrderFundRaisingDetail.AnonymousFlag;
                    detailOutput.ListDonorAs = detail.OrderFundRaisingDetail.ListDonorAs;
                    detailOutput.MatchingGiftEmployer = detail.OrderFundRaisingDetail.MatchingGiftCompanyName;
                    detailOutput.MatchingGiftEmployee = detail.OrderFundRaisingDetail.MatchingGiftEmployeeName;
                }
            }

            // The PayPal option is hidden exactly when the line is not eligible for it.
            detailOutput.HidePaypalOption = !detail.IsEligibleForPaypalPaymentOption;

            detailOutput.IsDonationProduct = (detail.Subsystem == "FND" || (detail.Product != null && detail.Product.IsDonationFlag)) ? true : false;

            // A ship-via code is shown only when the "ORD"/"SHIP_VIA" application code is
            // available to the web; the first such code among converted lines also becomes the
            // order-level code.
            if (!string.IsNullOrEmpty(detail.ShipViaCodeString))
            {
                _logger.Debug("this line has shipvia. add it to output only if the code web-enabled");
                IApplicationCode shipViaCode;
                shipViaCode = ApplicationDataCache.get_ApplicationCode("ORD", "SHIP_VIA", detail.ShipViaCodeString);
                if (shipViaCode != null && shipViaCode.AvailableToWebFlag)
                {
                    if (string.IsNullOrEmpty(output.ShipViaCode))
                    {
                        output.ShipViaCode = detail.ShipViaCodeString;
                    }
                    detailOutput.ShipViaCode = detail.ShipViaCodeString;
                    detailOutput.ShipViaDescription = detail.ShipViaCode.Description;
                }
                else
                {
                    _logger.Warn("ship via code {0} is not web enabled", detail.ShipViaCodeString);
                }
            }

            detailOutput.QuestionnaireExist = detail.QuestionnaireExist;
            // Component lines of type "IC" under this line are added as components or as digital
            // files; detail.Container is cast to IOrderDetails for that.
            addComponentsForLine(detail.OrderLineNumber, (IOrderDetails)detail.Container, detailOutput);
            return detailOutput;
        }

        /// <summary>
        /// A digital line counts as a preorder when the product has digital setup with at least one
        /// file, its preorder date is today or later, and even its earliest file becomes valid only
        /// after today. For example, preorder date today and earliest file tomorrow gives true; any
        /// file valid today gives false.
        /// </summary>
        private static bool IsDCDPreorder(IOrderDetail detail)
        {
            if (detail.Product == null) return false;
            if (detail.Product.DCDProduct == null) return false;
            if (detail.Product.DCDProductInfo == null) return false;
            if (detail.Product.DCDProductInfo.DCDFiles == null || detail.Product.DCDProductInfo.DCDFiles.Count == 0) return false;

            // Walks the files by index and takes the earliest ValidFrom through OrderBy and First;
            // the count check above makes First safe from an empty list.
            var oldestLiveDate = Enumerable.Range(0, detail.Product.DCDProductInfo.DCDFiles.Count)
                          .Select(i => new { IDx = i, file = detail.Product.DCDProductInfo.DCDFiles[i] })
                          .OrderBy(a => a.file.ValidFrom).Select(a => a.file.ValidFrom).First();

            return detail.Product.DCDProduct.PreorderAvailableDate >= CALNENIX.Global.ServerDateTime.Date && oldestLiveDate > CALNENIX.Global.ServerDateTime.Date;
        }


        /// <summary>
        /// Adds a component only when productID parses as a long; other ids are logged but not
        /// added.
        /// </summary>
        internal static void addComponent(EntityCollection<ShoppingCartOrderComponent> components, string productID, string description)
        {
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("adding component {0} to output", productID.ToString());
            }

            if (components == null)
            {
                components = new EntityCollection<ShoppingCartOrderComponent>();
            }

            long productIDNumber;
            if (long.TryParse(productID, out productIDNumber))
            {
                ShoppingCartOrderComponent component = new ShoppingCartOrderComponent();
                component.ProductID = productIDNumber;
                component.Description = description;
                components.Add(component);
            }
        }

        /// <summary>
        /// Unpacks a delivery setup into the overload below, keeping its document title.
        /// </summary>
        internal static void addDCDFile(EntityCollection<ShoppingCartOrderDCDFile> DCDFiles, IDigitalContentDeliverySetup dcdFile)
        {
            addDCDFile(DCDFiles, dcdFile.FileId, dcdFile.FileName, dcdFile.DocumentTitle, dcdFile.DisplayCopyrightFlag, dcdFile.CopyrightText);
        }

        internal static void addDCDFile(EntityCollection<ShoppingCartOrderDCDFile> DCDFiles, long fileId, string fileName, string documentTitle, bool displayCopyrightFlag, string copyrightText)
        {
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("adding DCD File {0} to outuput", fileId.ToString());
            }

            if (DCDFiles == null)
            {
                DCDFiles = new EntityCollection<ShoppingCartOrderDCDFile>();
            }

            ShoppingCartOrderDCDFile file = new ShoppingCartOrderDCDFile();
            file.DCDFileId = fileId;
            file.DCDFileName = fileName;
            file.DCDFileTitle = documentTitle;

            if (displayCopyrightFlag && !string.IsNullOrEmpty(copyrightText))
            {
                file.CopyrightText = copyrightText;
            }

            DCDFiles.Add(file);
        }

        /// <summary>
        /// Ids of 0 or less return null without a query; otherwise the cart item is returned only
        /// when exactly one row matches.
        /// </summary>
        internal static IWebShoppingCartItem getCartItem(long webShoppingCartItemId)
        {
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("retrieving web shopping cart item for ID {0}", webShoppingCartItemId.ToString());
            }

            if (webShoppingCartItemId > 0)
            {
                IWebShoppingCartItems cartItems;
                cartItems = (IWebShoppingCartItems)GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");

                cartItems.Fill(webShoppingCartItemId);
                if (cartItems.Count == 1)
                {
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("Found web shopping cart item for id {0}: productId={1}, productCode={2}", webShoppingCartItemId, cartItems[0].ProductId, cartItems[0].ProductCode);
                    }
                    return cartItems[0];
                }
            }

            return null;
        }

        /// <summary>
        /// Merges a saving into the list by code without regard to case. For example, "SAVE10" for
        /// 5 then "save10" for 3 give one "SAVE10" entry of 8. The first entry's description and
        /// system flag are kept.
        /// </summary>
        internal static void addDiscount(string code, string description, decimal amount, bool systemFlag, EntityCollection<CouponDetail> discounts)
        {
            CouponDetail existingdiscount;
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("adding discount code {0} to outuput", code);
            }
            existingdiscount = discounts.Cast<CouponDetail>().Where(discount => discount.Code.ToLower() == code.ToLower()).FirstOrDefault();
            if (existingdiscount == null)
            {
                existingdiscount = new CouponDetail();
                existingdiscount.Code = code;
                existingdiscount.Description = description;
                existingdiscount.Amount = amount;
                existingdiscount.SystemFlag = systemFlag;
                discounts.Add(existingdiscount);
            }
            else
                existingdiscount.Amount = existingdiscount.Amount + amount;
        }


        /// <summary>
        /// Chooses a credit-card receipt type from the receipt's batch. Details in the requested
        /// currency are tried first, then the others; the first whose receipt type accepts the card
        /// number sets both receipt type and currency. Missing inputs or no match leave the receipt
        /// unchanged.
        /// </summary>
        internal static void SetReceiptTypeByCard(IARReceipt receipt, string creditCardNumber, string currencyCode)
        {
            if (receipt != null && !string.IsNullOrEmpty(creditCardNumber) && !string.IsNullOrEmpty(currencyCode) && receipt.BatchInfo != null)
            {
                _logger.Debug("finding receipt type by portal currency first");
                foreach (IARBatchDetail detail in receipt.BatchInfo.Details.Cast<IARBatchDetail>().Where(detail => detail.CurrencyCodeString == currencyCode).ToList())
                {
                    if (IsValidCreditCardReceiptType(detail.ReceiptTypeInfo, creditCardNumber))
                    {
                        receipt.ReceiptTypeCodeString = detail.ReceiptTypeCodeString;
                        receipt.CurrencyCode = detail.CurrencyCodeString;
                        return;
                    }
                }

                _logger.Debug("portal currency credit card receipt does not exist. Use other currency.");
                foreach (IARBatchDetail detail in receipt.BatchInfo.Details.Cast<IARBatchDetail>().Where(detail => detail.CurrencyCodeString != currencyCode).ToList())
                {
                    if (IsValidCreditCardReceiptType(detail.ReceiptTypeInfo, creditCardNumber))
                    {
                        receipt.ReceiptTypeCodeString = detail.ReceiptTypeCodeString;
                        receipt.CurrencyCode = detail.CurrencyCodeString;
                        return;
                    }
                }
            }
        }

        /// <summary>
        /// True only for a loaded receipt type that is flagged as a credit-card type and that
        /// accepts this card number.
        /// </summary>
        internal static bool IsValidCreditCardReceiptType(IARReceiptType receiptType, string creditCardNumber)
        {
            return (receiptType != null && receiptType.CreditCardReceiptFlag && receiptType.IsCreditCardNumberValidForReceiptType(creditCardNumber));
        }

        /// <summary>
        /// Copies shared payment fields onto the receipt and returns false for a null receipt or
        /// when the card of record cannot be set; otherwise true. Customer ids change only when
        /// supplied and different, and a sub id is applied only together with its master id.
        /// </summary>
        internal static bool setGenericReceipInfo(IARReceipt receipt, string BillMasterCustomerId, int? BillSubCustomerId, string PayorMasterCustomerId, int? PayorSubCustomerId, string ReceiptType, string ReceiptCurrency, bool? UseCreditCardOnFile, string Cvv2, long CustomerCreditCardProfileId)
        {
            string ccmessage;
            IApplicationExchangeRate exchangeRate;
            if (receipt != null)
            {
                if (!string.IsNullOrEmpty(BillMasterCustomerId))
                {
                    if (receipt.BillMasterCustomerId != BillMasterCustomerId)
                    {
                        receipt.BillMasterCustomerId = BillMasterCustomerId;
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("setting BillMasterCustomerId on receipt to {0}", BillMasterCustomerId);
                        }
                    }
                    if (BillSubCustomerId.HasValue && receipt.BillSubCustomerId != BillSubCustomerId.Value)
                    {
                        receipt.BillSubCustomerId = BillSubCustomerId.Value;
                    }
                }
                if (!string.IsNullOrEmpty(PayorMasterCustomerId))
                {
                    if (receipt.MasterCustomerId != PayorMasterCustomerId)
                    {
                        receipt.MasterCustomerId = PayorMasterCustomerId;
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("setting PayorMasterCustomerId on receipt to {0}", PayorMasterCustomerId);
                        }
                    }
                    if (PayorSubCustomerId.HasValue && receipt.SubCustomerId != PayorSubCustomerId.Value)
                    {
                        receipt.SubCustomerId = PayorSubCustomerId.Value;
                    }
                }

                if (UseCreditCardOnFile == true || CustomerCreditCardProfileId > 0)
                {
                    // Card on file or an explicit card profile: the receipts container's
                    // SetCreditCardOfRecordForWeb must succeed before RetrieveCreditCardOfRecord.
                    // On failure the method returns false, and customer ids already set above stay
                    // on the receipt.
                    _logger.Debug("retrieving CreditCardOfRecord");
                    ccmessage = string.Empty;

                    //set creditcardofrecord it came from website
                    if (!((IARReceipts)receipt.Container).SetCreditCardOfRecordForWeb(CustomerCreditCardProfileId))
                    {
                        return false;
                    }

                    // The message from RetrieveCreditCardOfRecord is only logged; it does not
                    // change the result.
                    ccmessage = receipt.RetrieveCreditCardOfRecord(CustomerCreditCardProfileId);
                    if (!string.IsNullOrEmpty(ccmessage) && _logger.IsDebugEnabled)
                    {
                        _logger.Debug("message from receipt.RetrieveCreditCardOfRecord is: {0}", ccmessage);
                    }
                }
                else
                {
                    // if using credit card on file, the receipt type comes from the credit card. respect that.

                    if (!string.IsNullOrEmpty(ReceiptType))
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("setting ReceiptTypeCode on receipt to {0}", ReceiptType);
                        }
                        receipt.ReceiptTypeCodeString = ReceiptType;
                    }
                }

                // CVV2 is set in both branches, so it can be given with a card on file.
                if (!string.IsNullOrEmpty(Cvv2))
                {
                    receipt.Cvv2Number = Cvv2;
                }

                if (receipt.BatchDetailInfo != null)
                {
                    // When authorization is skipped for this payment handler, the batch is marked
                    // as settled, with its read-only lock lifted first.
                    if (receipt.BatchInfo != null && skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
                    {
                        receipt.BatchInfo.set_ReadOnly("CCSettledFlag", false);
                        receipt.BatchInfo.CCSettledFlag = true;
                        // Asterisks are removed from the card reference; for example, "****1111"
                        // becomes "1111".
                        receipt.CCReferenceDecrypted = receipt.CCReferenceDecrypted.Replace("*", string.Empty);
                        _logger.Debug("setting CCSettledFlag on batch to True");
                    }
                }

                // NOTE: web services don't always set/validate receipt currency automatically which may result into order save issues.

                if (!string.IsNullOrEmpty(ReceiptCurrency) && receipt.CurrencyCode != ReceiptCurrency.ToUpper() && receipt.CurrencyCodeList.Contains(ReceiptCurrency.ToUpper()))
                {
                    // The currency changes only when the upper-cased code differs from the current
                    // one and is in the receipt's allowed list. The exchange rate is from base
                    // currency at server time; without a rate, Xrate keeps its value.
                    receipt.CurrencyCode = ReceiptCurrency.ToUpper();
                    exchangeRate = ApplicationDataCache.get_ExchangeRate(ProductHelpers.BaseCurrency, ReceiptCurrency, App.ServerDateTime);
                    if (exchangeRate != null)
                    {
                        receipt.Xrate = exchangeRate.Xrate;
                    }
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("setting ReceiptCurrency on receipt to {0}", ReceiptCurrency.ToUpper());
                    }
                }
                return true;


            }
            else
            {
                return false;
            }

        }


        /// <summary>
        /// Copies card and billing data onto the receipt, skipping empty values, so an empty
        /// argument never clears an existing value. A null receipt does nothing.
        /// </summary>
        internal static void setCreditCardReceipInfo(IARReceipt receipt, string CreditCardNumber, string Cvv2, Int16? ExpirationMonth, Int16? ExpirationYear, string PayorName, string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode, string EmailAddress, string PhoneNumber, string IPAddress)
        {
            if (receipt != null)
            {
                if (!string.IsNullOrEmpty(CreditCardNumber))
                {
                    // The log line prints the receipt's partial account number, not the full card
                    // number just set.
                    receipt.CCReferenceDecrypted = CreditCardNumber;
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("setting CreditCardNumber on receipt to {0}", receipt.PartialCCAccountNumber);
                    }
                }
                if (!string.IsNullOrEmpty(Cvv2))
                {
                    receipt.Cvv2Number = Cvv2;
                }
                if (ExpirationMonth != null && ExpirationYear != null)
                {
                    // The expiry is the last day of the given month, made by adding a month to the
                    // first and going back a day; for example, month 4 gives day 30. A month
                    // outside 1 to 12 makes the DateTime constructor throw
                    // ArgumentOutOfRangeException.
                    receipt.CCExpirationDate = new DateTime((int)ExpirationYear, (int)ExpirationMonth, 1).AddMonths(1).AddDays(-1);
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("setting CCExpirationDate on receipt to {0}", receipt.CCExpirationDate.ToString());
                    }
                }

                if (!string.IsNullOrEmpty(PayorName))
                {
                    receipt.CCName = PayorName;
                }
                // Billing address values go into the receipt's CC address fields.
                if (!string.IsNullOrEmpty(BillingAddressCountryCode))
                {
                    receipt.CCCountryCode = BillingAddressCountryCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCountryCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCountryCode);
                }
                if (!string.IsNullOrEmpty(BillingAddressStreet))
                {
                    receipt.CCAddress1 = BillingAddressStreet;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressStreet);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCAddress1);
                }
                if (!string.IsNullOrEmpty(BillingAddressCity))
                {
                    // City, state and postal code are unlocked with set_ReadOnly before
                    // assignment; the other fields here are assigned directly.
                    receipt.set_ReadOnly("CCCity", false);
                    receipt.CCCity = BillingAddressCity;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCity);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCity);
                }
                if (!string.IsNullOrEmpty(BillingAddressState))
                {
                    receipt.set_ReadOnly("CCState", false);
                    receipt.CCState = BillingAddressState;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressState);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCState);
                }
                if (!string.IsNullOrEmpty(BillingAddressPostalCode))
                {
                    receipt.set_ReadOnly("CCPostalCode", false);
                    receipt.CCPostalCode = BillingAddressPostalCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressPostalCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCPostalCode);
                }
                if (!string.IsNullOrEmpty(EmailAddress))
                {
                    receipt.EmailAddress = EmailAddress;

                }
                if (!string.IsNullOrEmpty(PhoneNumber))
                {
                    receipt.PhoneNumber = PhoneNumber;
                }
                if (!string.IsNullOrEmpty(IPAddress))
                {
                    receipt.IPAddress = IPAddress;
                }
            }
        }

        /// <summary>
        /// Copies eCheck and billing data onto the receipt, skipping empty values. The receipt must
        /// not be null, because it is used without a check. Payer name and address share the CC
        /// fields used by the card path.
        /// </summary>
        internal static void setEcheckReceipInfo(IARReceipt receipt, string BankRoutingNumber, string BankAccountNumber, string PersonalIDType, string DriversLicenseNumber, string DriversLicenseState, string FederalTaxId, DateTime? DateOfBirth, string CheckType, string CheckNumber, string CustomerName, string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode, string EmailAddress, string PhoneNumber, string IPAddress)
        {
            {
                // Bank routing and account numbers are stored as given; getPartialNumber later
                // shows only the last four digits of the account.
                if (!string.IsNullOrEmpty(BankRoutingNumber))
                {
                    receipt.BankRoutingNumber = BankRoutingNumber;
                }
                if (!string.IsNullOrEmpty(BankAccountNumber))
                {
                    receipt.BankAccountNumber = BankAccountNumber;
                }
                if (!string.IsNullOrEmpty(PersonalIDType))
                {
                    receipt.PersonalIdentifier = PersonalIDType;
                }
                if (!string.IsNullOrEmpty(DriversLicenseNumber))
                {
                    receipt.DriversLicenseNumber = DriversLicenseNumber;
                }
                if (!string.IsNullOrEmpty(DriversLicenseState))
                {
                    receipt.DriversLicenseStateCode = DriversLicenseState;
                }
                if (!string.IsNullOrEmpty(FederalTaxId))
                {
                    receipt.FederalTaxId = FederalTaxId;
                }
                if (DateOfBirth != null && DateOfBirth.HasValue)
                {
                    receipt.BirthDate = DateOfBirth.Value;
                }
                // The check type is always written: the given code, or "P" when none is supplied.
                if (!string.IsNullOrEmpty(CheckType))
                {
                    receipt.CheckTypeCodeString = CheckType;
                }
                else
                {
                    receipt.CheckTypeCodeString = "P";
                }
                if (!string.IsNullOrEmpty(CheckNumber))
                {
                    receipt.CheckReference = CheckNumber;
                }
                if (!string.IsNullOrEmpty(EmailAddress))
                {
                    receipt.EmailAddress = EmailAddress;
                }
                if (!string.IsNullOrEmpty(PhoneNumber))
                {
                    receipt.PhoneNumber = PhoneNumber;
                }
                if (!string.IsNullOrEmpty(IPAddress))
                {
                    receipt.IPAddress = IPAddress;
                }
                // The customer name goes into the same field as the card holder name.
                if (!string.IsNullOrEmpty(CustomerName))
                {
                    receipt.CCName = CustomerName;
                }
                if (!string.IsNullOrEmpty(BillingAddressCountryCode))
                {
                    receipt.CCCountryCode = BillingAddressCountryCode;
                }
                if (!string.IsNullOrEmpty(BillingAddressStreet))
                {
                    receipt.CCAddress1 = BillingAddressStreet;
                }
                if (!string.IsNullOrEmpty(BillingAddressCity))
                {
                    receipt.set_ReadOnly("CCCity", false);
                    receipt.CCCity = BillingAddressCity;
                }
                if (!string.IsNullOrEmpty(BillingAddressState))
                {
                    receipt.set_ReadOnly("CCState", false);
                    receipt.CCState = BillingAddressState;
                }
                if (!string.IsNullOrEmpty(BillingAddressPostalCode))
                {
                    receipt.set_ReadOnly("CCPostalCode", false);
                    receipt.CCPostalCode = BillingAddressPostalCode;
                }
            }
        }

        /// <summary>
        /// Copies PayPal identifiers and billing data onto the receipt, skipping empty values; a
        /// null receipt does nothing.
        /// </summary>
        internal static void setPayPalReceipInfo(IARReceipt receipt, string PayPalToken, string PaypalPayorId, string PaypalTransactionId, string PayorName, string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode, string EmailAddress, string PhoneNumber, string IPAddress)
        {
            if (receipt != null)
            {
                // The token value is not written to the log, unlike the payer and transaction ids.
                if (!string.IsNullOrEmpty(PayPalToken))
                {
                    receipt.PaypalToken = PayPalToken;
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("setting PayPal Token on receipt");
                    }
                }
                if (!string.IsNullOrEmpty(PaypalPayorId))
                {
                    receipt.PaypalPayorId = PaypalPayorId;
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("setting PayPal PaypalPayorId receipt to {0}", receipt.PaypalPayorId);
                    }
                }
                if (!string.IsNullOrEmpty(PaypalTransactionId))
                {
                    receipt.PaypalTransactionId = PaypalTransactionId;
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("setting PayPal PaypalTransactionId on receipt to {0}", PaypalTransactionId);
                    }
                }

                if (!string.IsNullOrEmpty(PayorName))
                {
                    receipt.CCName = PayorName;
                }
                if (!string.IsNullOrEmpty(BillingAddressCountryCode))
                {
                    receipt.CCCountryCode = BillingAddressCountryCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCountryCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCountryCode);
                }
                if (!string.IsNullOrEmpty(BillingAddressStreet))
                {
                    receipt.CCAddress1 = BillingAddressStreet;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressStreet);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCAddress1);
                }
                if (!string.IsNullOrEmpty(BillingAddressCity))
                {
                    receipt.set_ReadOnly("CCCity", false);
                    receipt.CCCity = BillingAddressCity;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressCity);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCCity);
                }
                if (!string.IsNullOrEmpty(BillingAddressState))
                {
                    receipt.set_ReadOnly("CCState", false);
                    receipt.CCState = BillingAddressState;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressState);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCState);
                }
                if (!string.IsNullOrEmpty(BillingAddressPostalCode))
                {
                    receipt.set_ReadOnly("CCPostalCode", false);
                    receipt.CCPostalCode = BillingAddressPostalCode;
                    _logger.Debug("setting BillingAddressStreet on receipt to {0}", BillingAddressPostalCode);
                    _logger.Debug("BillingAddressStreet on receipt is {0}", receipt.CCPostalCode);
                }
                if (!string.IsNullOrEmpty(EmailAddress))
                {
                    receipt.EmailAddress = EmailAddress;

                }
                if (!string.IsNullOrEmpty(PhoneNumber))
                {
                    receipt.PhoneNumber = PhoneNumber;
                }
                if (!string.IsNullOrEmpty(IPAddress))
                {
                    receipt.IPAddress = IPAddress;
                }
            }
        }

        /// <summary>
        /// True only when the global authorization setting is exactly "OFF" and the handler's
        /// "PAYMENT HANDLER SERVER" parameter equals "TEST" in any case. For example, "OFF" with
        /// "test" gives true, and "off" gives false.
        /// </summary>
        public static bool skipAuthorization(string paymentHandler)
        {
            if (ProductHelpers.CreditCardAuthorization.Equals("OFF") && !string.IsNullOrEmpty(paymentHandler))
            {
                // Interface parameters are read per payment handler, so one handler can be in test
                // mode while others are not.
                string serverFlag = InterfaceParameters.GetParamValue(paymentHandler, "PAYMENT HANDLER SERVER");
                return (!string.IsNullOrEmpty(serverFlag) && serverFlag.ToUpper() == "TEST");
            }
            else
            {
                return false;
            }

        }

        /// <summary>
        /// Authorizes the first receipt in the collection. When the payer or bill-to id is empty,
        /// it is taken from the first transaction. In test mode a placeholder authorization is set
        /// and the receipt is marked "A". Otherwise one failed attempt is retried once, after
        /// answering its validation issues, unless the failure is a card decline. Saving the card
        /// of record may fail without undoing the authorization.
        /// </summary>
        /// <summary>The responses given as entities of another model.</summary>
        internal static bool authorizeReceipt<T>(IARReceipts receipts, bool saveIfSuccessful, bool saveCreditCardOfRecord, EntityCollection<T> additionalIssueResponses) where T : Milerel.DataServices.Common.Interfaces.BusinessEntity
        {
            // The responses are converted into the shared response type with AddAs; a null
            // argument leaves an empty collection, which the overload below treats like no
            // responses.
            var responses = new EntityCollection<ValidationIssueResponse>();
            if (additionalIssueResponses != null) responses.AddAs(additionalIssueResponses);
            return authorizeReceipt(receipts, saveIfSuccessful, saveCreditCardOfRecord, responses);
        }

        /// <summary>
        /// Only the first receipt of the collection is prepared and authorized; a null or empty
        /// collection logs an error and returns false.
        /// </summary>
        internal static bool authorizeReceipt(IARReceipts receipts, bool saveIfSuccessful, bool saveCreditCardOfRecord, EntityCollection<ValidationIssueResponse> additionalIssueResponses)
        {
            if (receipts == null || receipts.Count == 0)
            {
                _logger.Error("cannot authorize receipt. Collection is empty");
                return false;
            }

            // A missing bill-to customer is taken from the first transaction, together with its
            // sub id.
            if (string.IsNullOrEmpty(receipts[0].BillMasterCustomerId) && receipts[0].Transactions.Count > 0)
            {
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Bill Master Customer ID is empty. using one from receipt transaction {0}", receipts[0].Transactions[0].BillMasterCustomerId);
                }
                receipts[0].BillMasterCustomerId = receipts[0].Transactions[0].BillMasterCustomerId;
                receipts[0].BillSubCustomerId = receipts[0].Transactions[0].BillSubCustomerId;
            }

            // A missing payer is also filled from the first transaction's bill-to customer, so
            // payer and bill-to then match.
            if (string.IsNullOrEmpty(receipts[0].MasterCustomerId) && receipts[0].Transactions.Count > 0)
            {
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Payor Master Customer ID is empty. using one from receipt transaction {0}", receipts[0].Transactions[0].BillMasterCustomerId);
                }
                receipts[0].MasterCustomerId = receipts[0].Transactions[0].BillMasterCustomerId;
                receipts[0].SubCustomerId = receipts[0].Transactions[0].BillSubCustomerId;
            }

            // In test mode no real authorization is attempted.
            if (receipts[0].BatchDetailInfo != null && skipAuthorization(receipts[0].BatchDetailInfo.PaymentHandlerString))
            {
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("skipping credit card / ECHECK authorization. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                }

                receipts[0].set_ReadOnly("CCAuthorization", false);
                // The fixed placeholder can only be written once the read-only lock on
                // CCAuthorization has been lifted.
                receipts[0].CCAuthorization = "123456";
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("set dummy authorization {0}", receipts[0].CCAuthorization);
                }

                // With saveIfSuccessful the result is the save's result; otherwise the receipt is
                // changed in memory only.
                receipts[0].ReceiptStatusCodeString = "A";
                if (saveIfSuccessful)
                {
                    return receipts.Save();
                }
                else
                {
                    return true;
                }
            }
            else
            {
                // authorizeCreditOrEcheck saves as part of authorizing when saveIfSuccessful is
                // true.
                bool authorized = authorizeCreditOrEcheck(receipts, saveIfSuccessful);

                if (!authorized)
                {
                    _logger.Debug("credit card authorization failed. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                    // A second attempt is prepared when SetDefaultResponses returns true or the
                    // caller supplied responses; SetResponses then applies the caller's answers to
                    // the receipt issues.
                    if (ValidationHelpers.SetDefaultResponses(receipts.ValidationIssues) || (additionalIssueResponses != null && additionalIssueResponses.Count > 0))
                    {
                        ValidationHelpers.SetResponses(receipts.ValidationIssues, additionalIssueResponses);
                        _logger.Debug("trying credit card authorization the second time. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                        // The retry is skipped when any issue's runtime type is named
                        // "CreditCardAuthorizationFailedIssue", which is matched by type name, not
                        // by type.
                        if (receipts.ValidationIssues.Cast<IIssue>().All(item => item.GetType().Name != "CreditCardAuthorizationFailedIssue"))
                        {
                            authorized = authorizeCreditOrEcheck(receipts, saveIfSuccessful);
                        }
                    }
                }

                // The card of record is saved only after a successful authorization, when
                // requested, and when the receipt has a card reference.
                if (authorized && saveCreditCardOfRecord != false)
                {
                    if (!string.IsNullOrEmpty(receipts[0].CCReference))
                    {
                        // this is needed to save the credit cards of records changed by wep ordering.
                        // we are not worried about throwing OnFailException so using suppress (Like PaymentView) so that this exception is ignored.
                        try
                        {
                            // Any exception from the save is caught and logged as a warning, and
                            // the authorization result is returned as it is.
                            receipts[0].SaveCreditCardOfRecord();
                        }
                        catch
                        {
                            _logger.Warn("error encountered while saving credit card of record for receipt number: {0}. Did not threw exception as card has already authorized", receipts[0].ReceiptNumber.ToString());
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
                _logger.Error("cannot authorize Credit Or Echeck. Collection is empty");
                return false;
            }
            else if (saveIfSuccessful)
            {
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("invoking AuthorizeCreditCardAndSave. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                }
                // The choice between authorizing only and authorizing with save is the caller's
                // saveIfSuccessful flag.
                return receipts[0].AuthorizeCreditCardAndSave();
            }
            else
            {
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("invoking AuthorizeCreditCard. Receipt number: {0}", receipts[0].ReceiptNumber.ToString());
                }
                return receipts[0].AuthorizeCreditCard();
            }
        }

        /// <summary>
        /// Appends receipts paid against the order to output.PaidRecieptDetails, which must not be
        /// null. When the output is marked as a new order or payment, only the receipt with the
        /// highest number is returned; otherwise every distinct receipt row.
        /// </summary>
        internal static void getRecentReceiptNumber(string orderNumber, string lineNumbers, ShoppingCartOrderSummaryOutput output)
        {
            StringBuilder sb = new StringBuilder();
            // TOP 1 works with the ORDER BY on receipt number below, so "most recent" means
            // highest receipt number.
            if (output.IsNewOrderOrPayment == true)
                sb.AppendLine("SELECT TOP 1 "); //Gets the most recent receipt number made for this order
            else
                sb.AppendLine("SELECT DISTINCT"); //Gets all recipts for this order

            sb.AppendLine(" FAR_RECEIPT.RECEIPT_NO, FAR_RECEIPT.RECEIPT_DATE, FAR_RECEIPT.ACTUAL_AMOUNT, FAR_RECEIPT.CURRENCY_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, ");
            sb.AppendLine("ISNULL(FAR_RECEIPT.PARTIAL_CC_ACCT_NO, '') AS CC_ACCT_NO, ISNULL(FAR_RECEIPT.BANK_ACCOUNT_NUMBER, '') AS BANK_ACCT_NO ");
            sb.AppendLine(" , CASE WHEN FAR_RECEIPT.PAYPAL_TRANSACTION_ID IS NULL THEN 'N' ELSE 'Y' END AS PAYPAL_FLAG ");
            sb.AppendLine("FROM FAR_RECEIPT (NOLOCK) ");
            sb.AppendLine("INNER JOIN FAR_TXN (NOLOCK) ON FAR_RECEIPT.RECEIPT_NO = FAR_TXN.RECEIPT_NO ");
            sb.AppendLine("INNER JOIN FAR_RECEIPT_TYPE (NOLOCK) ON FAR_RECEIPT.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID ");
            sb.AppendLine("AND FAR_RECEIPT.ORG_UNIT_ID = FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_RECEIPT.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
            // Transaction type '3' is included here besides '1' and '9', unlike the donor payment
            // query.
            sb.AppendLine("WHERE FAR_TXN.TXN_TYPE_CODE IN ('1','3', '9') AND FAR_TXN.ORDER_NO = ");
            sb.AppendLine(Functions.QuoteString(orderNumber));
            if (!string.IsNullOrEmpty(lineNumbers))
            {
                sb.AppendLine(" AND FAR_TXN.ORDER_LINE_NO IN (");
                sb.AppendLine(toSqlNumberList(lineNumbers));
                sb.AppendLine(" ) ");
            }
            // Sorting by receipt number, not by add date as in SetDonorPaymentDetail, decides
            // which row TOP 1 keeps.
            sb.AppendLine("ORDER BY FAR_RECEIPT.RECEIPT_NO DESC");

            SimpleRequest request = new SimpleRequest("RECORD_EXISTS", sb.ToString());
            IResultSet resultSet = App.GetData(request);
            DataSet ds = resultSet.Unpack();

            // Receipt amount here is the receipt's actual amount as stored, without ABS, and the
            // same DBNull cast rules apply as in SetDonorPaymentDetail.
            PaidRecieptDetail paidReceiptDetails = null;
            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                foreach (DataRow dr in ds.Tables[0].Rows)
                {
                    paidReceiptDetails = new PaidRecieptDetail();
                    paidReceiptDetails.ReceiptDate = (DateTime)dr["RECEIPT_DATE"];
                    paidReceiptDetails.ReceiptType = (string)dr["WEB_DESCR"];
                    paidReceiptDetails.ReceiptAmount = (decimal)dr["ACTUAL_AMOUNT"];
                    paidReceiptDetails.ReceiptCurrency = (string)dr["CURRENCY_CODE"];
                    paidReceiptDetails.PartialCrediCardNumber = getPartialNumber((string)dr["CC_ACCT_NO"]);
                    paidReceiptDetails.PartialBankAccountNumber = getPartialNumber((string)dr["BANK_ACCT_NO"]);
                    paidReceiptDetails.PayPalFlag = (((string)dr["PAYPAL_FLAG"] == "Y") ? true : false);
                    output.PaidRecieptDetails.Add(paidReceiptDetails);
                }
            }
        }

        /// <summary>
        /// Returns the last four characters only when the value is longer than four. For example,
        /// "12345678" gives "5678", while "1234", empty or null give an empty string.
        /// </summary>
        public static string getPartialNumber(string accountNumber)
        {
            if (!string.IsNullOrEmpty(accountNumber) && accountNumber.Length > 4)
            {
                return (accountNumber.Substring(accountNumber.Length - 4, 4));
            }
            else
            {
                return string.Empty;
            }
        }

        /// <summary>
        /// Marks the listed lines as bill-me; line numbers that do not parse or do not exist are
        /// ignored, and flags on other lines are never cleared.
        /// </summary>
        internal static void setBillMeLaterForOrderDetails(IOrderMaster master, string orderLineNumbers)
        {
            if (!string.IsNullOrEmpty(orderLineNumbers))
            {
                // Empty entries are kept by this Split but fail TryParse and are skipped.
                string[] lines = orderLineNumbers.Split(",".ToCharArray());
                int lineNumber;
                foreach (string line in lines)
                {
                    if (int.TryParse(line, out lineNumber))
                    {
                        // The line is found by its order line number through FindObject and cast
                        // to IOrderDetail; null means no such line.
                        IOrderDetail detail = ((IOrderDetail)master.Details.FindObject("OrderLineNumber", lineNumber));
                        if (detail != null)
                        {
                            detail.IsBillMe = true;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Sums the line's transaction amounts in the display currency mode; a new line has no
        /// posted transactions and gives 0.
        /// </summary>
        internal static decimal getLineBalance(IOrderDetail detail, bool includePaymentSchedules)
        {
            decimal balance = 0;

            if (detail.ObjectState != BusinessObjectState.New)
            {
                foreach (IARTransaction trxn in detail.OrderTransactions)
                {
                    // Without includePaymentSchedules, transactions of type "9" with no receipt
                    // are left out. For example, 100 (type "1", no receipt), -40 (type "9",
                    // receipt 7) and 30 (type "9", no receipt) give 60 with false and 90 with
                    // true.
                    if (includePaymentSchedules || (trxn.TransactionTypeCodeString != "9" || trxn.ReceiptNumber != 0))
                    {
                        if (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency)
                        {
                            balance = balance + trxn.BaseAmount;
                        }
                        else
                        {
                            balance = balance + trxn.ActualAmount;
                        }
                    }
                }
            }
            return balance;
        }

        /// <summary>
        /// Starts from the line total and adds every transaction that carries a receipt number, as
        /// signed amounts. For example, a 200 total with a receipt recorded as -150 gives 50; a new
        /// line gives its full total.
        /// </summary>
        internal static decimal getCurrentDueAmountForRenewal(IOrderDetail detail)
        {
            // Base-currency display mode uses base totals and amounts; otherwise actual amounts.
            decimal balance = (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency ? detail.BaseTotalAmount : detail.ActualTotalAmount);
            if (detail.ObjectState != BusinessObjectState.New)
            {
                foreach (IARTransaction trxn in detail.OrderTransactions)
                {
                    if (trxn.ReceiptNumber > 0)
                    {
                        balance += (detail.OrderMaster.AmountDisplayMode == CurrencyToDisplay.BaseCurrency ? trxn.BaseAmount : trxn.ActualAmount);
                    }
                }
            }
            return balance;
        }

        /// <summary>
        /// Loads the non-wish-list cart rows meant for ordering for one visitor and the given
        /// workflow and segment. Returns null when neither id is given. An anonymous id takes
        /// precedence over the customer id for filtering.
        /// </summary>
        internal static IWebShoppingCartItems getShoppingCartItems(string masterCustomerID, int subCustomerID, string anonymousUserID, string workflowName, string workflowID, string segmentQualifier1, string segmentQualifier2)
        {
            _logger.Debug("Inside GetShoppingCartItems");
            IWebShoppingCartItems items = null;

            if (!string.IsNullOrEmpty(anonymousUserID) || !string.IsNullOrEmpty(masterCustomerID))
            {
                _logger.Debug("Trying to create a new order for shopping cart items...");
                items = (IWebShoppingCartItems)GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.WebInfo, "WebShoppingCartItems");

                // With an anonymous id, rows are matched by it alone; the customer id is only used
                // later to claim those rows.
                if (!string.IsNullOrEmpty(anonymousUserID))
                {
                    items.Filter.Add("AnonymousUserId", anonymousUserID);
                    _logger.Debug("Adding filter for AnonymousUserId");
                }
                else
                {
                    items.Filter.Add("MasterCustomerId", masterCustomerID);
                    _logger.Debug("Adding filter for MasterCustomerId");
                    // A sub id of 0 is still filtered on, so createOrderFromShoppingCart's default
                    // of 0 matches rows with sub id 0.
                    if (subCustomerID >= 0)
                    {
                        items.Filter.Add("SubCustomerId", subCustomerID.ToString());
                        _logger.Debug("Adding filter for SubCustomerId");
                    }
                }
                // A child row takes its wish-list flag from its parent row, so children of
                // wish-list items are left out with their parent.
                items.Filter.Add(new FilterItem(@"(CASE WHEN WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID = 0 THEN WEB_SHOPPING_CART_ITEM.WISH_LIST_FLAG ELSE (SELECT PARENT_CART.WISH_LIST_FLAG FROM WEB_SHOPPING_CART_ITEM PARENT_CART WHERE PARENT_CART.WEB_SHOPPING_CART_ITEM_ID = WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID) END) ='N'"));
                // Only rows flagged "Y" for adding to an order are loaded.
                items.Filter.Add("AddToOrderFlag", "Y"); //Adding Flag
                if (!string.IsNullOrEmpty(workflowName))
                {
                    items.Filter.Add("WorkflowName", workflowName);
                }
                else
                {
                    // Without a workflow name, only rows with no workflow name match, so rows
                    // saved under a workflow are not mixed into a plain cart; the same holds for
                    // workflow id and both segment qualifiers below.
                    items.Filter.Add("WorkflowName", QueryOperatorEnum.IsNull, string.Empty);
                }

                if (!string.IsNullOrEmpty(workflowID))
                {
                    items.Filter.Add("WorkflowId", workflowID);
                }
                else
                {
                    items.Filter.Add("WorkflowId", QueryOperatorEnum.IsNull, string.Empty);
                }

                if (!string.IsNullOrEmpty(segmentQualifier1))
                {
                    items.Filter.Add("SegmentQualifier1", segmentQualifier1);
                }
                else
                {
                    items.Filter.Add("SegmentQualifier1", QueryOperatorEnum.IsNull, string.Empty);
                }

                if (!string.IsNullOrEmpty(segmentQualifier2))
                {
                    items.Filter.Add("SegmentQualifier2", segmentQualifier2);
                }
                else
                {
                    items.Filter.Add("SegmentQualifier2", QueryOperatorEnum.IsNull, string.Empty);
                }

                // Ascending cart item id gives a stable order; addProductsToOrder sorts again by
                // when each item was added.
                items.SortProperties.Add("WebShoppingCartItemId", SortDirection.Ascending);
                items.Fill();
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Loaded shopping cart items from Milerel DB – with total of {0}", items.Count);
                }

                // When a signed-in customer also has anonymous rows, rows without a customer id
                // are given this customer and sub id and saved.
                if (!string.IsNullOrEmpty(anonymousUserID) && !string.IsNullOrEmpty(masterCustomerID))
                {
                    bool itemsHaveBeenChanged = false;
                    // ToList takes a copy first so the rows can be changed while being walked.
                    foreach (IWebShoppingCartItem item in items.Cast<IWebShoppingCartItem>().Where(item => string.IsNullOrEmpty(item.MasterCustomerId)).ToList())
                    {
                        item.MasterCustomerId = masterCustomerID;
                        item.SubCustomerId = subCustomerID;
                        itemsHaveBeenChanged = true;
                    }

                    if (itemsHaveBeenChanged)
                    {
                        items.Save();
                    }
                }
            }
            return items;
        }

        /// <summary>
        /// Creates or loads the order for a visitor's cart. It needs a customer or anonymous id and
        /// at least one cart row, and throws otherwise. The master is returned with calculations
        /// back on and is not saved.
        /// </summary>
        internal static IOrderMasters createOrderFromShoppingCart(string masterCustomerID, int? subCustomerID, string anonymousUserID, string workflowName, string workflowID, string segmentQualifier1, string segmentQualifier2, bool PreviewMode, string shipPostalCode, string shipCountry, string excludedChapters = "")
        {
            IOrderMasters masters = null;
            string orderNumber = string.Empty;
            string marketCode = string.Empty;
            int customerSubID = 0;

            if (string.IsNullOrEmpty(masterCustomerID) && string.IsNullOrEmpty(anonymousUserID))
            {
                _logger.Error("either master customer Id or anonymous user Id is required to fetch shopping cart items");
                throw ValidationHelpers.CreateException("either master customer Id or anonymous user Id is required to fetch shopping cart items");
            }

            // Only a positive sub id is used; null, zero or negative become 0.
            if (subCustomerID > 0)
            {
                customerSubID = (int)subCustomerID;
            }

            _logger.Trace("Before Get Shopping Cart Items");
            IWebShoppingCartItems cartItems = getShoppingCartItems(masterCustomerID, customerSubID, anonymousUserID, workflowName, workflowID, segmentQualifier1, segmentQualifier2);
            _logger.Trace("After Get Shopping Cart Items");

            if (cartItems != null && cartItems.Count > 0)
            {
                _logger.Debug("Shopping Cart Items is not Null and we have 1 or more items in the cart.");
                masters = (IOrderMasters)GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.OrderInfo, "OrderMasters");
                // NotReadyToSaveFlag stays true on the returned masters;
                // saveOrderIfPaymentNotRequired clears it before saving, and removeCouponCodes
                // uses it to pick which lines to touch.
                masters.CreateOrderInPreviewMode = PreviewMode;
                masters.NotReadyToSaveFlag = true;

                // The first cart row that carries an order number makes the cart add to that saved
                // order; with none, null makes addProductsToOrder create a new order.
                orderNumber = cartItems.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.OrderNumber.Length > 0).Select(cartItem => cartItem.OrderNumber).FirstOrDefault();
                // The first non-empty market code on any cart row is applied to the whole order at
                // the end.
                marketCode = cartItems.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.MarketCode.Length > 0).Select(cartItem => cartItem.MarketCode).FirstOrDefault();

                _logger.Debug("add membership main products first so that if there is a primary memership product in the order, it will allow member only products to be added later");
                _logger.Debug("About to add membership products to the order.");

                // Pass one adds main membership products that are not members-only, so a primary
                // membership is on the order before members-only products are checked. Only this
                // pass passes excludedChapters, because a new master is created on the first item
                // added.
                addProductsToOrder(masters, cartItems.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.Subsystem == "MBR" && !cartItem.MembersOnlyFlag && (cartItem.RelatedWebShoppingCartItemId == 0 || cartItem.RelatedWebShoppingCartItemId == cartItem.WebShoppingCartItemId)).ToList(), orderNumber, masterCustomerID, customerSubID, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry, excludedChapters);
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Membership products added to order # {0}", orderNumber);
                }
                if (masters.Count == 1)
                {
                    _logger.Debug("added {0} membership main product. Now add Non-membership products here", masters[0].Details.Count.ToString());
                }

                // add non membership main products here
                _logger.Debug("add non membership main products here.");

                _logger.Debug("Adding non-membership products to the order");
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Workflow ID is {0}. Workflow Name is {1} when adding non membership products to the order", workflowID, workflowName);
                }
                // Pass two adds the other main items, including members-only memberships, which
                // can now rely on the membership added before.
                addProductsToOrder(masters, cartItems.Cast<IWebShoppingCartItem>().Where(cartItem => (cartItem.Subsystem != "MBR" || (cartItem.Subsystem == "MBR" && cartItem.MembersOnlyFlag)) && (cartItem.RelatedWebShoppingCartItemId == 0 || cartItem.RelatedWebShoppingCartItemId == cartItem.WebShoppingCartItemId)).ToList(), orderNumber, masterCustomerID, customerSubID, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry);
                _logger.Debug("After addProductsToOrders for remaining subproducts.");

                if (masters.Count == 1)
                {
                    _logger.Debug("added {0} main products all together.", masters[0].Details.Count.ToString());
                }


                _logger.Debug("add rest of the sub products first.");

                _logger.Debug("Getting ready to add remaining products to the order.");
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Workflow ID is {0}. Workflow Name is {1} when adding remaining sub products to the order.", workflowID, workflowName);
                }
                // Pass three adds child rows, those pointing to another row; addProductsToOrder
                // attaches them to the line created from their parent, so this pass must come
                // last.
                addProductsToOrder(masters, cartItems.Cast<IWebShoppingCartItem>().Where(cartItem => cartItem.RelatedWebShoppingCartItemId > 0 && !(cartItem.RelatedWebShoppingCartItemId == cartItem.WebShoppingCartItemId)).ToList(), orderNumber, masterCustomerID, customerSubID, segmentQualifier1, segmentQualifier2, shipPostalCode, shipCountry);
                _logger.Debug("After addProductsToOrders for remaining subproducts.");

                if (masters.Count == 1)
                {
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("added {0} products all together.", masters[0].Details.Count.ToString());
                    }

                    // A market code is applied with no detail, so it reaches every line of the
                    // order.
                    if (!string.IsNullOrEmpty(marketCode))
                    {
                        setMarketCouponCode(marketCode, masters, null);
                    }

                    // Order calculations were deferred while lines were added and are turned back
                    // on once all passes are done.
                    masters[0].DeferOrderCalculations = false;
                }
            }
            else
            {
                // An empty cart, or no ids matching any row, ends here with an exception.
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
        /// Turns null, empty or whitespace-only values into an empty string.
        /// </summary>
        internal static string getStringValue(string value)
        {
            if (string.IsNullOrWhiteSpace(value))
            {
                return string.Empty;
            }
            return value;
        }

        /// <summary>
        /// Adds cart rows to the order one by one, sorted by when they were added. The first row
        /// creates or loads the master; later rows reuse masters[0]. After each row, invalid lines
        /// are removed with their issues moved to the master, default answers are given to new
        /// issues, and cart attributes are copied onto the new line.
        /// </summary>
        internal static void addProductsToOrder(IOrderMasters masters, List<IWebShoppingCartItem> products, string orderNumber, string masterCustomerID, int subCustomerID, string segmentQualifier1, string segmentQualifier2, string shipPostalCode, string shipCountry, string excludedChapters = "")
        {
            IOrderMaster master = null;
            IOrderDetail line = null;

            _logger.Trace("Debug addProductsToOrder method");

            if (products != null && products.Count > 0)
            {
                _logger.Debug("products is not null and products count is greater than 0.");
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

            // Nothing is added for a null or empty list, and the master is left unchanged.
            if (products != null && products.Count > 0)
            {
                // sorting is needed for looking up related items e.g. article subcriptions when order and shopping cart items are in the same order compared to order created from Online Store separetely.
                products = products.OrderBy(s => s.AddedOn).ToList();

                foreach (IWebShoppingCartItem item in products)
                {
                    if (item != null)
                    {
                        _logger.Debug("Checking to see if we have a product id on the item. Item Product ID is {0}", item.ProductId);
                    }

                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("adding product {0}", item.ProductId.ToString());
                    }

                    // The master is only created or loaded on the first item, when the collection
                    // is still empty.
                    if (masters == null || masters.Count == 0)
                    {
                        _logger.Debug("creating new order master");
                        if (string.IsNullOrEmpty(orderNumber))
                        {
                            // A new master is a web order; the preview shipping location is set
                            // only when both country and postal code are given.
                            master = masters.AddNew();
                            master.OrderMethodCodeString = "WEB";
                            master.ExcludedChaptersFromWebJoin = excludedChapters;
                            if (masters.CreateOrderInPreviewMode && !string.IsNullOrEmpty(shipCountry) && !string.IsNullOrEmpty(shipPostalCode))
                            {
                                master.SetShoppingCartShippingLocation(getStringValue(shipPostalCode), getStringValue(shipCountry));
                            }

                            if (!string.IsNullOrEmpty(item.MasterCustomerId))
                            {
                                int n32;
                                // Both segment qualifiers present, with the second numeric, put
                                // the ship-to on that customer and sub id; otherwise the cart
                                // row's customer is used.
                                if (!string.IsNullOrEmpty(segmentQualifier1) && !string.IsNullOrEmpty(segmentQualifier2) && Int32.TryParse(segmentQualifier2, out n32))
                                {
                                    master.ShipMasterCustomerId = segmentQualifier1;
                                    master.ShipSubCustomerId = n32;
                                }
                                else
                                {
                                    master.ShipMasterCustomerId = item.MasterCustomerId;
                                    master.ShipSubCustomerId = item.SubCustomerId;
                                }

                                _logger.Debug("setting default responses as setting ship master customer id might add bad address and other validation issues");
                                // Default answers are given straight away because changing the
                                // ship-to can raise address issues.
                                ValidationHelpers.SetDefaultResponses(master.ValidationIssues);
                                // When issues remain and the ship-to is not the cart row's
                                // customer, the cart row's customer is assigned again.
                                if (master.ValidationIssues.Count > 0 && (master.ShipMasterCustomerId != item.MasterCustomerId || master.ShipSubCustomerId != item.SubCustomerId))
                                {
                                    _logger.Debug("customer ID was not set and could be due to validation issues like bad address etc., set the same again");
                                    master.ShipMasterCustomerId = item.MasterCustomerId;
                                    master.ShipSubCustomerId = item.SubCustomerId;
                                }

                                // The same qualifier pair sets the bill-to customer, followed by
                                // default answers for any new issues.
                                if (!string.IsNullOrEmpty(segmentQualifier1) && !string.IsNullOrEmpty(segmentQualifier2) && Int32.TryParse(segmentQualifier2, out n32))
                                {
                                    master.BillMasterCustomerId = segmentQualifier1;
                                    master.BillSubCustomerId = n32;
                                    _logger.Debug("setting default responses as setting bill master customer id might add bad address and other validation issues");
                                    ValidationHelpers.SetDefaultResponses(master.ValidationIssues);
                                }
                            }

                            // The cart's preferred currency is applied only when the order's
                            // currency list has the upper-cased code.
                            if (!string.IsNullOrEmpty(item.PreferredCurrency) && master.CurrencyCodeString != item.PreferredCurrency.ToUpper() && master.CurrencyCode.List.Contains(item.PreferredCurrency.ToUpper()))
                            {
                                master.CurrencyCodeString = item.PreferredCurrency.ToUpper();
                            }
                        }
                        else
                        {
                            // A saved order is loaded by number; when exactly one master is not
                            // found, master stays null and the exception below is thrown.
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
                        // Calculations stay off while lines are added; createOrderFromShoppingCart
                        // or setMarketCouponCode turn them back on.
                        master.DeferOrderCalculations = true;
                    }
                    else
                    {
                        master = masters[0];
                    }

                    int oldLineCount;
                    // The line count before adding is used below to find the line this item
                    // created.
                    oldLineCount = master.Details.Count;

                    // A row for a saved order that names a line attaches its product as a sub
                    // product of that line. A child row attaches to the line whose cart item id
                    // matches its parent id and adds nothing if that line is missing. Any other
                    // row adds a new line.
                    if (!string.IsNullOrEmpty(orderNumber) && item.OrderLineNumber > 0)
                    {
                        // the order is already saved; don't add new line items, only attach the sub product to the existing line
                        master.AddSubProduct(item.ProductId, item.OrderLineNumber);
                    }
                    else if (item.RelatedWebShoppingCartItemId > 0 && item.RelatedWebShoppingCartItemId != item.WebShoppingCartItemId)
                    {
                        // The parent is looked up through WebShoppingCartItemId, which is set on
                        // each line below, so a parent row must have been processed first.
                        IOrderDetail parent = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.WebShoppingCartItemId == item.RelatedWebShoppingCartItemId).FirstOrDefault();
                        if (parent != null)
                        {
                            master.AddSubProduct(item.ProductId, parent.OrderLineNumber);
                            // child subscription user for main member to join should always be zip linked

                            if (!string.IsNullOrEmpty(item.WorkflowName) && item.WorkflowName.Equals("MemberJoin", StringComparison.InvariantCultureIgnoreCase))
                            {
                                // In a "MemberJoin" workflow, a membership sub product just added
                                // under the parent is set to always renew when its membership
                                // group is zip-linked.
                                IBusinessObject[] subscriptions = master.Details.FindAll("RelatedLineNumber", parent.OrderLineNumber);
                                IOrderDetail subscription = subscriptions.Cast<IOrderDetail>().Where(a => a.ProductId == item.ProductId).FirstOrDefault();
                                if (subscription != null && subscription.Subsystem.Equals("MBR", StringComparison.InvariantCultureIgnoreCase) && !subscription.LineTypeCodeString.Equals("IC", StringComparison.InvariantCultureIgnoreCase))
                                {
                                    if (subscription.Product.MembershipProduct.MembershipGroupDetail.ZipLinkedFlag)
                                    {
                                        // The insert-time read-only setting of AlwaysRenewFlag is
                                        // saved, lifted for the assignment, then restored, so the
                                        // property's rule is the same afterwards.
                                        bool prevl = ((IPropertyInfoList)subscription.Schema)["AlwaysRenewFlag"].IsReadOnly.OnInsert;
                                        ((IPropertyInfoList)subscription.Schema)["AlwaysRenewFlag"].IsReadOnly.OnInsert = false;
                                        subscription.AlwaysRenewFlag = true;
                                        ((IPropertyInfoList)subscription.Schema)["AlwaysRenewFlag"].IsReadOnly.OnInsert = prevl;
                                    }
                                }
                            }
                        }
                    }
                    else
                    {
                        master.AddProduct(item.ProductId, item.ShipMasterCustomerId, item.ShipSubCustomerId);
                    }

                    // Removing invalid lines would drop their issues, so the issues are copied to
                    // the master first.
                    if (master.IsDirtyLineExists)
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("Some lines are invalid. Removing them by calling master.RemoveDirtyOrderLines()");
                            _logger.Debug("Number of Validation Issues BEFORE: {0}", master.ValidationIssues.Count);
                        }

                        // move them temporarily into the master first so that they are not lost when lines are removed
                        transferValidationIssuesFromDeletingLinesToMaster(master);
                        // RemoveDirtyOrderLines runs only after the issues have been copied.
                        master.RemoveDirtyOrderLines();

                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("Number of Validation Issues AFTER: {0}", master.ValidationIssues.Count);
                        }
                    }

                    _logger.Debug("setting default responses as setting product id might add bad address and other validation issues");
                    // Default answers are given after every row because adding a product can raise
                    // address and other issues.
                    ValidationHelpers.SetDefaultResponses(master.ValidationIssues);


                    // A new line is taken at the old count, the first line added by this item. Sub
                    // products attached to an existing line, or rejected products, add no line and
                    // skip the copying below.
                    if (master.Details.Count > oldLineCount)
                    {
                        // We are adding lines one at a time. process reasonable attributes like ship to customer and expiration on each line
                        line = master.Details[oldLineCount];

                        //line was added successfully
                        if (line.IsLineValid)
                        {
                            if (_logger.IsDebugEnabled)
                            {
                                _logger.Debug("Added order line with product id {0} and subsystem {1}", item.ProductId.ToString(), item.Subsystem);
                            }

                            // A cart row with its own ship-to overrides the line's ship-to,
                            // followed by default answers and the preferred currency check.
                            if (!string.IsNullOrEmpty(item.ShipMasterCustomerId) && (item.ShipMasterCustomerId != line.ShipMasterCustomerId || item.ShipSubCustomerId != line.ShipSubCustomerId))
                            {
                                line.ShipMasterCustomerId = item.ShipMasterCustomerId;
                                line.ShipSubCustomerId = item.ShipSubCustomerId;
                                _logger.Debug("setting default responses as setting ship master customer id might add bad address and other validation issues");
                                ValidationHelpers.SetDefaultResponses(master.ValidationIssues);

                                if (!string.IsNullOrEmpty(item.PreferredCurrency) && master.CurrencyCodeString != item.PreferredCurrency.ToUpper() && master.CurrencyCode.List.Contains(item.PreferredCurrency.ToUpper()))
                                {
                                    master.CurrencyCodeString = item.PreferredCurrency.ToUpper();
                                }
                            }

                            // The cart quantity replaces the line quantity when it is positive and
                            // different.
                            if (item.Quantity > 0 && item.Quantity != line.OrderQuantity)
                            {
                                line.OrderQuantity = item.Quantity;
                            }

                            // A cart rate structure is used only when the line has none.
                            if (!string.IsNullOrEmpty(item.RateStructure) && string.IsNullOrEmpty(line.RateStructureString))
                            {
                                line.RateStructureString = item.RateStructure;
                            }

                            // A cart rate code is applied only when it differs and is in the
                            // line's rate code list.
                            if (!string.IsNullOrEmpty(item.RateCode) && line.RateCodeString != item.RateCode && line.RateCode.List.Contains(item.RateCode))
                            {
                                line.RateCodeString = item.RateCode;
                                if (_logger.IsDebugEnabled)
                                {
                                    _logger.Debug("set rate code to: {0}", line.RateCodeString);
                                }
                            }

                            //Webjoin: if member type is selected set the member price as unit price.
                            //else we set the cart amount as unit amount (if applicable/passed to us)
                            if (item.Amount > (decimal)0)
                            {
                                // Any positive cart amount replaces the line's display unit price.
                                line.DisplayUnitPrice = item.Amount;
                            }

                            // The renew-to-card flag follows the cart row as given, true or false.
                            line.RenewToCCFlag = item.AlwaysRenewFlag;
                            // The cart item id on the line links it back to its cart row; child
                            // rows, getCartItem, UpdateOrderRelatedInfo and
                            // saveOrderIfPaymentNotRequired all rely on this link.
                            line.WebShoppingCartItemId = item.WebShoppingCartItemId;

                            // Cart badges replace the line's default badges; see addBadges.
                            addBadges(line, item.ShoppingCartBadges);
                            // Digital files are attached only to digital lines that have none yet.
                            addDCDFiles(line);

                            if (string.Equals(line.Subsystem, "INV", StringComparison.InvariantCultureIgnoreCase))
                            {
                                // Inventory lines use the default ship-via of their product rate
                                // when it has one, otherwise the organization unit's web domestic
                                // or foreign code; a code is set only when it is available to the
                                // web.
                                var shipViaCode = IsShipViaCodeDefinedAtProductRate(line) ? line.RateCodeItem.DefaultShipViaCodeString : ShipViaForWeb(line);
                                if (!string.IsNullOrWhiteSpace(shipViaCode))
                                {
                                    IApplicationCode shipViaCodes;
                                    shipViaCodes = ApplicationDataCache.get_ApplicationCode("ORD", "SHIP_VIA", shipViaCode);
                                    if (shipViaCodes != null && shipViaCodes.AvailableToWebFlag)
                                    {
                                        line.ShipViaCodeString = shipViaCode;
                                    }
                                    else
                                    {
                                        _logger.Warn("ship via code {0} is not web enabled", shipViaCode);
                                    }
                                }
                            }

                            if (!string.IsNullOrEmpty(item.AppealCode))
                            {
                                line.Appeal = item.AppealCode;
                            }

                            if (!string.IsNullOrEmpty(item.PayFrequencyCode))
                            {
                                // A payment schedule is created when the cart gives a pay
                                // frequency, with the pledge period count when it is positive;
                                // DateTime.MinValue is passed as the start date.
                                if (item.PledgePeriods > 0)
                                {
                                    line.CreatePaymentSchedule(item.PayFrequencyCode, DateTime.MinValue, item.PledgePeriods);
                                }
                                else
                                {
                                    line.CreatePaymentSchedule(item.PayFrequencyCode, DateTime.MinValue);
                                }
                            }

                            // Fundraising flags are copied even when false; the text fields only
                            // when the cart supplies them.
                            if (line.Subsystem == "FND" && line.OrderFundRaisingDetail != null)
                            {
                                line.OrderFundRaisingDetail.RecurringGiftFlag = item.RecurringGiftFlag;
                                line.OrderFundRaisingDetail.AnonymousFlag = item.AnonymousFlag;

                                if (!string.IsNullOrEmpty(item.TributeTypeCode))
                                {
                                    line.OrderFundRaisingDetail.TributeTypeCodeString = item.TributeTypeCode;
                                }

                                if (!string.IsNullOrEmpty(item.InTributeToDescription))
                                {
                                    line.OrderFundRaisingDetail.InTributeToDescription = item.InTributeToDescription;
                                }

                                if (!string.IsNullOrEmpty(item.ListDonorAs))
                                {
                                    line.OrderFundRaisingDetail.ListDonorAs = item.ListDonorAs;
                                }

                                if (!string.IsNullOrEmpty(item.MatchingGiftCompanyName))
                                {
                                    line.OrderFundRaisingDetail.MatchingGiftCompanyName = item.MatchingGiftCompanyName;
                                }

                                if (!string.IsNullOrEmpty(item.MatchingGiftEmployeeName))
                                {
                                    line.OrderFundRaisingDetail.MatchingGiftEmployeeName = item.MatchingGiftEmployeeName;
                                }
                            }

                            _logger.Debug("finally set default responses");
                            ValidationHelpers.SetDefaultResponses(master.ValidationIssues);
                        }

                        // Questionnaire answers are copied only when the line has none yet,
                        // whether or not the line is valid, so a line never gets them twice.
                        if ((item.CartItemQuestionnaires != null) && (item.CartItemQuestionnaires.Count > 0) && (line.OrderQuestions.Count == 0))
                        {
                            foreach (IWebShoppingCartItemQuestionnaire queResp in item.CartItemQuestionnaires)
                            {
                                IApplicationQuestionAnswer response = line.OrderQuestions.AddNew();
                                response.AnswerDate = queResp.AnswerDate;
                                response.AnswerSubcode = queResp.AnswerSubcode;
                                response.AnswerText = queResp.AnswerText;
                                response.ProductId = queResp.ProductId;
                                response.QuestionText = queResp.QuestionText;
                                response.ApplicationQuestionId = queResp.ApplicationQuestionId;
                                response.CustomerResponseDate = queResp.CustomerResponseDate;
                                response.MasterCustomerId = item.MasterCustomerId;
                                response.SubCustomerId = item.SubCustomerId;
                                response.ProductUniqueId = queResp.UniqueId;
                                response.QuestionResponseSeq = queResp.QuestionResponseSeq;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Returns the web domestic ship-via when the line's ship country is on the organization
        /// unit's domestic list, otherwise the web foreign one; with no organization unit or ship
        /// address it returns an empty string.
        /// </summary>
        private static string ShipViaForWeb(IOrderDetail oDetail)
        {
            var code = string.Empty;
            var appUnit = ApplicationDataCache.get_ApplicationOrganizationUnits(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            if (appUnit.Count > 0 && oDetail.ShipAddress != null)
            {
                // Only the first cached organization unit is used.
                IOrderDomesticShipCountry domestic = appUnit[0].OrderDomesticShipCountries.Cast<IOrderDomesticShipCountry>().Where(c => c.CountryCode == oDetail.ShipAddress.CountryCodeString).FirstOrDefault();
                code = domestic != null ? appUnit[0].WebDomesticShipViaString : appUnit[0].WebForeignShipViaString;
            }

            return code;
        }

        /// <summary>
        /// True when the line's rate item has a non-blank default ship-via.
        /// </summary>
        private static bool IsShipViaCodeDefinedAtProductRate(IOrderDetail oDetail)
        {
            return oDetail.RateCodeItem != null && !string.IsNullOrWhiteSpace(oDetail.RateCodeItem.DefaultShipViaCodeString);
        }

        /// <summary>
        /// Attaches every file of a digital ("ECD") product to the line, whatever their valid
        /// dates, but only when the line has no files yet.
        /// </summary>
        private static void addDCDFiles(IOrderDetail detail)
        {
            if (detail.Subsystem == "ECD" && detail.Product != null && detail.Product.DCDFiles.Count > 0 && detail.DCDInfoList.Count == 0)
            {
                _logger.Debug("adding DCD Files");
                // The id array is sized to the product's file count, so it holds exactly one id
                // for each file.
                long[] fileIDs = new long[detail.Product.DCDFiles.Count];

                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("DCD Files count is {0}", fileIDs.Length.ToString());
                }

                for (int fileCount = 0; fileCount < detail.Product.DCDFiles.Count; fileCount++)
                {
                    fileIDs[fileCount] = detail.Product.DCDFiles[fileCount].FileId;

                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("adding file ID {0}", fileIDs[fileCount].ToString());
                    }
                }
                // All file ids are passed in a single call.
                detail.AddDCDFiles(fileIDs);
            }
        }

        /// <summary>
        /// When the cart has badges, the line's existing badges are removed and one badge is added
        /// for each cart badge; without cart badges the line keeps its defaults.
        /// </summary>
        private static void addBadges(IOrderDetail detail, IWebShoppingCartItemBadges badges)
        {
            if (detail != null && badges != null && badges.Count > 0)
            {
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("badges count before adding any from shopping cart badge {0}", badges.Count);
                }

                // Defaults are removed once, before any cart badge is added.
                if (detail.Badges.Count > 0)
                {
                    _logger.Debug("deleting default badges");
                    detail.Badges.RemoveAll();
                }

                foreach (IWebShoppingCartItemBadge item in badges)
                {
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("adding {0} badge", item.BadgeTypeCodeString);
                    }

                    // A badge counts as paid only on a meeting line whose product type is "BADGE".
                    bool paidFlag = string.Equals(detail.Subsystem, "MTG", StringComparison.InvariantCultureIgnoreCase) && string.Equals(detail.ProductTypeCodeString, "BADGE", StringComparison.InvariantCultureIgnoreCase);
                    var badge = detail.Badges.AddNew();
                    // Code checking is turned off before the badge type is set, so a type code
                    // from the cart is accepted as it is.
                    badge.BadgeTypeCode.ValidateCode = false;
                    badge.BadgeTypeCodeString = item.BadgeTypeCodeString;
                    badge.PaidFlag = paidFlag;
                    badge.FirstName = item.FirstName;
                    badge.FullName = item.FullName;
                    badge.CompanyName = item.CompanyName;
                    badge.City = item.City;
                    badge.State = item.State;
                    badge.PostalCode = item.PostalCode;
                    badge.CountryCodeString = item.CountryCode;
                    badge.Nickname = item.NickName;
                    badge.LastName = item.LastName;
                    badge.PrimaryJobTitle = item.JobTitle;
                }
            }
        }

        /// <summary>
        /// Reads the subscription benefits for a membership line and adds each as a component. A
        /// saved line reads its order subscriptions that were not opted out; a new line with a cart
        /// id reads its opted-in child cart benefit rows. A new line without a cart id runs no
        /// query.
        /// </summary>
        private static void addMembershipSubscriptions(bool newLine, long shoppingCartItemID, string orderNumber, int orderLineNumber, EntityCollection<ShoppingCartOrderComponent> components)
        {
            StringBuilder sql = new StringBuilder();

            // For a saved line, only subscriptions for the line's own ship-to customer and sub id
            // are read.
            if (!newLine)
            {
                sql.AppendLine("SELECT PRODUCT.PRODUCT_ID, PRODUCT.SHORT_NAME FROM\tORDER_MBR_SUBSCRIPTION INNER JOIN PRODUCT ON PRODUCT.PRODUCT_ID = ORDER_MBR_SUBSCRIPTION.SUB_PRODUCT_ID ");
                sql.AppendLine("INNER JOIN ORDER_DETAIL ON ORDER_DETAIL.ORDER_NO = ORDER_MBR_SUBSCRIPTION.ORDER_NO AND ORDER_DETAIL.ORDER_LINE_NO = ORDER_MBR_SUBSCRIPTION.ORDER_LINE_NO ");
                sql.AppendLine("AND SHIP_MASTER_CUSTOMER_ID = ORDER_MBR_SUBSCRIPTION.MASTER_CUSTOMER_ID AND SHIP_SUB_CUSTOMER_ID = ORDER_MBR_SUBSCRIPTION.SUB_CUSTOMER_ID ");
                sql.AppendLine("WHERE ORDER_MBR_SUBSCRIPTION.OPTED_OUT_FLAG = 'N' AND ORDER_MBR_SUBSCRIPTION.ORDER_NO = ");
                sql.AppendLine(Functions.QuoteString(orderNumber));
                sql.AppendLine(" AND ORDER_MBR_SUBSCRIPTION.ORDER_LINE_NO = ");
                sql.AppendLine(orderLineNumber.ToString());
            }
            else if (shoppingCartItemID > 0)
            {
                // Child benefit rows are those pointing to this cart item, not to themselves, and
                // flagged as benefits.
                sql.AppendLine("SELECT PRODUCT.PRODUCT_ID, PRODUCT.SHORT_NAME FROM WEB_SHOPPING_CART_ITEM INNER JOIN PRODUCT ON PRODUCT.PRODUCT_ID = WEB_SHOPPING_CART_ITEM.PRODUCT_ID ");
                sql.AppendLine("WHERE WEB_SHOPPING_CART_ITEM.WEB_SHOPPING_CART_ITEM_ID <> WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID ");
                sql.AppendLine("AND WEB_SHOPPING_CART_ITEM.MBR_SUB_BENEFIT_FLAG = 'Y' AND WEB_SHOPPING_CART_ITEM.OPTED_OUT_FLAG = 'N' AND WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID = ");
                sql.AppendLine(shoppingCartItemID.ToString());
            }

            // An empty query string means neither case applied, so nothing is read.
            if (!string.IsNullOrEmpty(sql.ToString()))
            {
                SimpleRequest request = new SimpleRequest("GET_MBR_SUB_BENEFIT", sql.ToString());
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("getting membership subscription benefit. sql is {0}", sql.ToString());
                }
                RequestSet requestSet = new RequestSet();
                requestSet.Add(request);
                IResultSet resultSet = App.GetData(requestSet);
                DataSet ds = resultSet.Unpack();

                if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
                {
                    foreach (DataRow dr in ds.Tables[0].Rows)
                    {
                        if (_logger.IsDebugEnabled)
                        {
                            _logger.Debug("adding component product id:{0}", dr["PRODUCT_ID"].ToString());
                            _logger.Debug("adding component descriptiong {0}", dr["SHORT_NAME"].ToString());
                        }
                        addComponent(components, dr["PRODUCT_ID"].ToString(), dr["SHORT_NAME"].ToString());
                    }
                }
            }
        }

        private static void addComponentsForLine(int parentLine, IOrderDetails details, ShoppingCartOrderDetail line)
        {
            List<IOrderDetail> orderDetails;
            // Self-related lines are main lines, so they are excluded even when they point at
            // parentLine.
            orderDetails = details.Cast<IOrderDetail>().Where(dtl => dtl.LineTypeCodeString == "IC" && dtl.RelatedLineNumber == parentLine && dtl.RelatedLineNumber != dtl.OrderLineNumber).ToList();

            foreach (IOrderDetail detail in (details.Cast<IOrderDetail>()).Where(dtl => dtl.LineTypeCodeString == "IC" && dtl.RelatedLineNumber == parentLine && dtl.RelatedLineNumber != dtl.OrderLineNumber).ToList())
            {
                var descr = detail.Description;
                // The tag rules match ConvertOrderDetail's ShoppingCartTag rules, but here the tag
                // is added to the description text.
                if (detail.Subsystem == "INV" && detail.LineStatusCodeString == "B")
                {
                    if (detail.Product == null || detail.Product.InventoryProduct == null || detail.Product.InventoryProduct.PreorderAvailableDate == DateTime.MinValue || detail.Product.InventoryProduct.PreorderAvailableDate <= CALNENIX.Global.ServerDateTime.Date)
                    {
                        descr += "(Backordered)";
                    }
                    else
                    {

                        descr += "(Pre-ordered)";
                    }
                }
                else if (detail.Subsystem == "MTG" && detail.LineStatusCodeString == "W")
                {
                    descr += "(Waitlisted)";
                }

                // Records whether a file entry stood in for the component, so it is not also added
                // as a plain component.
                bool componentAdded = false;

                // Only digital products with files are tried as file entries.
                if (detail.Subsystem == "ECD" && detail.Product != null && detail.Product.DCDFiles.Count > 0)
                {
                    _logger.Debug("adding digital content file information");
                    foreach (IDigitalContentDeliverySetup fileComponent in detail.Product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => ((fileComponent.ValidFrom <= App.ServerDateTime.Date || (fileComponent.ValidFrom > App.ServerDateTime.Date && IsDCDPreorder(detail))) && (fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo >= App.ServerDateTime.Date) && fileComponent.DisplayCopyrightFlag && !string.IsNullOrEmpty(fileComponent.CopyrightText))).ToList())
                    {
                        IDigitalContentDeliverySetup file = fileComponent;
                        if (componentAdded)
                        {
                            addDCDFile(line.DCDFiles, file.FileId, file.FileName, string.Empty, file.DisplayCopyrightFlag, file.CopyrightText);
                        }
                        else
                        {
                            addDCDFile(line.DCDFiles, file.FileId, file.FileName, descr, file.DisplayCopyrightFlag, file.CopyrightText);
                        }

                        componentAdded = true;
                    }

                    if (!componentAdded)
                    {
                        // The loop ends after the first matching file, so at most one plain file
                        // is added.
                        foreach (IDigitalContentDeliverySetup fileComponent in detail.Product.DCDFiles.Cast<IDigitalContentDeliverySetup>().Where(fileComponent => (fileComponent.ValidFrom <= App.ServerDateTime.Date && (fileComponent.ValidTo == DateTime.MinValue || fileComponent.ValidTo >= App.ServerDateTime.Date) && (!fileComponent.DisplayCopyrightFlag || string.IsNullOrEmpty(fileComponent.CopyrightText)))).ToList())
                        {
                            IDigitalContentDeliverySetup file = fileComponent;
                            addDCDFile(line.DCDFiles, file.FileId, file.FileName, descr, file.DisplayCopyrightFlag, file.CopyrightText);
                            componentAdded = true;
                            break;
                        }
                    }
                }

                // No file entry was made, so the component is listed by product id and
                // description.
                if (!componentAdded)
                {
                    _logger.Debug("adding component to list");
                    addComponent(line.Components, detail.ProductId.ToString(), descr);
                }
            }
        }


        //  get balance amount according to renewal , at line level.
        public static decimal GetOrderActualBalace(IOrderMaster oMaster, bool isRenewal = false)
        {
            // Adds up what is due now across all lines in actual currency. Renewal or new lines
            // with schedules add pending amounts due today or earlier, case-insensitively. Without
            // schedules, saved lines add their total plus transactions of types "1", "2" and "3",
            // and new lines their total. Other lines add LineBalanceAmount. For example, a saved
            // total of 100 with a type "1" transaction of -100 adds 0.
            decimal balance = 0;
            decimal receiptAmount;
            foreach(IOrderDetail detail in oMaster.Details) {
                // On a non-renewal call only new lines use the schedule and total rules.
                if (isRenewal || detail.IsNewObjectFlag)
                {
                    if (detail.PaymentSchedules.Count > 0)
                        foreach (IOrderPaymentSchedule paymentSch in detail.PaymentSchedules)
                        {
                            if (paymentSch.DueDate.Date <= CALNENIX.Global.ServerDateTime.Date && paymentSch.PaymentStatusCodeString.Equals("PENDING", StringComparison.InvariantCultureIgnoreCase))
                            {
                                balance += paymentSch.ActualDueAmount;
                            }
                        }
                    else
                        if (!detail.IsNewObjectFlag)
                    {
                        receiptAmount = 0;
                        foreach (IARTransaction trxn in detail.OrderTransactions)
                        {
                            // Only these three transaction types change the saved line's amount;
                            // others are ignored.
                            if (trxn.TransactionTypeCodeString.Equals("1") || trxn.TransactionTypeCodeString.Equals("2") || trxn.TransactionTypeCodeString.Equals("3"))
                            {
                                receiptAmount += trxn.ActualAmount;
                            }
                        }
                        balance += detail.ActualTotalAmount + receiptAmount;
                    }
                    else
                    {
                        balance += detail.ActualTotalAmount;
                    }
                            
                }
                else
                {
                    // Saved lines outside a renewal use their stored line balance as it is.
                    balance += detail.LineBalanceAmount;
                }
            }
            return balance;
        }

        /// <summary>
        /// Keeps the PO number rule in step with bill-me lines. When any line is bill-me, the "WEB
        /// PO" placeholder is cleared so a real PO number must be given. Otherwise, when issues
        /// exist, the placeholder is set and every missing-PO issue is removed.
        /// </summary>
        public static void handlePONumberRequiredIssue(IOrderMaster master)
        {
            _logger.Trace("inside handlePONumberRequiredIssue");
            if (master != null)
            {
                // True when at least one line is marked bill-me.
                bool HasBillMeLater = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsBillMe).FirstOrDefault() != null;
                {
                    if (_logger.IsDebugEnabled)
                    {
                        _logger.Debug("handlePONumberRequiredIssue ValidationIssues.Count is: {0}", master.ValidationIssues.Count.ToString());
                    }
                    if (HasBillMeLater)
                    {
                        _logger.Debug("bill Me Laster Exists");
                        // Only the placeholder is cleared; a real PO number already on the order
                        // is kept.
                        if (master.PONumber == "WEB PO")
                        {
                            _logger.Debug("clearing PO NUMBER");
                            master.PONumber = string.Empty;
                            if (_logger.IsDebugEnabled)
                            {
                                _logger.Debug("order master PO NUMBER is: {0}", master.PONumber);
                            }
                        }
                    }
                    else
                    {
                        // the scenario in which PO is attached to master and method is called twice is taken care of.
                        // default response is called after each line is added and that could have added PO number validation issue.
                        // simply set have default temporarily. I found issues in the past about setting it without it throwing 'get required BAM' exceptions

                        if (master.ValidationIssues.Count > 0)
                        {
                            // The placeholder satisfies the PO requirement so the missing-PO
                            // issues below can be dropped.
                            master.PONumber = "WEB PO";
                            // Walking backwards keeps the unvisited indexes in place while issues
                            // are removed.
                            for (int i = master.ValidationIssues.Count - 1; i >= 0; i -= 1)
                            {
                                if (master.ValidationIssues[i] is CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue && master.ValidationIssues[i].Key.EndsWith(":PONumber"))
                                {
                                    if (_logger.IsDebugEnabled)
                                    {
                                        _logger.Debug("removing issue {0}", i.ToString());
                                    }
                                    master.ValidationIssues.Remove(master.ValidationIssues[i]);
                                }
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// For each line marked dirty, every issue becomes a generic web warning on the master with
        /// the same message, so it survives the line's removal.
        /// </summary>
        private static void transferValidationIssuesFromDeletingLinesToMaster(IOrderMaster master)
        {
            foreach (IOrderDetail detail in master.Details)
            {
                if (detail.IsLineDirty)
                {
                    foreach (IIssue item in detail.ValidationIssuesForMe)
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
                        // The warning is keyed by product id, or by the line's Guid when the line
                        // has no product id.
                        CALNENIX.API.Base.OrderInfo.GenericWarningForWeb.Assert(true, master, productID, item.Message, string.Empty);
                    }
                }
            }
        }

        /// <summary>
        /// Saves the order at once when nothing needs paying now: billed to the primary employer or
        /// a zero bill-me-now amount over new lines. It needs a valid collection with exactly one
        /// master. On success it returns true, and newLineNumbers lists the new lines as "1,3";
        /// session state is blanked and the cart rows removed.
        /// </summary>
        public static bool saveOrderIfPaymentNotRequired(IBocStateProvider StateMgr, IOrderMasters masters, string sessionStateKey, out string newLineNumbers)
        {
            /* this following code is for web join in member/member account mode. It will check the boolean property Bill Primary Employer flag. If True, it will save the order if there is no receipt associated so far*/

            newLineNumbers = string.Empty;
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("in saveOrderIfPaymentNotRequired: {0}", masters.IsValid());
            }

            // Limits the bill-me-now total to new lines before the total is checked below.
            masters[0].UseOnlyNewLinesForWebBillMeNow(true);

            // billed to primary employer = need to save at zero (billable) amount as well
            if (masters != null && masters.IsValid() && masters.Count == 1 && (masters[0].IsBilledToPrimaryEmployer || masters[0].TotalWebBillMeNowOrderAmount == 0))
            {
                // Clears the hold set by createOrderFromShoppingCart so the save can go ahead.
                masters.NotReadyToSaveFlag = false;
                long shoppingCartItemID = 0;                   

                // New line numbers and the first linked cart item id are gathered before the save.
                foreach(IOrderDetail detail in masters[0].Details.Cast<IOrderDetail>().Where(detail => detail.IsNewObjectFlag).ToList()) {
                    if (string.IsNullOrEmpty(newLineNumbers))
                    {
                        newLineNumbers = detail.OrderLineNumber.ToString();
                    }
                    else
                    {
                        newLineNumbers = newLineNumbers + "," + detail.OrderLineNumber.ToString();
                    }
                    // One cart item id is enough, because removeShopingCartItems deletes the
                    // customer's related cart rows through it.
                    if (shoppingCartItemID == 0 && detail.WebShoppingCartItemId > 0)
                    {
                        shoppingCartItemID = detail.WebShoppingCartItemId;
                    }
                }

                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("new lines are {0}", newLineNumbers);
                }

                // The related updates, session reset and cart removal only follow a successful
                // save; on failure newLineNumbers is still filled and false is returned.
                if (masters.Save())
                {
                    if (masters.Count == 1)
                    {
                        UpdateOrderRelatedInfo(masters[0]);
                    }
                    _logger.Debug("order is saved. clearing session state order");
                    // Blanking the session key keeps the saved order from being loaded again as
                    // the working cart.
                    StateMgr.Set(sessionStateKey, string.Empty);
                    StateMgr.Save();
                    _logger.Debug("order is saved. remove shopping cart order irrespective of whether receipt gets saved or not");
                    // Cart rows are removed even though no receipt has been saved yet.
                    removeShopingCartItems(shoppingCartItemID, masters.WorkflowId, masters.WorkflowName, masters.SegmentQualifier1, masters.SegmentQualifier2);
                    return true;
                }
                else
                {
                    _logger.Debug("save zero dollar order failed.");
                }
            }
            // Returning false leaves the order unsaved for the normal payment path.
            return false;
        }

        /* if the shopping cart item id is zero, the delete would remove all shopping cart records for the org id and org unit id, so nothing is deleted in that case. */
        public static void removeShopingCartItems(long shoppingcartItemID, string workflowId, string workflowName, string segmentQualifier1, string segmentQualifier2)
        {
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("inside removeShopingCartItems with id {0}", shoppingcartItemID.ToString());
            }
            // Stays true when no workflow or segment value is given, which limits the delete to
            // rows that have none of them.
            bool noParameter = true;
            if (shoppingcartItemID > 0)
            {
                StringBuilder sb = new StringBuilder();
                sb.AppendLine("DELETE CART ");
                sb.AppendLine("FROM WEB_SHOPPING_CART_ITEM CART ");
                // The saved row is joined to other rows of the same organization, unit, customer
                // and sub customer, so the whole matching cart goes, not just the one row.
                sb.AppendLine("INNER JOIN WEB_SHOPPING_CART_ITEM SAVED ON CART.ORG_ID = SAVED.ORG_ID AND CART.ORG_UNIT_ID = SAVED.ORG_UNIT_ID ");
                sb.AppendLine("AND CART.MASTER_CUSTOMER_ID = SAVED.MASTER_CUSTOMER_ID AND CART.SUB_CUSTOMER_ID = SAVED.SUB_CUSTOMER_ID ");
                // Wish-list rows, and children of wish-list rows, are kept.
                sb.AppendLine("WHERE (CASE WHEN CART.RELATED_WEB_SHOPPING_CART_ITEM_ID = 0 THEN CART.WISH_LIST_FLAG ELSE (SELECT PARENT_CART.WISH_LIST_FLAG ");
                sb.Append("FROM WEB_SHOPPING_CART_ITEM PARENT_CART WHERE PARENT_CART.WEB_SHOPPING_CART_ITEM_ID = CART.RELATED_WEB_SHOPPING_CART_ITEM_ID) END) = 'N' ");
                if (!string.IsNullOrEmpty(workflowId))
                {
                    sb.AppendLine("AND SAVED.WORKFLOW_ID = CART.WORKFLOW_ID AND SAVED.WORKFLOW_ID = ");
                    sb.AppendLine(Functions.QuoteString(workflowId));
                    noParameter = false;
                }
                if (!string.IsNullOrEmpty(workflowName))
                {
                    sb.AppendLine("AND SAVED.WORKFLOW_NAME = CART.WORKFLOW_NAME AND SAVED.WORKFLOW_NAME = ");
                    sb.AppendLine(Functions.QuoteString(workflowName));
                    noParameter = false;
                }
                if (!string.IsNullOrEmpty(segmentQualifier1))
                {
                    sb.AppendLine("AND SAVED.SEGMENT_QUALIFIER1 = CART.SEGMENT_QUALIFIER1 AND SAVED.SEGMENT_QUALIFIER1 = ");
                    sb.AppendLine(Functions.QuoteString(segmentQualifier1));
                    noParameter = false;
                }
                if (!string.IsNullOrEmpty(segmentQualifier2))
                {
                    sb.AppendLine("AND SAVED.SEGMENT_QUALIFIER2 = CART.SEGMENT_QUALIFIER2 AND SAVED.SEGMENT_QUALIFIER2 = ");
                    sb.AppendLine(Functions.QuoteString(segmentQualifier2));
                    noParameter = false;
                }
                // With no values given, only cart rows with all four workflow and segment columns
                // null are deleted. For example, a plain cart purchase leaves workflow carts of
                // the same customer in place.
                if(noParameter)
                {
                    sb.AppendLine("AND CART.WORKFLOW_ID IS NULL AND CART.WORKFLOW_NAME IS NULL AND CART.SEGMENT_QUALIFIER1 IS NULL AND CART.SEGMENT_QUALIFIER2 IS NULL ");
                }
                sb.AppendLine(" AND SAVED.WEB_SHOPPING_CART_ITEM_ID = ");
                sb.AppendLine(shoppingcartItemID.ToString());

                SimpleRequest request = new SimpleRequest("DELETE_SHOPPING_CART", sb.ToString());
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("delete shppping cart item sql is {0}", sb.ToString());
                }
                RequestSet requestSet = new RequestSet();
                requestSet.Add(request);
                App.GetData(requestSet);

            }
        }

        /// <summary>
        /// Updates cart-linked data after an order save: opt-outs for membership lines, nomination
        /// links for "MISC" lines, and questionnaire answers for the first line that has a
        /// questionnaire.
        /// </summary>
        public static void UpdateOrderRelatedInfo(IOrderMaster master)
        {
            _logger.Debug("inside updateOrderRelatedInfo");

            // Questionnaire answers are updated once per order, for the first cart-linked line
            // with a questionnaire.
            bool bUpdated = false; // update question answers only for the first product
            foreach (IOrderDetail item in master.Details.Cast<IOrderDetail>().Where(dtl => dtl.WebShoppingCartItemId > 0).ToList())
            {
                if (item.Subsystem == "MBR")
                {
                    UpdateMemberSubscriptions(item.WebShoppingCartItemId, item.OrderNumber, item.OrderLineNumber);
                }
                if (item.Subsystem == "MISC")
                {
                    UpdateNominationInfo(item.WebShoppingCartItemId, item.OrderNumber, item.OrderLineNumber);
                }
                // Setting the flag before the call means a failing call is not retried on a later
                // line.
                if ((!bUpdated) && (item.QuestionnaireExist))
                {
                    bUpdated = true;
                    UpdateQuestionAnswers(item.WebShoppingCartItemId, item.OrderNumber, item.OrderLineNumber);
                }
            }
        }

        /// <summary>
        /// Marks the line's order subscriptions as opted out, dated with the order date, for each
        /// sub product whose child cart row was opted out.
        /// </summary>
        private static void UpdateMemberSubscriptions(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            StringBuilder sql = new StringBuilder();

            // The opt-out date is copied from the order detail, not from the current time.
            sql.AppendLine("UPDATE OMS SET OMS.OPTED_OUT_FLAG = 'Y', OMS.OPTED_OUT_DATE = ORDER_DETAIL.ORDER_DATE FROM ORDER_MBR_SUBSCRIPTION OMS ");
            sql.AppendLine("INNER JOIN ORDER_DETAIL ON ORDER_DETAIL.ORDER_NO = OMS.ORDER_NO AND ORDER_DETAIL.ORDER_LINE_NO = OMS.ORDER_LINE_NO ");
            // Subscriptions are matched to cart rows by sub product id, limited to children of the
            // given cart item below.
            sql.AppendLine("INNER JOIN WEB_SHOPPING_CART_ITEM ON WEB_SHOPPING_CART_ITEM.PRODUCT_ID = OMS.SUB_PRODUCT_ID ");
            sql.AppendLine("WHERE WEB_SHOPPING_CART_ITEM.WEB_SHOPPING_CART_ITEM_ID <> WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID ");
            sql.AppendLine("AND WEB_SHOPPING_CART_ITEM.MBR_SUB_BENEFIT_FLAG = 'Y' AND WEB_SHOPPING_CART_ITEM.OPTED_OUT_FLAG = 'Y' AND ORDER_DETAIL.ORDER_NO = ");
            sql.AppendLine(Functions.QuoteString(orderNumber));
            sql.AppendLine(" AND ORDER_DETAIL.ORDER_LINE_NO = ");
            sql.AppendLine(orderLineNumber.ToString());
            sql.AppendLine(" AND WEB_SHOPPING_CART_ITEM.RELATED_WEB_SHOPPING_CART_ITEM_ID =");
            sql.AppendLine(shoppingCartItemID.ToString());

            SimpleRequest request = new SimpleRequest("UPDATE_MBR_SUB_BENEFIT", sql.ToString());
            _logger.Debug("updating membership subscription benefit. sql is {0}", sql.ToString());
            RequestSet requestSet = new RequestSet();
            requestSet.Add(request);
            App.GetData(requestSet);

        }

        /// <summary>
        /// Runs a stored procedure with the cart item id, order number and line number as its three
        /// input parameters.
        /// </summary>
        private static void UpdateQuestionAnswers(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest("usp_UpdateQuestionnaireWithOrderInfo");
            // input parameters
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ip_web_shopping_cart_item_id", shoppingCartItemID, System.Data.ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ip_order_no", orderNumber, System.Data.ParameterDirection.Input));
            request.InvocationParameters.Add(new StoredProcedureParameterItem("ip_order_line_no", orderLineNumber, System.Data.ParameterDirection.Input));

            _logger.Debug("updating question answers for parameter {0},{1},{2}", shoppingCartItemID, orderNumber, orderLineNumber);

            // run sp
            App.Execute(new QueryRequest((IBaseRequest)request));
        }

        /// <summary>
        /// Links an award nomination to the order line that paid its fee: the nomination gets the
        /// order number and line and is saved, then an order-detail nomination row is added and
        /// saved. Cart items without a nomination id do nothing.
        /// </summary>
        private static void UpdateNominationInfo(long shoppingCartItemID, string orderNumber, int orderLineNumber)
        {

            // The cart item is loaded by id and the first match is used.
            var shoppingCartItem = Collections.Get<IWebShoppingCartItems>(x => x.Fill(shoppingCartItemID)).First();
            // A nomination id of 0 means the cart item has no nomination.
            if (shoppingCartItem.AwardNomineeNominationId == 0)
                return;
            var nominations = Collections.Get<IAwardNomineeNominations>(x => x.Fill(shoppingCartItem.AwardNomineeNominationId));
            var nomination = nominations.First();
            nomination.NominationFeeOrderNumber = orderNumber;
            nomination.NominationFeeOrderLineNumber = orderLineNumber;
            // The nomination is saved before the link row, so if it fails and throws, no link row
            // is written.
            nominations.TrySaveAndThrowOnFail();

            // the order detail nomination is saved through its own collection so that it is not attached to the order's context
            var orderDetailNominations = Collections.Get<IOrderDetailAwardNominations>();
            // The link row is marked as new so its save inserts it.
            var orderDetailNomination = orderDetailNominations.AddNew();
            orderDetailNomination.OrderNumber = orderNumber;
            orderDetailNomination.OrderLineNumber = orderLineNumber;
            orderDetailNomination.AwardNomineeNominationId = shoppingCartItem.AwardNomineeNominationId;
            orderDetailNomination.IsNewObjectFlag = true;
            orderDetailNominations.TrySaveAndThrowOnFail();
        }


        #region |  Market Code or Coupon |

        /// <summary>
        /// This static state is kept per thread and shared across calls on that thread. It is set as a side effect of
        /// recordExists and read right after it, so nothing may run between the call and the read.
        /// </summary>
        [ThreadStatic]
        private static bool _isCouponOrderLevel;
        /// <summary>
        /// Reads and writes the per-thread field; it has no logic of its own.
        /// </summary>
        private static bool IsCouponOrderLevel { get { return _isCouponOrderLevel; } set { _isCouponOrderLevel = value; } }

        /// <summary>
        /// Runs the given query and returns whether it returned any row. It also sets
        /// IsCouponOrderLevel when the first row has ORDER_SCOPE_RULE_CODE equal to "ORDER", in any
        /// case.
        /// </summary>
        private static bool recordExists(string sql)
        {
            _logger.Debug("Inside recordExists");
            // The flag is reset on every call, so it always describes this query only.
            IsCouponOrderLevel = false;
            SimpleRequest request = new SimpleRequest("RECORD_EXISTS", sql);
            IResultSet resultSet = App.GetData(request);
            DataSet ds = resultSet.Unpack();
            if(ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                // The market code query selects a constant instead of this column, so for market
                // codes the flag stays false.
                if(ds.Tables[0].Columns.Contains("ORDER_SCOPE_RULE_CODE") && ds.Tables[0].Rows[0]["ORDER_SCOPE_RULE_CODE"].ToString().Equals("ORDER", StringComparison.OrdinalIgnoreCase))
                {
                    IsCouponOrderLevel = true;
                }
            }
            // The result depends only on rows existing; the flag is a separate side result.
            return ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0;
        }

        /// <summary>
        /// Builds the lookup for an active code valid today in the current organization and unit.
        /// "ORD_COUPON" uses coupon column names and returns the order scope rule; any other table
        /// uses market code columns and returns a constant.
        /// </summary>
        private static string couponSQL(string tableName, string couponCode)
        {
            _logger.Debug("Inside couponSQL");
            StringBuilder sql = new StringBuilder();
            string keyField = "MARKET_CODE";
            string statusField = "ACTIVE_FLAG";
            string statusValue = "Y";
            string beginDateField = "VALID_FROM";
            string endDateField = "VALID_TO";
            // The constant column lets the same SELECT shape work for market codes, which have no
            // scope rule.
            string orderscopeRulefield = "1";

            // Only the exact name "ORD_COUPON" switches to coupon columns; any other name keeps
            // the market code layout.
            if (tableName == "ORD_COUPON")
            {
                keyField = "COUPON_CODE";
                statusField = "STATUS_CODE";
                statusValue = "A";
                beginDateField = "EFFECTIVE_BEGIN_DATE";
                endDateField = "EFFECTIVE_END_DATE";
                orderscopeRulefield = "ORDER_SCOPE_RULE_CODE";
            }

            sql.AppendLine(string.Format(" SELECT {0} FROM {1} (nolock) ", orderscopeRulefield, tableName));
            sql.AppendLine(string.Format(" WHERE ORG_ID = {0} ", Functions.QuoteString(ProductHelpers.OrgId)));
            sql.AppendLine(string.Format(" AND ORG_UNIT_ID = {0} ", Functions.QuoteString(ProductHelpers.OrgUnitId)));
            sql.AppendLine(string.Format(" AND {0} = {1} ", keyField, Functions.QuoteString(couponCode)));
            sql.AppendLine(string.Format(" AND {0} = {1} ", statusField, Functions.QuoteString(statusValue)));
            sql.AppendLine(string.Format(" AND {0} <= GETDATE() ", beginDateField));
            // The end date is compared with today's midnight, so a code ending today stays valid
            // all day. A null end date means no end.
            sql.AppendLine(string.Format(" AND ({0} IS NULL OR {0} >= dateadd(day,(0),datediff(day,(0),getdate()))) ", endDateField));
            _logger.Debug("checking for coupon using sql {0}", sql.ToString());
            return sql.ToString();
        }

        /// <summary>
        /// Applies each code in a comma-separated list. A market code is tried before a coupon;
        /// market codes and order-level coupons are set on the master, and market codes and
        /// line-level coupons go to the given line or to every line. Codes not found are only
        /// logged.
        /// </summary>
        public static void setMarketCouponCode(string couponCodes, IOrderMasters masters, IOrderDetail detail)
        {
            _logger.Debug("Inside SetCouponCode");
            string[] allCodes = couponCodes.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
            string coupontype;
            foreach (string coupon in allCodes)
            {
                // The flag is reset for each code; recordExists overwrites it anyway.
                IsCouponOrderLevel = false;
                coupontype = string.Empty;
                // both market code and coupons are stored in url. We need to determine which one it really is and act accordingly
                if (recordExists(couponSQL("MKT_MARKET_MASTER", coupon)))
                {
                    coupontype = "MarketCode";
                }
                // The coupon query runs only when the code is not a market code, so
                // IsCouponOrderLevel then describes the coupon.
                if (string.IsNullOrEmpty(coupontype) && recordExists(couponSQL("ORD_COUPON", coupon)))
                {
                    coupontype = "CouponCode";
                }

                if (!string.IsNullOrEmpty(coupontype))
                {
                    // code is active and available today.
                    // For order master level market code and coupon we set it on the order so that it is applied to any new lines.
                    // for existing order lines, if code passes validation, we will set it at order line level.

                    if (coupontype == "MarketCode")
                    {
                        // The master's market code applies to lines added later as well.
                        masters[0].MarketCode = coupon;
                    }

                    // Calculations are turned back on so the codes below produce discounts at
                    // once.
                    if (masters[0].DeferOrderCalculations)
                    {
                        masters[0].DeferOrderCalculations = false;
                    }

                    // An order-level coupon is set only on the master.
                    if (coupontype == "CouponCode" && IsCouponOrderLevel)
                    {
                        masters[0].CouponCode = coupon;
                    }

                    // Market codes, and coupons that are not order-level, are also set on lines,
                    // so existing lines get them.
                    if (coupontype == "MarketCode" || !IsCouponOrderLevel)
                    {
                        if (detail != null)
                        {
                            // market code was passed in the URL for given line
                            _logger.Debug("setting {0} {1} on order detail", coupontype, coupon);
                            SetMarkeOrCouponToDetail(detail, coupon, coupontype);
                        }
                        else
                        {
                            _logger.Debug("setting {0} {1} on all new order details", coupontype, coupon);
                            // Lines are copied to a list first because setting codes can change
                            // the collection.
                            foreach (IOrderDetail dtl in masters[0].Details.Cast<IOrderDetail>().Select(dtl => dtl).ToList())
                            {
                                SetMarkeOrCouponToDetail(dtl, coupon, coupontype);
                            }
                        }
                    }

                }
                else
                {
                    _logger.Debug("coupon {0} not found. It is either inactive or not available today", coupon);
                }
            }
        }

        /// <summary>
        /// Sets a market code or coupon on a line and undoes it when it would make the line worse.
        /// For a market code, that is clearing an existing code, dropping a product discount, or
        /// lowering the base unit discount. For example, a discount of 5 that falls to 3 is
        /// reverted.
        /// </summary>
        private static void SetMarkeOrCouponToDetail(IOrderDetail detail, string code, string markeOrCoupon)
        {
            if (markeOrCoupon == "MarketCode")
            {
                // find out original market code/Product discounti Id info
                string originalMarketCode = detail.MarketCode;
                // The original discount id and base discount are captured before the change so
                // they can be compared afterwards.
                string originalProductDiscount = detail.ProductDiscountId;
                decimal originalBaseDiscount = detail.BaseUnitDiscount;

                // set market code and recheck to see if code took over original market code/discount DiscountId set in shopping cart.
                // in this case, we have to rollback market code
                _logger.Debug("setting market code {0} to order line number {1}", code, detail.OrderLineNumber);
                // Setting the code can recalculate the line's discounts, which the test below
                // checks.
                detail.MarketCode = code;

                // An empty code after assignment means the new code was not accepted and the old
                // one was lost.
                if ((string.IsNullOrEmpty(detail.MarketCode) && !string.IsNullOrEmpty(originalMarketCode)) || (!string.IsNullOrEmpty(originalProductDiscount) && string.IsNullOrEmpty(detail.ProductDiscountId)) || detail.BaseUnitDiscount < originalBaseDiscount)
                {

                    _logger.Debug("reverting back market code to {0} for order line number {1}", originalMarketCode, detail.OrderLineNumber);
                    detail.MarketCode = originalMarketCode;
                }
            }
            else if (markeOrCoupon == "CouponCode")
            {
                // find out original coupon amount/coupon
                string originalCoupon = detail.CouponCode;
                // The original coupon amount is the baseline for the test below.
                decimal originalBaseCouponAmount = detail.BaseCouponAmount;

                _logger.Debug("setting coupon code {0} to order line number {1}", code, detail.OrderLineNumber);
                // Setting the coupon can recalculate the line's coupon amount.
                detail.CouponCode = code;
                // Reverts when the coupon was not accepted or gives a lower base coupon amount.
                // For example, 8 falling to 5 brings back the old coupon.
                if ((string.IsNullOrEmpty(detail.CouponCode) && !string.IsNullOrEmpty(originalCoupon)) || detail.BaseCouponAmount < originalBaseCouponAmount)
                {

                    _logger.Debug("reverting back coupon code to {0} for order line number {1}", originalCoupon, detail.OrderLineNumber);
                    detail.CouponCode = originalCoupon;
                }
            }
        }

        /// <summary>
        /// Removes each listed code from the master and its lines, matching without regard to case.
        /// Codes are sorted into market codes and coupons through the same database lookups, so an
        /// inactive code can no longer be removed this way.
        /// </summary>
        public static void removeCouponCodes(IOrderMasters masters, string couponCodesToBeRemoved)
        {
            _logger.Debug("Inside removeCouponCodes");
            if (!string.IsNullOrEmpty(couponCodesToBeRemoved))
            {
                string[] allCodes = couponCodesToBeRemoved.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
                IOrderDetail orderDetail;
                foreach (string coupon in allCodes)
                {
                    if (recordExists(couponSQL("MKT_MARKET_MASTER", coupon)))
                    {
                        clearValue(masters[0], "MarketCode", coupon);
                        // Lines change when they are new, or when IsNewObjectFlag equals
                        // NotReadyToSaveFlag. While NotReadyToSaveFlag is true only new lines
                        // qualify; once it is false saved lines match too, so every line is
                        // touched.
                        foreach (IOrderDetail d in masters[0].Details.Cast<IOrderDetail>().Where(dtl => ((dtl.IsNewObjectFlag || dtl.IsNewObjectFlag == masters.NotReadyToSaveFlag) && dtl.MarketCode.ToLower() == coupon.ToLower())).ToList())
                        {
                            orderDetail = d;
                            clearValue(orderDetail, "MarketCode", coupon);
                        }
                    }
                    else if (recordExists(couponSQL("ORD_COUPON", coupon)))
                    {
                        // The same line rule applies to coupons.
                        foreach (IOrderDetail d in masters[0].Details.Cast<IOrderDetail>().Where(dtl => ((dtl.IsNewObjectFlag || dtl.IsNewObjectFlag == masters.NotReadyToSaveFlag) && dtl.CouponCode.ToLower().ToLower() == coupon.ToLower().ToLower())).ToList())
                        {
                            orderDetail = d;
                            clearValue(orderDetail, "CouponCode", coupon);
                        }

                        // IsCouponOrderLevel comes from the coupon lookup just run, so the
                        // master's coupon is cleared only for order-level coupons.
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
        /// Clears a string property only when it exists in the object's schema and its value equals
        /// originalValue without regard to case; other values are left alone.
        /// </summary>
        private static void clearValue(IBusinessObject bo, string propertyName, string originalValue)
        {
            if (bo != null && !string.IsNullOrEmpty(propertyName))
            {
                IPropertyInfo info = ((IPropertyInfoList)bo.Schema)[propertyName];
                // GetPropertyValue is called twice, and a null value leaves the property
                // unchanged.
                if (info != null && bo.GetPropertyValue(propertyName) != null && bo.GetPropertyValue(propertyName).ToString().ToLower() == originalValue.ToLower())
                {
                    // The empty string is set with validation suppressed, so clearing does not
                    // raise new issues.
                    bo.SetPropertyValue((PropertyInfo)info, string.Empty, ValuePropogationFlags.SuppressValidation);
                }
            }
        }
        #endregion
    }
}

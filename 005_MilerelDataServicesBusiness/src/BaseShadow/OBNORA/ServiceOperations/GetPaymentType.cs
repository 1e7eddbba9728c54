/*
 * Builds the list of payment options offered for the current organization and unit. It resets the
 * output flags, copies a purchase-order flag from the cached org-unit settings, and makes sure an
 * eCommerce financial batch exists, opening one through AccountingBatchHelper if needed. It then
 * queries that batch's receipt types, optionally narrowed to one currency, and classifies each row
 * as credit card, eCheck, PayPal or unused. Last, for a signed-in order read from session state,
 * it decides whether billing the primary employer and bill-me-later are allowed. Every exception,
 * including its own, leaves as a validation exception carrying the original text.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.Objects.DataClasses;
    using System.Linq;
    using System.Text;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Business.Base.Helpers.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;
    using Milerel.Persistence;
    using CALNENIX.API.OrderInfo;
    using CALNENIX.API.ApplicationInfo;
    using CALNENIX.Common;
    using CALNENIX.DataAccess;
    using CALNENIX.Interfaces;

    /// <summary>
    /// This service operation retrieves the payment types available for the current organization ID and unit ID
    /// Table(s) accessed: FAR_BATCH_DETAIL, FAR_RECEIPT_TYPE, APP_CODE
    /// </summary>
    internal class GetPaymentType : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Payment type retrieve logic will be handled here
        /// </summary>
        /// <param name="StateMgr">Represents the CALNENIX layer service state provider</param>
        /// <param name="o">Represents the Get payment type request</param>
        /// <returns>Returns the get payment type response</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The cast is outside the try, so a wrong entity type is not wrapped like the failures
            // below.
            GetPaymentTypeInput gcCCInput = (GetPaymentTypeInput)o;
            GetPaymentTypeOutput gcCCOutput = new GetPaymentTypeOutput();
            IApplicationOrganizationUnits orgUnits = null;

            try
            {
                _logger.Debug("initializing output");

                // Starting every flag at false means an option with no matching row or a failed
                // check comes back as not allowed. AllowPayPal is not reset here, so it only
                // changes when a PAYPAL row is seen.
                gcCCOutput.AllowBillMeLater = false;
                gcCCOutput.AllowCreditCard = false;
                gcCCOutput.AllowBillPrimaryEmployer = false;
                gcCCOutput.AllowECheck = false;
                gcCCOutput.QualifiedLineNumbersForBillMeLater = string.Empty;
                // The collection is always created, so callers get an empty list rather than null
                // when no card rows exist.
                gcCCOutput.CreditCardTypes = new EntityCollection<ReceiptAndCreditCardType>();
                gcCCOutput.BillMePurchaseOrderRequiredFlag = false;
                gcCCOutput.PersonalIdentifierRequiredFlag = false;


                // Load the Application Organization Units (Enabled)
                orgUnits = null;
                // The cached organization-unit data is keyed by the same org and unit ids used for
                // the batch lookup below.
                orgUnits = CALNENIX.API.CachedApplicationData.ApplicationDataCache.ApplicationOrganizationUnits(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

                // Apply organization unit settings.
                if (orgUnits.Count > 0 && orgUnits[0] != null)
                {
                    // Only the first unit entry is consulted; with an empty list the flag keeps
                    // its false default.
                    gcCCOutput.BillMePurchaseOrderRequiredFlag = orgUnits[0].BillMePurchaseOrderRequiredFlag;
                }

                // check if eCommerce batch is already open
                if (!CALNENIX.Global.FinancialBatches.Exists(ProductHelpers.OrgId, ProductHelpers.OrgUnitId))
                {
                    // The helper's return value is not read; whether a batch is now open is judged
                    // solely by the second Exists check that follows.
                    AccountingBatchHelper batchCtrl = new AccountingBatchHelper();
                    batchCtrl.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
                }

                // check if eCommerce batch is open
                if (!CALNENIX.Global.FinancialBatches.Exists(ProductHelpers.OrgId, ProductHelpers.OrgUnitId))
                {
                    // This is thrown inside the try, so the caller receives it wrapped in the
                    // generic payment-type exception, with this message inside the appended text.
                    throw ValidationHelpers.CreateException("Cannot open eCommerce batch");
                }
                // The batch id comes from the global batch collection keyed by org and unit; the
                // same lookup is repeated for the log line and the SQL filter.
                gcCCOutput.Batch = CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId;

                _logger.Debug("retrieving payment details for batch {0} and currency {1}", CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId, gcCCInput.CurrencyCode);
                // The query joins batch detail rows to receipt types on org, unit and receipt type
                // code. It left-joins the credit card type codes so that non-card rows still come
                // back, with CODE and DESCR null.
                StringBuilder objSQL = new StringBuilder();
                objSQL.AppendLine(" SELECT FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, FAR_RECEIPT_TYPE.WEB_DESCR, ");
                objSQL.AppendLine(" FAR_RECEIPT_TYPE.CREDIT_CARD_RECEIPT_FLAG, FAR_RECEIPT_TYPE.ECHECK_RECEIPT_FLAG,FAR_RECEIPT_TYPE.CC_LENGTH, ");
                objSQL.AppendLine(" FAR_RECEIPT_TYPE.CC_START_DIGITS, APP_CODE.CODE, APP_CODE.DESCR, FAR_BATCH_DETAIL.PAYMENT_HANDLER_CODE,FAR_BATCH_DETAIL.MERCHANT_ID ");
                objSQL.AppendLine(" FROM FAR_BATCH_DETAIL (nolock) ");
                objSQL.AppendLine(" INNER JOIN FAR_RECEIPT_TYPE (nolock) ON FAR_BATCH_DETAIL.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID AND FAR_BATCH_DETAIL.ORG_UNIT_ID = ");
                objSQL.AppendLine(" FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_BATCH_DETAIL.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
                objSQL.AppendLine(" LEFT OUTER JOIN APP_CODE (nolock) ON APP_CODE.CODE = FAR_RECEIPT_TYPE.CREDIT_CARD_TYPE_CODE AND " +
                                       " APP_CODE.SUBSYSTEM = 'CCP' AND APP_CODE.[TYPE] = 'CREDIT_CARD_TYPE' ");
                objSQL.AppendLine(" WHERE FAR_BATCH_DETAIL.ORG_ID = ");
                // Values enter the SQL text as literals produced by Functions.QuoteString rather
                // than as command parameters.
                objSQL.AppendLine(Functions.QuoteString(ProductHelpers.OrgId));
                objSQL.AppendLine(" AND FAR_BATCH_DETAIL.ORG_UNIT_ID = ");
                objSQL.AppendLine(Functions.QuoteString(ProductHelpers.OrgUnitId));
                objSQL.AppendLine(" AND FAR_BATCH_DETAIL.BATCH = ");
                objSQL.AppendLine(Functions.QuoteString(CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId));

                // With no currency code the filter is omitted and receipt types for every currency
                // in the batch are returned.
                if (!string.IsNullOrEmpty(gcCCInput.CurrencyCode))
                {
                    objSQL.AppendLine(" AND FAR_BATCH_DETAIL.CURRENCY_CODE = ");
                    objSQL.AppendLine(Functions.QuoteString(gcCCInput.CurrencyCode));
                }

                // Ordering by DISPLAY_ORDER fixes the order of CreditCardTypes and decides which
                // row wins when later eCheck or PayPal rows overwrite earlier ones.
                objSQL.AppendLine(" ORDER BY FAR_RECEIPT_TYPE.DISPLAY_ORDER ");
                // "CREDIT_CARD_TYPE" is only the name given to the request; the SQL text carries
                // the actual query.
                SimpleRequest dataRequest = new SimpleRequest("CREDIT_CARD_TYPE", objSQL.ToString());
                IResultSet resultSet = CALNENIX.Global.App.GetData(dataRequest);
                DataSet ds = resultSet.Unpack();

                // With no DataSet or no tables, every option keeps the default set above.
                if (ds != null && ds.Tables.Count > 0)
                {
                    foreach (DataRow dr in ds.Tables[0].Rows)
                    {
                        // Rows are tested in a fixed order: card flag, then eCheck flag, then the
                        // PAYPAL handler code. A row flagged for both card and eCheck therefore
                        // counts only as a card. Flags are upper-cased first, so "y" and "Y" both
                        // match.
                        if (dr["CREDIT_CARD_RECEIPT_FLAG"] != System.DBNull.Value && dr["CREDIT_CARD_RECEIPT_FLAG"].ToString().ToUpper() == "Y")
                        {
                            _logger.Debug("adding credit card receipt type {0}", dr["RECEIPT_TYPE_CODE"].ToString());
                            gcCCOutput.AllowCreditCard = true;
                            // Each card row adds one entry; a null column simply leaves that
                            // property unset on the entry.
                            ReceiptAndCreditCardType receiptAndCreditCardType = new ReceiptAndCreditCardType();
                            receiptAndCreditCardType.ReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                            if (dr["WEB_DESCR"] != System.DBNull.Value) receiptAndCreditCardType.ReceiptTypeDescription = dr["WEB_DESCR"].ToString();
                            if (dr["CODE"] != System.DBNull.Value) receiptAndCreditCardType.CreditCardType = dr["CODE"].ToString();
                            if (dr["DESCR"] != System.DBNull.Value) receiptAndCreditCardType.CreditCardTypeDescription = dr["DESCR"].ToString();
                            if (dr["CC_LENGTH"] != System.DBNull.Value) receiptAndCreditCardType.Length = dr["CC_LENGTH"].ToString();
                            if (dr["CC_START_DIGITS"] != System.DBNull.Value) receiptAndCreditCardType.StartDigits = dr["CC_START_DIGITS"].ToString();
                            gcCCOutput.CreditCardTypes.Add(receiptAndCreditCardType);
                        }
                        else if (dr["ECHECK_RECEIPT_FLAG"] != System.DBNull.Value && dr["ECHECK_RECEIPT_FLAG"].ToString().ToUpper() == "Y")
                        {
                            _logger.Debug("adding eCheck receipt type {0}", dr["RECEIPT_TYPE_CODE"].ToString());
                            gcCCOutput.AllowECheck = true;
                            // With several eCheck rows, each overwrites the receipt type and
                            // identifier flag, so the last row in display order wins.
                            gcCCOutput.ECheckReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                            // The flag is true only when this row's handler code equals that
                            // literal exactly, with case and spacing significant.
                            gcCCOutput.PersonalIdentifierRequiredFlag = dr["PAYMENT_HANDLER_CODE"].ToString() == "VERISIGN";
                        }
                        else if (dr["PAYMENT_HANDLER_CODE"].ToString() == "PAYPAL")
                        {
                            _logger.Debug("adding Paypal receipt type {0}", dr["RECEIPT_TYPE_CODE"].ToString());

                            // Credentials are looked up under this row's own handler code and
                            // merchant id, not under the input.
                            string APIUsername = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(dr["PAYMENT_HANDLER_CODE"].ToString(), dr["MERCHANT_ID"].ToString(), "API USER NAME");
                            string APIPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(dr["PAYMENT_HANDLER_CODE"].ToString(), dr["MERCHANT_ID"].ToString(), "API PASSWORD");
                            string APISignature = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(dr["PAYMENT_HANDLER_CODE"].ToString(), dr["MERCHANT_ID"].ToString(), "API SIGNATURE");

                            // If any of the three credentials is null or empty, PayPal is switched
                            // off but its receipt type is still reported, and PayPalMerchant is
                            // left unset.
                            if (string.IsNullOrEmpty(APIUsername) || string.IsNullOrEmpty(APIPassword) || string.IsNullOrEmpty(APISignature))
                            {
                                _logger.Debug("Paypal option is not allowed because one of the API USER NAME,API PASSWORD or API SIGNATURE is not provided.");
                                gcCCOutput.AllowPayPal = false;
                                gcCCOutput.PayPalReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                            }
                            else
                            {
                                gcCCOutput.AllowPayPal = true;
                                gcCCOutput.PayPalReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                                gcCCOutput.PayPalMerchant = dr["MERCHANT_ID"].ToString();
                            }
                        }
                        else
                        {
                            // Rows matching none of the three cases are logged and skipped without
                            // changing the output.
                            _logger.Debug("receipt type {0} is marked as neither credit card or eCheck ", dr["RECEIPT_TYPE_CODE"].ToString());
                        }
                    }
                }

                // Employer and bill-me-later checks run only when a session key is given, the
                // checkout is not a guest checkout, session state holds an IOrderMasters with
                // exactly one order, and that order is not an affiliate order.
                if (string.IsNullOrEmpty(gcCCInput.OrderSessionStateKey))
                {
                    _logger.Debug("order session state key is null. Not chekcing bill me later or bill primary employer.");
                }
                else if (gcCCInput.GuestCheckout.HasValue && gcCCInput.GuestCheckout.Value == true)
                {
                    _logger.Debug("this is guest checkout. not checking for bill me later or bill primary employer");
                }
                else
                {
                    _logger.Debug("fetching order from session state");
                    IOrderMasters orderMasters = null;
                    // Anything stored under the key that is not an IOrderMasters, including null,
                    // is treated as a failed fetch.
                    object o2 = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, gcCCInput.OrderSessionStateKey);
                    if (null != o2 && o2 is IOrderMasters)
                    {
                        orderMasters = (IOrderMasters)o2;
                        // Zero orders or more than one order both skip the checks under the same
                        // "no order fetched" log message.
                        if (orderMasters.Count == 1)
                        {
                            // When the first order's bill-to master customer id equals the
                            // collection's SegmentQualifier1, the order is handled as affiliate
                            // management and both options stay false.
                            if (!string.IsNullOrEmpty(orderMasters.SegmentQualifier1) && orderMasters[0].BillMasterCustomerId == orderMasters.SegmentQualifier1)
                            {
                                _logger.Debug("affiliate management. do not check for bill me later or bill primary employer");
                            }
                            else
                            {
                                _logger.Debug("getting bill primary employer");
                                // The employer option is copied straight from the single order.
                                gcCCOutput.AllowBillPrimaryEmployer = orderMasters[0].CanBillPrimaryEmployer;

                                // A null or false BillMeLaterEnabled leaves AllowBillMeLater false
                                // without looking at the order lines.
                                if (gcCCInput.BillMeLaterEnabled.HasValue && gcCCInput.BillMeLaterEnabled.Value == true)
                                {
                                    _logger.Debug("getting bill me later qualified order details");
                                    // Only lines marked as new and whose line type code is not
                                    // "IC" are candidates.
                                    List<IOrderDetail> orderDetailsQualifiedForBillMeLater = orderMasters[0].Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && dtl.LineTypeCodeString != "IC").ToList();

                                    _logger.Debug("found {0} bill me later qualified order details", orderDetailsQualifiedForBillMeLater.Count.ToString());
                                    foreach (IOrderDetail dtl in orderDetailsQualifiedForBillMeLater)
                                    {
                                        if (dtl.IsProductAndCustomerQualifyForBillMe)
                                        {
                                            if (string.IsNullOrEmpty(gcCCOutput.QualifiedLineNumbersForBillMeLater))
                                            {
                                                gcCCOutput.QualifiedLineNumbersForBillMeLater = dtl.OrderLineNumber.ToString();
                                            }
                                            else
                                            {
                                                gcCCOutput.QualifiedLineNumbersForBillMeLater = gcCCOutput.QualifiedLineNumbersForBillMeLater + "," + dtl.OrderLineNumber.ToString();
                                            }
                                        }
                                    }

                                    // Bill-me-later is allowed exactly when at least one line
                                    // number was collected.
                                    gcCCOutput.AllowBillMeLater = !string.IsNullOrEmpty(gcCCOutput.QualifiedLineNumbersForBillMeLater);
                                }
                            }
                        }
                        else
                        {
                            _logger.Debug("no order fetched from session state to check for bill me later or bill primary employer");
                        }
                    }
                    else
                    {
                        _logger.Debug("failed to get order from session state to check for bill me later or bill primary employer");
                    }
                }

                return gcCCOutput;
            }
            catch (Exception exp)
            {
                // Wrapping uses the exception's full ToString text, so exceptions thrown above
                // appear nested inside this message.
                throw ValidationHelpers.CreateException("Error encountered while getting payment type." + exp.ToString());
            }
        }
    }
}

using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.RateInfo;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Works out which payment options a shopper may use: credit card types, eCheck, PayPal, bill
    /// me later and billing the primary employer.
    /// </summary>
    class GetPaymentType : IServiceOperationManager
    {
        #region constructor
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        #region methods
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = (GetPaymentTypeInput)o;
            var output = new GetPaymentTypeOutput();
            try
            {
                _logger.Debug("initializing output");
                // Every option starts disabled and is only switched on by a matching receipt type
                // or order check below.
                output.AllowBillMeLater = false;
                output.AllowCreditCard = false;
                output.AllowBillPrimaryEmployer = false;
                output.AllowECheck = false;
                output.QualifiedLineNumbersForBillMeLater = string.Empty;
                output.CreditCardTypes = new System.Data.Objects.DataClasses.EntityCollection<ReceiptAndCreditCardType>();

                output.BillMePurchaseOrderRequiredFlag = false;
                output.PersonalIdentifierRequiredFlag = false;
                CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnits appOrganization = null;
                appOrganization = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_ApplicationOrganizationUnits(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
                // Purchase-order requirement comes from the first organization unit only, and
                // stays false if none is cached.
                if (appOrganization.Count > 0)
                {
                    if (appOrganization[0] != null)
                    {
                        output.BillMePurchaseOrderRequiredFlag = appOrganization[0].BillMePurchaseOrderRequiredFlag;
                    }
                }
                // An eCommerce batch is opened when none exists; checking again afterwards makes
                // failure to open it an error rather than a null batch.
                if (!CALNENIX.Global.FinancialBatches.Exists(ProductHelpers.OrgId, ProductHelpers.OrgUnitId))
                {
                    var helper = new Milerel.DataServices.Business.Base.Helpers.Helpers.AccountingBatchHelper();
                    helper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

                }

                if (!CALNENIX.Global.FinancialBatches.Exists(ProductHelpers.OrgId, ProductHelpers.OrgUnitId))
                    throw ValidationHelpers.CreateException("Cannot open eCommerce batch");

                output.Batch = CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId;

             
                _logger.Debug("retrieving payment details for batch {0} and currency {1}", CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId, input.CurrencyCode);
                System.Text.StringBuilder sb = new System.Text.StringBuilder();
                sb.AppendLine(@" SELECT FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE, FAR_RECEIPT_TYPE.WEB_DESCR, FAR_RECEIPT_TYPE.WEB_DESCR, ");
                sb.AppendLine(@" FAR_RECEIPT_TYPE.CREDIT_CARD_RECEIPT_FLAG, FAR_RECEIPT_TYPE.ECHECK_RECEIPT_FLAG,FAR_RECEIPT_TYPE.CC_LENGTH, ");
                sb.AppendLine(@" FAR_RECEIPT_TYPE.CC_START_DIGITS, APP_CODE.CODE, APP_CODE.DESCR, FAR_BATCH_DETAIL.PAYMENT_HANDLER_CODE,FAR_BATCH_DETAIL.MERCHANT_ID ");
                sb.AppendLine(@" FROM FAR_BATCH_DETAIL (nolock) ");
                sb.AppendLine(@" INNER JOIN FAR_RECEIPT_TYPE (nolock) ON FAR_BATCH_DETAIL.ORG_ID = FAR_RECEIPT_TYPE.ORG_ID AND FAR_BATCH_DETAIL.ORG_UNIT_ID = ");
                sb.AppendLine(@" FAR_RECEIPT_TYPE.ORG_UNIT_ID AND FAR_BATCH_DETAIL.RECEIPT_TYPE_CODE = FAR_RECEIPT_TYPE.RECEIPT_TYPE_CODE ");
                sb.AppendLine(@" LEFT OUTER JOIN APP_CODE (nolock) ON APP_CODE.CODE = FAR_RECEIPT_TYPE.CREDIT_CARD_TYPE_CODE AND  APP_CODE.SUBSYSTEM = 'CCP' AND APP_CODE.[TYPE] = 'CREDIT_CARD_TYPE' ");
                // Every value placed in the SQL text goes through QuoteString, since the query is
                // built by string concatenation.
                sb.AppendLine(" WHERE FAR_BATCH_DETAIL.ORG_ID = ");
                sb.AppendLine(CALNENIX.Common.Functions.QuoteString(ProductHelpers.OrgId));
                sb.AppendLine(" AND FAR_BATCH_DETAIL.ORG_UNIT_ID = ");
                sb.AppendLine(CALNENIX.Common.Functions.QuoteString(ProductHelpers.OrgUnitId));
                sb.AppendLine(" AND FAR_BATCH_DETAIL.BATCH = ");
                sb.AppendLine(CALNENIX.Common.Functions.QuoteString(CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId));

                // Without a currency code, receipt types of every currency in the batch are
                // returned.
                if (!string.IsNullOrEmpty(input.CurrencyCode))
                {
                    sb.AppendLine(@" AND FAR_BATCH_DETAIL.CURRENCY_CODE = ");
                    sb.AppendLine(CALNENIX.Common.Functions.QuoteString(input.CurrencyCode));
                }

                // Sorting by display order keeps the credit card list in the order the checkout
                // shows it.
                sb.AppendLine(" ORDER BY FAR_RECEIPT_TYPE.DISPLAY_ORDER ");

                CALNENIX.DataAccess.SimpleRequest request = new CALNENIX.DataAccess.SimpleRequest("CREDIT_CARD_TYPE", sb.ToString());
                CALNENIX.Interfaces.IResultSet resultSet = CALNENIX.Global.App.GetData(request);
                DataSet ds = resultSet.Unpack();

                if (ds != null && ds.Tables.Count > 0)
                {
                    foreach (System.Data.DataRow dr in ds.Tables[0].Rows)
                    {
                        // Flags are checked in order: credit card first, then eCheck, then PayPal
                        // handler, so a row marked both credit card and eCheck counts only as
                        // credit card.
                        if ((dr["CREDIT_CARD_RECEIPT_FLAG"] != System.DBNull.Value) && (dr["CREDIT_CARD_RECEIPT_FLAG"].ToString().ToUpper() == "Y"))
                        {
                            _logger.Debug("adding credit card receipt type {0}", dr["RECEIPT_TYPE_CODE"].ToString());
                            output.AllowCreditCard = true;
                            ReceiptAndCreditCardType rct = new ReceiptAndCreditCardType();
                            rct.ReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                            if (dr["WEB_DESCR"] != System.DBNull.Value)
                            {
                                rct.ReceiptTypeDescription = dr["WEB_DESCR"].ToString();
                            }

                            if (dr["CODE"] != System.DBNull.Value)
                            {
                                rct.CreditCardType = dr["CODE"].ToString();
                            }

                            if (dr["DESCR"] != System.DBNull.Value)
                            {
                                rct.CreditCardTypeDescription = dr["DESCR"].ToString();
                            }

                            if (dr["CC_LENGTH"] != System.DBNull.Value)
                            {
                                rct.Length = dr["CC_LENGTH"].ToString();
                            }

                            if (dr["CC_START_DIGITS"] != System.DBNull.Value)
                            {
                                rct.StartDigits = dr["CC_START_DIGITS"].ToString();
                            }

                            output.CreditCardTypes.Add(rct);

                        }

                        else if ((dr["ECHECK_RECEIPT_FLAG"] != System.DBNull.Value) && (dr["ECHECK_RECEIPT_FLAG"].ToString().ToUpper() == "Y"))
                        {
                            _logger.Debug("adding eCheck receipt type {0}", dr["RECEIPT_TYPE_CODE"].ToString());
                            output.AllowECheck = true;
                            // Only one eCheck receipt type is kept; a later eCheck row overwrites
                            // the earlier one.
                            output.ECheckReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                            // A personal identifier is required only when the eCheck handler is
                            // VERISIGN.
                            output.PersonalIdentifierRequiredFlag = (dr["PAYMENT_HANDLER_CODE"].ToString() == "VERISIGN");


                        }
                        else if (dr["PAYMENT_HANDLER_CODE"].ToString() == "PAYPAL")
                        {
                            _logger.Debug("adding Paypal receipt type {0}", dr["RECEIPT_TYPE_CODE"].ToString());

                            var strAPIUser = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(dr["PAYMENT_HANDLER_CODE"].ToString(), dr["MERCHANT_ID"].ToString(), "API USER NAME");
                            var strAPIPwd = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(dr["PAYMENT_HANDLER_CODE"].ToString(), dr["MERCHANT_ID"].ToString(), "API PASSWORD");
                            var strAPISignature = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(dr["PAYMENT_HANDLER_CODE"].ToString(), dr["MERCHANT_ID"].ToString(), "API SIGNATURE");

                            // PayPal stays disabled unless user name, password and signature are
                            // all configured for that merchant, but the receipt type is still
                            // returned.
                            if (string.IsNullOrEmpty(strAPIUser) || string.IsNullOrEmpty(strAPIPwd) || string.IsNullOrEmpty(strAPISignature))
                            {
                                _logger.Debug("Paypal option is not allowed because one of the API USER NAME,API PASSWORD or API SIGNATURE is not provided.");
                                output.AllowPayPal = false;
                                output.PayPalReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                            }

                            else
                            {
                                output.AllowPayPal = true;
                                output.PayPalReceiptType = dr["RECEIPT_TYPE_CODE"].ToString();
                                output.PayPalMerchant = dr["MERCHANT_ID"].ToString();

                            }
                        }
                        else
                        {
                            _logger.Debug("receipt type {0} is marked as neither credit card or eCheck ", dr["RECEIPT_TYPE_CODE"].ToString());
                        }
                    }
                }

                // Bill me later and bill primary employer need the stored order, so they are
                // skipped without a session key and for guest checkout; a null GuestCheckout
                // counts as not a guest.
                if (string.IsNullOrEmpty(input.OrderSessionStateKey))
                    _logger.Debug("order session state key is null. Not chekcing bill me later or bill primary employer.");
                else if (!input.GuestCheckout.GetValueOrDefault() || !input.GuestCheckout.HasValue)
                {
                    _logger.Debug("fetching order from session state");
                    var orderMaster = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, input.OrderSessionStateKey) as IOrderMasters;

                    if (orderMaster != null && orderMaster is IOrderMasters)
                    {
                       // Only a single-order cart is checked; any other count leaves both options
                       // off.
                       if (orderMaster.Count == 1)
                        {
                            // When the bill-to customer equals the first segment qualifier, both
                            // options stay off.
                            if ((!string.IsNullOrEmpty(orderMaster.SegmentQualifier1)) && (orderMaster[0].BillMasterCustomerId == orderMaster.SegmentQualifier1))
                            {
                                _logger.Debug("affiliate management. do not check for bill me later or bill primary employer");
                            }
                            else
                            {
                                _logger.Debug("getting bill primary employer");
                                output.AllowBillPrimaryEmployer = orderMaster[0].CanBillPrimaryEmployer;

                                if (input.BillMeLaterEnabled.HasValue && input.BillMeLaterEnabled.GetValueOrDefault())
                                {
                                    _logger.Debug("getting bill me later qualified order details");
                                    // Only new lines are considered, and lines of type IC are
                                    // excluded.
                                    var orderDetailsForBillMeLater = orderMaster[0].Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && dtl.LineTypeCodeString != "IC").ToList();
                                    _logger.Debug("found {0} bill me later qualified order details", orderDetailsForBillMeLater.Count.ToString());

                                    foreach (IOrderDetail dtl in orderDetailsForBillMeLater)
                                    {
                                        if (dtl.IsProductAndCustomerQualifyForBillMe)
                                        {
                                            if (string.IsNullOrEmpty(output.QualifiedLineNumbersForBillMeLater))
                                            {
                                                output.QualifiedLineNumbersForBillMeLater = dtl.OrderLineNumber.ToString();
                                            }
                                            else
                                            {
                                                // Qualified line numbers form a comma list, e.g.
                                                // lines 1 and 3 give "1,3".
                                                output.QualifiedLineNumbersForBillMeLater = output.QualifiedLineNumbersForBillMeLater + "," + dtl.OrderLineNumber.ToString();
                                            }
                                        }

                                    }

                                    // Bill me later is allowed only if at least one line
                                    // qualified.
                                    output.AllowBillMeLater = !string.IsNullOrEmpty(output.QualifiedLineNumbersForBillMeLater);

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
                else
                    _logger.Debug("this is guest checkout. not checking for bill me later or bill primary employer");


                return output;
            }
            catch (Exception ex)
            {
                // Any failure, including the batch error above, is rethrown with the full
                // exception text appended.
                throw ValidationHelpers.CreateException("Error encountered while getting payment type." + ex.ToString());
            }
        }

        #endregion
    }
}

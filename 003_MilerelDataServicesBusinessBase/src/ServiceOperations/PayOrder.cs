/*
 * Takes payment for order lines through an accounts-receivable receipt, and can attach a credit
 * card to renewable order lines instead. DoProcess first requires an open eCommerce batch. When a
 * session key is given, it loads the cart's orders from session state, may write card details onto
 * their lines and saves them. If payment is still due, it fills _receiptLines
 * (AddLinesFromSingleOrder first, then AddLinesFromMultipleOrders), builds a receipt from those
 * pairs, sets the payment details and authorizes it. After a successful authorization,
 * setAutoRenewalInfo copies the card to flagged lines and null is written under the session key.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using ProductHelpers = Milerel.DataServices.Business.Base.Helpers.ProductHelpers;
using System.Collections.Generic;
using Milerel.Logging;
using System.Linq;
using System.Data.Objects.DataClasses;
using CALNENIX.API.AccountingInfo;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Keeps _receiptLines as instance state shared by the line-collecting helpers, DoProcess and
    /// setAutoRenewalInfo; the array is only allocated while it is null.
    /// </summary>
    class PayOrder : IServiceOperationManager
    {
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Lines to pay as (order number, line number) pairs. A line number of 0 comes from a
        /// whole-order request, and setAutoRenewalInfo matches it against every line of that order.
        /// initArray sizes the array: single-order entries go at the front and multi-order entries
        /// at the tail.
        /// </summary>
        private Tuple<string, int>[] _receiptLines = null;

        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            PayOrderInput p = (PayOrderInput)o;
            IOrderMasters retOMCollection = null;
            string lineItems = string.Empty;
            string stateKey = null;
            bool retVal = true;
            // The session key is optional; without it no cart is loaded, retOMCollection stays
            // null, retVal stays true and only the receipt section runs.
            if (!string.IsNullOrEmpty(((PayOrderInput)o).OrderSessionStateKey))
            {
                stateKey = ((PayOrderInput)o).OrderSessionStateKey;
            }
            _logger.Trace("opening eCommerce batch");
            // Open a ECommerce batch
            var batchOpen = new Milerel.DataServices.Business.Base.Helpers.Helpers.AccountingBatchHelper();
            // Fills the global FinancialBatches entry for the current organization and unit. Its
            // BatchId is read again later for card-of-record lookups and for the batch-detail
            // filter in SetReceiptType.
            batchOpen.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

            // Verify that the AR batch entry was opened and built globally.
            if (String.IsNullOrEmpty(Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId))
            {
                // An empty BatchId stops the whole operation with an exception before any order or
                // receipt is touched.
                ThrowException("Cannot open an eCommerce batch");
            }

            #region Pay Order
            PayOrderOutput returnValue = new PayOrderOutput();
            returnValue.Success = true;
            if (!string.IsNullOrEmpty(stateKey))
            {
                Object getOMObj; 
                // The stored object is used only if it is an IOrderMasters holding at least one
                // order; anything else leaves retOMCollection null. Only the first order's lines
                // are read or changed.
                getOMObj = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, stateKey);
                if (getOMObj != null)
                {
                    if (getOMObj is IOrderMasters && ((IOrderMasters)getOMObj).Count > 0)
                    {
                        retOMCollection = (IOrderMasters)getOMObj;
                    }
                }

                decimal retBalAmt = 0;
                if (retOMCollection != null)
                {
                    retBalAmt = ShoppingCartHelper.GetOrderActualBalace(retOMCollection[0], true);
                }
                // retVal turns false only for a card-attach request on a cart whose first order
                // has nothing left to pay. The lines then get card details below and the payment
                // section is skipped. For example, AddCCToOrderLine true with balance 0 gives no
                // receipt, while with balance 25 a receipt is still taken.
                if (p.AddCCToOrderLine == true && retOMCollection != null && retBalAmt == 0)
                {
                    retVal = false;
                }
                if (retOMCollection != null)
                {
                    retOMCollection[0].LinesRemovedDuringRenewal = p.RemovedOrderLines;
                    for (int k = 0; k < retOMCollection[0].Details.Count; k++)
                    {
                        // Get the current order line
                        var line = retOMCollection[0].Details[k];

                        if (line == null)
                        {
                            continue;
                        }
                        if (line.IsNewObjectFlag)
                        {
                            lineItems += line.OrderLineNumber.ToString() + ",";
                        }
                        if (retVal == false)
                        {
                            // Get the existing line CCInfo, if there is one.
                            // This is what we will check to see if we have to overwrite CCInfo or not.
                            var existingLineCcInfo = line.CCInfo;
                            // Every non-null line is switched to card auto-pay in this mode. An
                            // existing CCInfo survives the check below only when the incoming
                            // profile id is non-null and equal to its own and the receipt types
                            // also match; otherwise it is removed and a fresh one is added.
                            line.AutoPayMethodCodeString = "CC";
                            // Does the line in question already have a CC number associated with it (either as a result of an error, or for a manual CC edit)?
                            // If we assume for a minute that the incoming Customer CCProfile is not NULL AND we have an existing one, these will be used to decide
                            // if we are using the incoming values or overwriting with the existing one.
                            if (existingLineCcInfo != null &&
                                !((existingLineCcInfo?.CustomerCreditCardProfileId == p.CustomerCreditCardProfileId && p.CustomerCreditCardProfileId != null)
                                    && existingLineCcInfo?.ReceiptTypeCodeString == p.ReceiptType))
                            {
                                // Empty it out and start over.
                                line.Children["CCInfo"].Remove(existingLineCcInfo);
                                // Force this.
                                existingLineCcInfo = line.CCInfo;
                            }

                            // Either we didn't have a CC before this, or we did one and now need a new one.
                            // This also handles the situation where the incoming specific CCProfile was null, but there was an existing one.
                            // This should be easily expanded to handle new calls from a UI to edit in place existing CCInfo if that is required.
                            if (existingLineCcInfo == null)
                            {
                                // After AddNew the line's CCInfo property is read again to pick up
                                // the new child.
                                line.Children["CCInfo"].AddNew();
                                existingLineCcInfo = line.CCInfo;

                            // This check sits inside the block above, so card data is only written
                            // to a CCInfo created here. An existing CCInfo kept by the match test
                            // is left unchanged.
                            if (existingLineCcInfo != null)
                                {
                                    if (p.UseCreditCardOnFile == true)
                                    {
                                        _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo_PayOrder");
                                        // A null profile id is passed as 0, and the open batch's
                                        // id goes along with the profile id and receipt type.
                                        existingLineCcInfo.RetrieveCreditCardOfRecord(p.CustomerCreditCardProfileId != null ? (long)p.CustomerCreditCardProfileId : 0, p.ReceiptType, Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId);
                                    }
                                    else
                                    {
                                        _logger.Debug("setting credit card properties on ccInfo_payOrder");
                                        existingLineCcInfo.ReceiptTypeCodeString = p.ReceiptType;
                                        existingLineCcInfo.CCReferenceDecrypted = p.CreditCardNumber;
                                        // The CVV is blanked rather than kept on the line.
                                        existingLineCcInfo.Cvv2Number = string.Empty;
                                        existingLineCcInfo.CCName = p.NameOnCard;
                                        // Expiry is set to the last day of the given month: month
                                        // 4 gives day 30, and month 2 of a non-leap year gives day
                                        // 28. A null year or month becomes 0, which
                                        // DateTime.DaysInMonth and the constructor reject with an
                                        // ArgumentOutOfRangeException.
                                        existingLineCcInfo.CCExpirationDate = new DateTime((short)(p.ExpirationYear ?? 0), (short)(p.ExpirationMonth ?? 0),
                                        DateTime.DaysInMonth((short)(p.ExpirationYear ?? 0), (short)(p.ExpirationMonth ?? 0)));
                                        // Billing fields are overwritten only when the input
                                        // supplies them, so blank input leaves the new CCInfo's
                                        // own values.
                                        if (!string.IsNullOrEmpty(p.BillingAddressStreet)) existingLineCcInfo.CCAddress1 = p.BillingAddressStreet;
                                        if (!string.IsNullOrEmpty(p.BillingAddressCity)) existingLineCcInfo.CCCity = p.BillingAddressCity;
                                        if (!string.IsNullOrEmpty(p.BillingAddressState)) existingLineCcInfo.CCState = p.BillingAddressState;
                                        if (!string.IsNullOrEmpty(p.BillingAddressPostalCode)) existingLineCcInfo.CCPostalCode = p.BillingAddressPostalCode;
                                        if (!string.IsNullOrEmpty(p.BillingAddressCountryCode)) existingLineCcInfo.CCCountryCode = p.BillingAddressCountryCode;
                                        // With a card number present, SetReceiptType may replace
                                        // the receipt type set above with one from the open batch
                                        // that accepts this card.
                                        if (existingLineCcInfo != null && !string.IsNullOrEmpty(p.CreditCardNumber))
                                        {
                                            SetReceiptType(existingLineCcInfo , p.CurrencyCode , p.CreditCardNumber);
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
                // Saves all orders. If the save fails with issues on the first order, each issue
                // that needs a response gets its default response and the save is retried once. A
                // second failure, or a failure without issues on the first order, fills
                // ErrorMessage and clears Success, which also skips the payment section.
                if (retOMCollection != null && !retOMCollection.Save())
                {
                    if (retOMCollection[0].ValidationIssues.Count > 0)
                    {
                        for (int j = 0; j < retOMCollection.ValidationIssues.Count; j++)
                        {
                            if (retOMCollection.ValidationIssues[j].ResponseRequired)
                            {
                                retOMCollection.ValidationIssues[j].Responses.SelectedResponse = retOMCollection.ValidationIssues[j].Responses.DefaultResponse;
                            }
                        }

                        if (!retOMCollection.Save())
                        {
                            returnValue.ErrorMessage = ValidationHelpers.GetValidationMessage(retOMCollection.ValidationIssues);
                            returnValue.Success = false;
                        }
                    }
                    else
                    {
                        returnValue.ErrorMessage = ValidationHelpers.GetValidationMessage(retOMCollection.ValidationIssues);
                        returnValue.Success = false;
                    }
                }
                
            }
            #endregion Line for CC Renewal

            #region Line for pay order
            // Payment runs only when the cart step neither switched to card-attach mode nor failed
            // to save; with no session key both conditions hold.
            if (retVal && returnValue.Success == true)
            {
                // Success is cleared first and later set from the authorization outcome.
                returnValue.Success = false;
                // A new receipt is added to a read-only ARReceipts collection, and the whole
                // collection is later handed to authorizeReceipt.
                IARReceipts arReceipts = (IARReceipts)Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.AccountingInfo, "ARReceipts");
                IARReceipt arReceipt = arReceipts.AddNew();

                // Is this a ARReceipt from CC renewal
                arReceipt.AddCCToOrderLine = (p.AddCCToOrderLine == true) ? true : false;

                if (!string.IsNullOrEmpty(p.IPAddress))
                {
                    arReceipt.IPAddress = p.IPAddress;
                }

                // Order matters: the single-order call fills _receiptLines from index 0 and the
                // multi-order call fills its tail. For example, order A with lines "1,3" plus two
                // multi lines gives a 4-slot array, with A/1 and A/3 at slots 0 and 1 and the
                // multi lines at slots 2 and 3.
                AddLinesFromSingleOrder(arReceipt, p.OrderNumber, p.OrderLineNumbers, p.ApplyPaymentToOrderLines);
                AddLinesFromMultipleOrders(arReceipt, p.ApplyPaymentToOrderLines);

                // we have no lines to process.
                if (_receiptLines == null || _receiptLines.Length == 0)
                {
                    _logger.Error("no valid orders found to pay");
                    ThrowException("No valid orders found to pay");
                }

                arReceipt.AddOrderLineToPayWithReceipt(_receiptLines);

                // if bill-to is present, receipt against bill-to, else on receipt-to
                string billToMC = string.Empty;
                short? billToSC = null;
                if (!string.IsNullOrWhiteSpace(p.BillMasterCustomerId))
                {
                    billToMC = p.BillMasterCustomerId;
                    billToSC = p.BillSubCustomerId;
                }
                else
                {
                    billToMC = p.MasterCustomerId;
                    billToSC = p.SubCustomerId;
                }
                bool completed = false;
                long ccProfileId = 0;
                // A null profile id becomes 0, which is passed on to setGenericReceipInfo and
                // setAutoRenewalInfo.
                if (p.CustomerCreditCardProfileId != null)
                {
                    ccProfileId = p.CustomerCreditCardProfileId.Value;
                }
                if (!String.IsNullOrEmpty(p.CreditCardNumber))
                {
                    // The receipt type is chosen from the card number in the input currency, or in
                    // the base currency when none is given. This runs before setGenericReceipInfo.
                    var currency = ProductHelpers.BaseCurrency;
                    if (!string.IsNullOrEmpty(p.CurrencyCode))
                    {
                        currency = p.CurrencyCode;
                    }
                    ShoppingCartHelper.SetReceiptTypeByCard(arReceipt, p.CreditCardNumber, currency);
                }
                int changes = 0;
                // If this returns false, the payment details, cash application and authorization
                // are all skipped. completed stays false and the receipt's validation issues
                // become the error message.
                if (ShoppingCartHelper.setGenericReceipInfo(arReceipt, p.MasterCustomerId, p.SubCustomerId, billToMC, billToSC, p.ReceiptType,
                    p.CurrencyCode, p.UseCreditCardOnFile, p.Cvv2, ccProfileId) )
                {
                    // For payment types 1 CC, 2 Echeck, 3 PayPal either one of the 3 methods should be called
                    // which sets the specific info for the payment
                    if (!string.IsNullOrEmpty(p.CreditCardNumber))
                    {
                        // A card number wins over a bank routing number, which wins over PayPal;
                        // with none of them, only the generic info is set.
                        ShoppingCartHelper.setCreditCardReceipInfo(arReceipt, p.CreditCardNumber, p.Cvv2, p.ExpirationMonth, p.ExpirationYear,
                            p.NameOnCard, p.BillingAddressStreet, p.BillingAddressCity, p.BillingAddressState, p.BillingAddressPostalCode,
                            p.BillingAddressCountryCode, p.EmailAddress, p.PhoneNumber, p.IPAddress );
                    }
                    else if (!string.IsNullOrEmpty(p.BankRoutingNumber))
                    {
                        ShoppingCartHelper.setEcheckReceipInfo(arReceipt, p.BankRoutingNumber, p.BankAccountNumber,p.PersonalIDType,p.DriversLicenseNumber,p.DriversLicenseState,p.FederalTaxId,p.DateOfBirth,p.CheckType, p.CheckNumber, p.NameOnCard,
                            p.BillingAddressStreet, p.BillingAddressCity, p.BillingAddressState, p.BillingAddressPostalCode, p.BillingAddressCountryCode,
                            p.EmailAddress, p.PhoneNumber, p.IPAddress);
                    }
                    else if (p.PaypalSelected == true)
                    {
                        ShoppingCartHelper.setPayPalReceipInfo(arReceipt, p.PaypalToken, p.PaypalPayerId, p.PaypalTransactionId, p.NameOnCard, p.BillingAddressStreet,
                            p.BillingAddressCity, p.BillingAddressState, p.BillingAddressPostalCode, p.BillingAddressCountryCode, p.EmailAddress, p.PhoneNumber,
                            p.IPAddress);
                    }
                    // A partial payment applies only the requested amount when it is positive and
                    // below the receipt total. For example, a total of 100 with Amount 40 gives a
                    // receipt of 40, while Amount 0, 100 or 150 falls back to the full total.
                    if (p.AcceptPartialPayment == true && p.Amount.HasValue && p.Amount.Value > 0 && p.Amount < arReceipt.ActualAmount)
                    {
                        arReceipt.ActualAmount = p.Amount.Value;
                        arReceipt.ApplyCash(p.Amount.Value,null,0,false);
                    }
                    else
                    {
                        // apply cash to set legacy info such as Trans etc
                        arReceipt.ApplyCash(arReceipt.ActualAmount,null,0,false );

                        _logger.Trace("setting ActualAmount on receipt to {0}", arReceipt.ActualAmount.ToString());
                    }
                    _logger.Trace("Removing UnpaidRows from receipt");
                    // Runs after cash is applied, so it sees the amounts that ApplyCash set.
                    arReceipt.RemoveUnpaidRows();

                    // Audit fields are set on the whole receipt collection before authorization.
                    AddModOperHelper.SetAddModOper(arReceipts, p);
                    // A null RememberCard counts as false; the bill-to is always remembered.
                    completed = ShoppingCartHelper.authorizeReceipt(arReceipts, rememberBillTo: true, rememberCreditCard: ((p.RememberCard != null && p.RememberCard == true) ? true : false), customerCreditCardProfile: null );
                }


                returnValue.Success = completed;
                if (!completed)
                {
                    // On failure the message comes from the receipt's validation issues, not from
                    // the orders.
                    returnValue.ErrorMessage = ValidationHelpers.GetValidationMessage(arReceipt.ValidationIssues);
                }
                else
                {
                    returnValue.ReceiptNumber = (long)arReceipt.ReceiptNumber;
                    returnValue.AuthorizationNumber = arReceipt.CCAuthorization;
                    // Card data is copied to renewal lines only after a non-empty authorization
                    // and only when a cart was loaded from session state. The save result of that
                    // step does not change Success.
                    if ((arReceipt.CCAuthorization.Length > 0) && (retOMCollection != null))
                    {
                        setAutoRenewalInfo(retOMCollection, arReceipt, p.UseCreditCardOnFile, ccProfileId);
                    }
                    if (!String.IsNullOrEmpty(stateKey))
                    {
                        // Null is written under the session key once payment succeeds.
                        ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, null, stateKey);
                    }
                }
            }

            #endregion Line for pay order

            // operationResult is true on every returned path, including failed payments, so
            // callers read Success and ErrorMessage for the outcome. Exceptions from
            // ThrowException leave the method before this point.
            returnValue.operationResult = true;
            return returnValue;

        }

        /// <summary>
        /// Returns false for a null type, a type without the credit-card flag, or a card number
        /// that the type rejects.
        /// </summary>
        private static bool IsValidCreditCardReceiptType(IARReceiptType receiptType, string creditCardNumber)
        {
            return receiptType != null && receiptType.CreditCardReceiptFlag && receiptType.IsCreditCardNumberValidForReceiptType(creditCardNumber);
        }
        /// <summary>
        /// Picks a receipt type for a line's CCInfo from the details of the open eCommerce batch.
        /// It first takes one in the requested currency that accepts the card, and only if the code
        /// is still blank, one in any other currency. Because DoProcess sets the code from the
        /// input beforehand, the fallback runs only when that input was blank. Nothing changes when
        /// currencyCode is empty.
        /// </summary>
        private static void SetReceiptType(IOrderDetailCCInfo lineCCInfo, string currencyCode, string creditCardNo)
        {
            var orderDetail = lineCCInfo.OrderDetail;
            var batchDetails = Global.GetCollectionReadOnly(orderDetail.OrganizationId, orderDetail.OrganizationUnitId,
                                                                   NamespaceEnum.AccountingInfo,
                                                                   "ARBatchDetails") as IARBatchDetails;
           
            // Details are filtered by the order line's organization and unit, but by the batch id
            // of the current organization's eCommerce batch.
            batchDetails.Filter.Add("OrganizationId", orderDetail.OrganizationId);
            batchDetails.Filter.Add("OrganizationUnitId", orderDetail.OrganizationUnitId);
            batchDetails.Filter.Add("Batch", Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId);
            batchDetails.Fill();
            if (!string.IsNullOrEmpty(currencyCode))
            {
                foreach (IARBatchDetail batchDetail in batchDetails)
                {
                    if (batchDetail.CurrencyCodeString == currencyCode && IsValidCreditCardReceiptType(batchDetail.ReceiptTypeInfo, creditCardNo))
                    {
                        lineCCInfo.ReceiptTypeCodeString = batchDetail.ReceiptTypeCodeString;
                        break;
                    }
                }
                if (string.IsNullOrWhiteSpace(lineCCInfo.ReceiptTypeCodeString))
                {
                    foreach (IARBatchDetail batchDetail in batchDetails)
                    {
                        if (batchDetail.CurrencyCodeString != currencyCode && IsValidCreditCardReceiptType(batchDetail.ReceiptTypeInfo, creditCardNo))
                        {
                            lineCCInfo.ReceiptTypeCodeString = batchDetail.ReceiptTypeCodeString;
                            break;
                        }
                    }
                }
            }
            
        }

        /// <summary>
        /// Runs after authorization, and acts only for card receipts whose payment handler is not
        /// set to skip authorization. Returns the save result, or true when nothing was saved.
        /// </summary>
        private bool setAutoRenewalInfo(IOrderMasters oMasters, IARReceipt arReceipt, bool? useCreditCardOnFile, long ccProfile)
        {
            bool saveOk = true;
            var flag = false;
            _logger.Trace("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");
            if (arReceipt.IsCreditCardReceipt &&
                arReceipt.BatchDetailInfo != null &&
                !ShoppingCartHelper.skipAuthorization(arReceipt.BatchDetailInfo.PaymentHandlerString))
            {
                if (oMasters.Count > 0)
                {
                    // Selects first-order lines already flagged RenewToCCFlag whose (order, line)
                    // pair is in _receiptLines, or whose order was paid whole through an (order,
                    // 0) pair. Tuple equality compares values, so for example A/0 matches every
                    // flagged line of order A.
                    var allLines = from IOrderDetail oDetail in oMasters[0].Details
                                   select oDetail;                 
                    // find lines for autorenewals
                    var detailsForRenewal = allLines.Where(p1 => (p1.RenewToCCFlag && (_receiptLines.Contains(new Tuple<string, int>(p1.OrderNumber, p1.OrderLineNumber)) || _receiptLines.Contains(new Tuple<string, int>(p1.OrderNumber, 0))))).ToList();
                    foreach (var line in detailsForRenewal)
                    {
                        _logger.Trace("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", line.OrderLineNumber.ToString());
                        line.RenewToCCFlag = true;
                        line.AutoPayMethodCodeString = "CC";
                        flag = true;
                        // Lines that already have a CCInfo keep it; only the auto-pay fields are
                        // set on them.
                        if (line.CCInfo == null)
                        {
                            var ccInfo = (IOrderDetailCCInfo)line.Children["CCInfo"].AddNew();
                            if (ccInfo != null)
                            {
                                // find if the cuccentreceipt is based on the creditcardprofile or the manually entered one.
                                // if CC of record, then set creditCard profile on CCInfo and call function to retrieve CC on record
                                if (useCreditCardOnFile == true)
                                {
                                    _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo");
                                    // With a card on file, the profile fills the CCInfo; no batch
                                    // id is passed here, unlike the cart step in DoProcess.
                                    ccInfo.RetrieveCreditCardOfRecord(ccProfile, arReceipt.ReceiptTypeCodeString, null);
                                }
                                else
                                {
                                    _logger.Debug("setting credit card properties on ccInfo");
                                    // Otherwise the card fields are copied from the authorized
                                    // receipt, and the CVV is blanked.
                                    ccInfo.ReceiptTypeCodeString = arReceipt.ReceiptTypeCodeString;
                                    ccInfo.CCReferenceDecrypted = arReceipt.CCReferenceDecrypted;
                                    ccInfo.CCExpirationDate = arReceipt.CCExpirationDate;
                                    ccInfo.Cvv2Number = string.Empty;
                                    ccInfo.CCName = arReceipt.CCName;
                                    ccInfo.CCAddress1 = arReceipt.CCAddress1;
                                    ccInfo.CCCity = arReceipt.CCCity;
                                    ccInfo.CCState = arReceipt.CCState;
                                    ccInfo.CCPostalCode = arReceipt.CCPostalCode;
                                    ccInfo.CCCountryCode = arReceipt.CCCountryCode;
                                }
                            }
                        }
                    }

                    // Orders are saved only if at least one line matched.
                    if (flag)
                    {
                        _logger.Trace("saving order with customer credit card information and making the order available for auto renewal");
                        saveOk = oMasters.Save();
                    }
                }

            }
            return saveOk;
        }


        /// <summary>
        /// Adds the input order's lines to _receiptLines from index 0 and returns how many were
        /// added. An empty lineNumbers or "0" adds one (order, 0) pair for the whole order.
        /// Otherwise the comma list is split with empty entries dropped, and each entry must parse
        /// as a short or the call throws.
        /// </summary>
        private int AddLinesFromSingleOrder(IARReceipt receipt, string orderNumber, string lineNumbers, EntityCollection<OrderLine> multilines)
        {
            int addedOrders = 0;
            if (!String.IsNullOrEmpty(orderNumber))
            {

                if (String.IsNullOrEmpty(lineNumbers) || lineNumbers == "0")
                {
                    if (_receiptLines == null)
                    {
                        initArray(1, multilines);
                    }

                    _receiptLines[0] = new Tuple<string, int>(orderNumber, 0);
                    addedOrders++;
                    _logger.Trace("added order {0} for payment", orderNumber);

                }
                else
                {
                    // For example, "1,,3" gives two entries, 1 and 3, while "1,x" stores 1 and
                    // then throws on x.
                    string[] l = lineNumbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
                    short slnbr;

                    foreach (string line in l)
                    {
                        if (!short.TryParse(line, out slnbr))
                        {
                            ThrowException("Invalid order line number");
                        }
                        else
                        {

                            if (_receiptLines == null)
                            {
                                // Sized from the split count, which counts every entry before
                                // parsing, with room added for the multi-order tail.
                                initArray(l.Length, multilines);
                            }

                            _receiptLines[addedOrders] = new Tuple<string, int>(orderNumber, slnbr);

                            addedOrders++;

                            _logger.Trace("added order {0} and line {1}for payment", orderNumber, slnbr.ToString());

                        }
                    }
                }

            }
            return addedOrders;
        }

        /// <summary>
        /// Writes each multi-order line into the tail of _receiptLines at index Length - Count + k.
        /// With no single-order entries the array is exactly Count long, so entry k goes to slot k.
        /// With two single-order entries and three multilines the array is 5 long, and the
        /// multilines go to slots 2, 3 and 4. OrderLineNumber is converted to int.
        /// </summary>
        private int AddLinesFromMultipleOrders(IARReceipt receipt, EntityCollection<OrderLine> multilines)
        {
            int addedOrders = 0;
            if (multilines == null)
                _logger.Trace("multilines is NULL");
            else
                _logger.Trace("multilines has {0} lines", multilines.Count.ToString());

            if (multilines != null && multilines.Count > 0)
            {
                if (_receiptLines == null)
                {
                    initArray(0, multilines);
                }

                foreach (var multiline in multilines)
                {
                    _receiptLines[_receiptLines.Length - multilines.Count + addedOrders] = new Tuple<string, int>(multiline.OrderNumber, Convert.ToInt32(multiline.OrderLineNumber));

                    addedOrders++;
                    _logger.Trace("added order {0} and line {1}for payment", multiline.OrderNumber, multiline.OrderLineNumber.ToString());

                }
            }
            return addedOrders;
        }

        /// <summary>
        /// Sizes _receiptLines for the single-order entries plus every multiline; a null multilines
        /// adds nothing.
        /// </summary>
        private void initArray(int linesFromSingleOrder, EntityCollection<OrderLine> multilines)
        {
            int linesFromMultipleOrders = 0;
            if (multilines != null)
            {
                linesFromMultipleOrders = multilines.Count;
            }
            _receiptLines = new Tuple<string, int>[linesFromSingleOrder + linesFromMultipleOrders];
        }

        /// <summary>
        /// Every failure message gets the same prefix, and the helper builds the exception that is
        /// thrown.
        /// </summary>
        public void ThrowException(string errorMessage)
        {
            throw ValidationHelpers.CreateException("Failed to pay order. " + errorMessage);
        }
    }
}

/*
 * Pays for shopping-cart orders and records the payment as an accounts-receivable receipt.
 * `DoProcess` first opens the eCommerce financial batch and loads the order collection kept in
 * session state. It can attach credit card details to order lines and saves those orders. Unless
 * `Is0DollarOrder` is cleared, it then builds a receipt from the order and line numbers collected
 * into `_receiptLines`, fills in card, e-check or PayPal details, applies cash and authorizes it.
 * On success it may set up credit card auto-renewal and clears the session entry.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices;
using CALNENIX.API.Core;
using CALNENIX.API.AccountingInfo;
using Milerel.Persistence;
using CALNENIX;
using Milerel.DataServices.Business.OBNORA.Helpers;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ContactsMgmt;
using System.Collections;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System.Data.Objects.DataClasses;
using System.ComponentModel;

using Milerel.Logging;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    class PayOrder : IServiceOperationManager
    {
        /// <summary>
        /// Holds (order number, line number) pairs to pay, where line number 0 stands for the whole
        /// order. `initArray` sizes it only when it is null. `AddLinesFromSingleOrder` fills it
        /// from the front and `AddLinesFromMultipleOrders` from the back. `setAutoRenewalInfo`
        /// reads it to pick the order lines to renew.
        /// </summary>
        Tuple<string, int>[] _receiptLines = null;

        /// <summary>
        /// Returns a `PayOrderOutput` whose `Success` and `ErrorMessage` report the outcome.
        /// Problems with the batch, the line numbers or finding anything to pay are raised through
        /// `ThrowException` instead.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            PayOrderInput payOrderInput = (PayOrderInput)o;
            string servicePointCodeString = null;
            string collectionText = null;
            CALNENIX.API.OrderInfo.IOrderMasters orderMasters = null;
            string linesCreatedInPay = string.Empty;

            // Stays true unless the cart order has a zero balance and the caller asked to add a
            // card to its lines. Only while it is true is a receipt built and authorized, so
            // clearing it limits the call to storing card details on the order.
            bool Is0DollarOrder = true;

            // the orders saved in the state manager are looked up with this key

            if (!string.IsNullOrEmpty(payOrderInput.OrderSessionStateKey))
            {
                // Without a session key, no orders are loaded, `orderMasters` stays null, and only
                // the receipt path below can run.
                collectionText = payOrderInput.OrderSessionStateKey;
            }
            _logger.Trace("opening eCommerce batch");
            // The batch is looked up again through `Global.FinancialBatches` for the same
            // organization and unit. An empty `BatchId` there means no batch could be opened, and
            // the call stops before anything is saved.
            var batchHelper = new Helpers.Helpers.AccountingBatchHelper();
            batchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            if (string.IsNullOrEmpty(CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId))
            {
                ThrowException("Cannot open an eCommerce batch");
            }
            // `Success` starts true so the order save below only has to clear it on failure.
            var payOrderOutput =
                new PayOrderOutput()
                    {
                        Success = true
                    };
            if (!string.IsNullOrEmpty(collectionText))
            {
                object orders = Helpers.ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, collectionText);
                // The session value is used only when it is an `IOrderMasters`; any other type
                // leaves `orderMasters` null.
                if (orders != null && orders is CALNENIX.API.OrderInfo.IOrderMasters)
                {
                    orderMasters = (CALNENIX.API.OrderInfo.IOrderMasters)orders;
                }

                if (orderMasters != null && orderMasters.Count > 0)  // if all the orders are already paid, orderMasters will return empty object
                {
                    // Only the first order in the collection is examined for its balance and for
                    // line-by-line card handling.
                    var remainingAmt = Helpers.ShoppingCartHelper.GetOrderActualBalace(orderMasters[0], true);

                    if (payOrderInput.AddCCToOrderLine == true && remainingAmt == 0)
                    {
                        Is0DollarOrder = false;
                    }

                    // Passes the caller's removed-line list to the order before it is saved below.
                    orderMasters[0].LinesRemovedDuringRenewal = payOrderInput.RemovedOrderLines;
                    for (int i = 0; i < orderMasters[0].Details.Count; i++)
                    {
                        IOrderDetail eachLine = orderMasters[0].Details[i];
                        if (eachLine != null)
                        {
                            if (eachLine.IsNewObjectFlag)
                            {
                                linesCreatedInPay += eachLine.OrderLineNumber.ToString() + ",";
                            }
                            // The following steps run only when `Is0DollarOrder` was cleared, that
                            // is, for a zero-balance order that should keep a card on its lines.
                            if (!Is0DollarOrder)
                            {
                                IOrderDetailCCInfo lineCCInfo = eachLine.CCInfo;
                                // To use CC Profile as credit card number
                                eachLine.AutoPayMethodCodeString = "CC";

                                // An existing card entry is removed when it names a different card
                                // profile or receipt type than the input. A line ends up with
                                // either a matching card entry or a freshly added one.
                                if (lineCCInfo != null && (lineCCInfo.CustomerCreditCardProfileId != payOrderInput.CustomerCreditCardProfileId ||
                                                             lineCCInfo.ReceiptTypeCodeString != payOrderInput.ReceiptType))
                                {
                                    //remove existing cardprofile
                                    ((IList)eachLine.Children["CCInfo"]).Remove(lineCCInfo);
                                    // Re-reading `CCInfo` after the removal lets the null check
                                    // below add a replacement.
                                    lineCCInfo = eachLine.CCInfo;
                                }
                                if (lineCCInfo == null)
                                {
                                    ((IBindingList)eachLine.Children["CCInfo"]).AddNew();
                                    lineCCInfo = eachLine.CCInfo;
                                    if (lineCCInfo != null)
                                    {
                                        if (payOrderInput.UseCreditCardOnFile == true)
                                        {
                                            _logger.Debug(
                                                "receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo_PayOrder");
                                            // A missing profile id is passed as 0. The batch id
                                            // ties the retrieved card to the batch opened above.
                                            lineCCInfo.RetrieveCreditCardOfRecord((long)(payOrderInput.CustomerCreditCardProfileId != null? payOrderInput.CustomerCreditCardProfileId : 0), payOrderInput.ReceiptType,
                                                                                  CALNENIX.Global.FinancialBatches[
                                                                                      ProductHelpers.OrgId,
                                                                                      ProductHelpers.OrgUnitId].
                                                                                      BatchId);    
                                        }
                                        else
                                        {
                                            _logger.Debug("setting credit card properties on ccInfo_payOrder");
                                            lineCCInfo.ReceiptTypeCodeString = payOrderInput.ReceiptType;
                                            lineCCInfo.CCReferenceDecrypted = payOrderInput.CreditCardNumber;
                                            lineCCInfo.Cvv2Number = string.Empty;                                            
                                            lineCCInfo.CCName = payOrderInput.NameOnCard;
                                            // The expiration date is the last day of the given
                                            // month; for example, month 2 of a leap year gives day
                                            // 29. A null year or month becomes 0, so both must be
                                            // supplied for this line to succeed.
                                            lineCCInfo.CCExpirationDate =
                                                new DateTime((int)(payOrderInput.ExpirationYear != null ? payOrderInput.ExpirationYear : 0),
                                                             (int)(payOrderInput.ExpirationMonth != null ? payOrderInput.ExpirationMonth : 0),
                                                             DateTime.DaysInMonth((int)(payOrderInput.ExpirationYear != null ? payOrderInput.ExpirationYear : 0),
                                                                                  (int)(payOrderInput.ExpirationMonth != null ? payOrderInput.ExpirationMonth : 0)));
                                            // Billing address fields are copied only when
                                            // supplied, so blank input keeps whatever the new card
                                            // entry already holds.
                                            if(!string.IsNullOrEmpty(payOrderInput.BillingAddressStreet))
                                                lineCCInfo.CCAddress1 = payOrderInput.BillingAddressStreet;
                                            if (!string.IsNullOrEmpty(payOrderInput.BillingAddressCity))
                                                lineCCInfo.CCCity = payOrderInput.BillingAddressCity;
                                            if (!string.IsNullOrEmpty(payOrderInput.BillingAddressState))
                                                lineCCInfo.CCState = payOrderInput.BillingAddressState;
                                            if (!string.IsNullOrEmpty(payOrderInput.BillingAddressPostalCode))
                                                lineCCInfo.CCPostalCode = payOrderInput.BillingAddressPostalCode;
                                            if (!string.IsNullOrEmpty(payOrderInput.BillingAddressCountryCode))
                                                lineCCInfo.CCCountryCode = payOrderInput.BillingAddressCountryCode;

                                            if(lineCCInfo != null && !string.IsNullOrEmpty(payOrderInput.CreditCardNumber))
                                            {
                                                // May replace the receipt type set a few lines above
                                                // with one that matches the currency and accepts
                                                // this card number.
                                                SetReceiptType(lineCCInfo, payOrderInput.CurrencyCode, payOrderInput.CreditCardNumber);
                                            }
                                        }
                                    }

                                }
                            }
                        }
                    }
                }

                // A failed save is retried once. Before the retry, every issue that needs a
                // response gets its default response. When the first order has no issues of its
                // own, the validation messages are reported straight away.
                if (orderMasters != null && !orderMasters.Save())
                {
                    if (orderMasters.Count > 0 && orderMasters[0].ValidationIssues.Count > 0)
                    {
                        // use system default values wherever we can
                        for (int i = 0; i < orderMasters.ValidationIssues.Count; i++)
                        {
                            // Issues that need no response are left as they are.
                            if (orderMasters.ValidationIssues[i].ResponseRequired)
                            {
                                orderMasters.ValidationIssues[i].Responses.SelectedResponse = orderMasters.ValidationIssues[i].Responses.DefaultResponse;
                            }
                        }

                        // try to save again using default results
                        if (!orderMasters.Save())
                        {
                            // The output reports failure with the validation text, but processing
                            // continues. With `Success` false, the receipt step below is skipped.
                            payOrderOutput.ErrorMessage = ValidationHelpers.GetValidationMessage(orderMasters.ValidationIssues);
                            payOrderOutput.Success = false;
                        }
                    }
                    else
                    {
                        payOrderOutput.ErrorMessage = ValidationHelpers.GetValidationMessage(orderMasters.ValidationIssues);
                        payOrderOutput.Success = false;
                    }
                }
            }
            // The receipt is built only when the order save did not fail and `Is0DollarOrder` is
            // still true. This covers the case where no session orders were loaded at all.
            if (Is0DollarOrder && payOrderOutput.Success == true)
            {
                // Reset so that the output fails unless authorization below succeeds; the final
                // value is taken from `saveToAuthIsSuccess`.
                payOrderOutput.Success = false;

                // The new receipt is added to the collection obtained here. That collection is
                // later passed to `SetAddModOper` and `authorizeReceipt`.
                var receipts = (CALNENIX.API.AccountingInfo.IARReceipts)CALNENIX.Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.BusinessComponent, "ARReceipts");
                var receipt = receipts.AddNew();
                receipt.AddCCToOrderLine = (payOrderInput.AddCCToOrderLine == true) ? true : false;

                if (!string.IsNullOrEmpty(payOrderInput.IPAddress))
                {
                    receipt.IPAddress = payOrderInput.IPAddress;
                }

                // Both calls add to `_receiptLines`. The single-order entries come first and the
                // extra order lines after them; the returned counts are not needed beyond that.
                int linesFromSingleOrder = AddLinesFromSingleOrder(receipt, payOrderInput.OrderNumber, payOrderInput.OrderLineNumbers, payOrderInput.ApplyPaymentToOrderLines);
                int linesFromMultipleOrders = AddLinesFromMultipleOrders(receipt, payOrderInput.ApplyPaymentToOrderLines);
                // Having neither an order number nor extra order lines is an error.
                if (_receiptLines == null || _receiptLines.Length == 0)
                {
                    _logger.Error("no valid orders found to pay");
                    ThrowException("No valid orders found to pay");
                }

                receipt.AddOrderLineToPayWithReceipt(_receiptLines);

                string custId = string.Empty;
                short? subCustId = null;
                // The bill-to customer is used as the paying customer when given; otherwise the
                // ordering customer pays. The ordering customer is passed separately in either
                // case.
                if (!string.IsNullOrWhiteSpace(payOrderInput.BillMasterCustomerId))
                {
                    custId = payOrderInput.BillMasterCustomerId;
                    subCustId = payOrderInput.BillSubCustomerId;
                }
                else
                {
                    custId = payOrderInput.MasterCustomerId;
                    subCustId = payOrderInput.SubCustomerId;
                }

                var saveToAuthIsSuccess = false;
                // A missing card profile id is sent as 0.
                var ccProfile = (long)0;
                if (payOrderInput.CustomerCreditCardProfileId != null)
                    ccProfile = (long)payOrderInput.CustomerCreditCardProfileId;

                // For Credit Card payments, we need to set a proper ReceiptType,
                // especially if there is a currency value entered that doesn't coincide with the currency
                // assigned to default credit card receipt type
                if(!string.IsNullOrEmpty(payOrderInput.CreditCardNumber))
                {
                    // get currency
                    string currencyCode = ProductHelpers.BaseCurrency;
                    // The organization's base currency is used unless the caller supplied a
                    // currency code.
                    if (!string.IsNullOrEmpty(payOrderInput.CurrencyCode))
                    {
                        currencyCode = payOrderInput.CurrencyCode;
                    }
                    // Picks a receipt type that accepts this card number in the chosen currency
                    // before the generic receipt setup reads it.
                    ShoppingCartHelper.SetReceiptTypeByCard(receipt, payOrderInput.CreditCardNumber, currencyCode);
                }
                // Set up the basic receipt information and do an AVS check and auto-payment setup for credit card receipts
                if (ShoppingCartHelper.setGenericReceipInfo(
                                                receipt,
                                                payOrderInput.MasterCustomerId,
                                                (int?)payOrderInput.SubCustomerId,
                                                custId,
                                                (int?)subCustId,
                                                payOrderInput.ReceiptType,
                                                payOrderInput.CurrencyCode,
                                                payOrderInput.UseCreditCardOnFile,
                                                payOrderInput.Cvv2,
                                                ccProfile
                                              ))
                {
                    // Only one payment method is applied, checked in this order: card number, bank
                    // routing number, then PayPal. With none of them, the receipt keeps only its
                    // generic settings.
                    if (!string.IsNullOrEmpty(payOrderInput.CreditCardNumber))
                    {
                        ShoppingCartHelper.setCreditCardReceipInfo(
                                                        receipt,
                                                        payOrderInput.CreditCardNumber,
                                                        payOrderInput.Cvv2,
                                                        payOrderInput.ExpirationMonth,
                                                        payOrderInput.ExpirationYear,
                                                        payOrderInput.NameOnCard,
                                                        payOrderInput.BillingAddressStreet,
                                                        payOrderInput.BillingAddressCity,
                                                        payOrderInput.BillingAddressState,
                                                        payOrderInput.BillingAddressPostalCode,
                                                        payOrderInput.BillingAddressCountryCode,
                                                        payOrderInput.EmailAddress,
                                                        payOrderInput.PhoneNumber,
                                                        payOrderInput.IPAddress);
                    }
                    else if (!string.IsNullOrEmpty(payOrderInput.BankRoutingNumber))
                    {
                        ShoppingCartHelper.setEcheckReceipInfo(
                                                        receipt,
                                                        payOrderInput.BankRoutingNumber,
                                                        payOrderInput.BankAccountNumber,
                                                        payOrderInput.PersonalIDType,
                                                        payOrderInput.DriversLicenseNumber,
                                                        payOrderInput.DriversLicenseState,
                                                        payOrderInput.FederalTaxId,
                                                        payOrderInput.DateOfBirth,
                                                        payOrderInput.CheckType,
                                                        payOrderInput.CheckNumber,
                                                        payOrderInput.NameOnCard,
                                                        payOrderInput.BillingAddressStreet,
                                                        payOrderInput.BillingAddressCity,
                                                        payOrderInput.BillingAddressState,
                                                        payOrderInput.BillingAddressPostalCode,
                                                        payOrderInput.BillingAddressCountryCode,
                                                        payOrderInput.EmailAddress,
                                                        payOrderInput.PhoneNumber,
                                                        payOrderInput.IPAddress);
                    }
                    else if (payOrderInput.PaypalSelected == true)
                    {
                        ShoppingCartHelper.setPayPalReceipInfo(
                                                        receipt,
                                                        payOrderInput.PaypalToken,
                                                        payOrderInput.PaypalPayerId,
                                                        payOrderInput.PaypalTransactionId,
                                                        payOrderInput.NameOnCard,
                                                        payOrderInput.BillingAddressStreet,
                                                        payOrderInput.BillingAddressCity,
                                                        payOrderInput.BillingAddressState,
                                                        payOrderInput.BillingAddressPostalCode,
                                                        payOrderInput.BillingAddressCountryCode,
                                                        payOrderInput.EmailAddress,
                                                        payOrderInput.PhoneNumber,
                                                        payOrderInput.IPAddress);
                    }

                    // A partial amount is applied only when partial payment is accepted and the
                    // amount is above 0 and below the receipt total. For example, 40 against a
                    // total of 100 sets the total and cash to 40. A request of 150 against 100
                    // instead applies the full 100.
                    if (payOrderInput.AcceptPartialPayment == true
                        && payOrderInput.Amount != null
                        && payOrderInput.Amount > 0
                        && payOrderInput.Amount < receipt.ActualAmount)
                    {
                        receipt.ActualAmount = (decimal)payOrderInput.Amount;
                        receipt.ApplyCash((decimal)payOrderInput.Amount);
                    }
                    else
                    {
                        // Pays the whole amount of the attached lines.
                        receipt.ApplyCash(receipt.ActualAmount);

                        _logger.Trace("setting ActualAmount on receipt to {0}",
                                      receipt.ActualAmount.ToString());
                    }
                    _logger.Trace("Removing UnpaidRows from receipt");
                    // Drops receipt rows left without an applied amount, which matters after a
                    // partial payment.
                    receipt.RemoveUnpaidRows();
                    // if comments exist, add them

                    if (!string.IsNullOrEmpty(payOrderInput.OBNORAComments))
                    {
                        receipt.Comments = payOrderInput.OBNORAComments;
                        // This value becomes the operator alias in the next step, because
                        // `SetAddModOper` prefers the entity's own `AddedOrModifiedBy` over the
                        // request-derived operator.
                        payOrderInput.AddedOrModifiedBy = "CLICK_TO_PAY";
                    }

                    // Must run before authorization so the saved receipt carries the operator
                    // alias.
                    receipts.SetAddModOper(payOrderInput);
                    // set operator name and then authorize payment
                    saveToAuthIsSuccess = ShoppingCartHelper.authorizeReceipt(receipts, true, (payOrderInput.RememberCard.HasValue && payOrderInput.RememberCard.GetValueOrDefault() == true), null);
                }

                // The outcome of the whole receipt path is the authorization result. When
                // `setGenericReceipInfo` returns false, this stays false.
                payOrderOutput.Success = saveToAuthIsSuccess;
                if (!saveToAuthIsSuccess)
                {
                    payOrderOutput.ErrorMessage = ValidationHelpers.GetValidationMessage(receipt.ValidationIssues);
                }
                else
                {
                    payOrderOutput.ReceiptNumber = receipt.ReceiptNumber;
                    payOrderOutput.AuthorizationNumber = receipt.CCAuthorization;

                    // if the receipt was authorized successfully, create the AutoPay record, if applicable
                    // if the orderdet/OrderLineMaster is set to renew to creditCard, customer selected the use is 'CC on file' 
                    if (receipt.CCAuthorization.Length > 0 && orderMasters != null)
                    {
                        // Runs only when an authorization number came back and cart orders were
                        // loaded from session state.
                        setAutoRenewalInfo(orderMasters, receipt,
                                                payOrderInput.UseCreditCardOnFile,
                                                ccProfile);                       
                    }
                    if (!string.IsNullOrEmpty(collectionText))
                    { 
                        // Saving null under the session key discards the paid cart so it cannot be
                        // paid again.
                        ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, null, collectionText);
                    }
                }
            }           
            // `operationResult` is true on every returned output, whether payment succeeded or
            // not; payment success is reported by `Success`.
            payOrderOutput.operationResult = true;
            return payOrderOutput;
        }

        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #region private methods
        ///<summary>
        /// Helper method to verify whether the specified credit card may be used with the specified receipt type
        /// </summary>
        private static bool IsValidCreditCardReceiptType(IARReceiptType receiptType, string creditCardNumber)
        {
            // A null receipt type is rejected. Otherwise the type must be flagged as a credit card
            // type and must accept the given card number.
            return receiptType != null && receiptType.CreditCardReceiptFlag && receiptType.IsCreditCardNumberValidForReceiptType(creditCardNumber);
        }

        ///<summary>
        /// Helper method to do a reasonable job of setting the correct receipt type based on currency code under certain circumstances
        /// Assumptions: There should only be one credit-card type receipt type for each currency
        /// This process will not always be robust enough for a business rule, which may have to be set up to get more receipt types involved.
        /// </summary>
        private static void SetReceiptType(IOrderDetailCCInfo lineCCInfo, string currencyCode, string creditCardNo)
        {
            // Reads the receipt types of the current eCommerce batch for the order line's
            // organization and unit. It then picks one that accepts the card number: first with a
            // matching currency, then with any other currency. Nothing changes when the currency
            // code is empty or no entry matches.
            var orderDetail = lineCCInfo.OrderDetail;

            // Determine what receipt types we have, based on batch
            var receiptTypesList =
                ((IARBatchDetails)(CALNENIX.Global.GetCollectionReadOnly(orderDetail.OrganizationId, orderDetail.OrganizationUnitId,
                                                           CALNENIX.Enumerations.NamespaceEnum.BusinessComponent, "ARBatchDetails")));
            // The filter mixes the line's organization and unit with the batch id looked up for
            // the default organization and unit.
            receiptTypesList.Filter.Add("OrganizationId", orderDetail.OrganizationId);
            receiptTypesList.Filter.Add("OrganizationUnitId", orderDetail.OrganizationUnitId);
            receiptTypesList.Filter.Add("Batch", CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId);
            // Loads the filtered rows before they are enumerated below.
            receiptTypesList.Fill();

            // only look for a receipt type if we have a currency code
            if (!String.IsNullOrEmpty(currencyCode))
            {
                // Find the FIRST credit card receipt type that has the correct currency code.
                foreach (IARBatchDetail batchDetail in receiptTypesList)
                {
                    // Make sure the receipt type is a credit-card type that has the correct currency code and that it will accept the credit-card number
                    // that the user is attempting to authorize
                    if (batchDetail.CurrencyCodeString == currencyCode && IsValidCreditCardReceiptType(batchDetail.ReceiptTypeInfo, creditCardNo))
                    {
                        // The first matching entry wins and overwrites any receipt type already
                        // set on the line.
                        lineCCInfo.ReceiptTypeCodeString = batchDetail.ReceiptTypeCodeString;
                        break;
                    }
                }

                // If we didn't find a receipt type, accept a credit card with a different currency that will accept the credit-card number to which the user
                // is attempting to make the payment.
                if (String.IsNullOrWhiteSpace(lineCCInfo.ReceiptTypeCodeString))
                {
                    // The caller copies the input receipt type onto the line before calling here.
                    // So this fallback only runs when that input was blank and the first pass
                    // found nothing.
                    foreach (IARBatchDetail batchDetail in receiptTypesList)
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
        /// Marks the paid, renew-to-card lines of the first cart order for card auto-renewal and
        /// gives them card details when they have none. It returns the result of saving the orders.
        /// When nothing qualifies, it returns true without saving.
        /// </summary>
        private bool setAutoRenewalInfo(CALNENIX.API.OrderInfo.IOrderMasters oMasters, CALNENIX.API.AccountingInfo.IARReceipt receipt, bool? useCreditCardOnFile, long ccProfile)
        {
            bool bResult = true;
            bool saveCCAutoRenewalInfo = false;
            IOrderDetailCCInfo saveLineCCInfo;

            _logger.Trace("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");

            // Only credit card receipts with batch detail information qualify, and only when their
            // payment handler is not one for which authorization is skipped.
            if (receipt.IsCreditCardReceipt && receipt.BatchDetailInfo != null && !ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
            {
                if (oMasters.Count > 0)
                {
                    // go set up the renewal info
                    foreach (IOrderDetail orderLine in oMasters[0].Details.Cast<IOrderDetail>().Where(dtl => dtl.RenewToCCFlag && (_receiptLines.Contains(new Tuple<string,int>(dtl.OrderNumber, (int)dtl.OrderLineNumber)) || _receiptLines.Contains(new Tuple<string,int>(dtl.OrderNumber, 0)))).ToList())
                    {
                        _logger.Trace("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", orderLine.OrderLineNumber.ToString());
                        orderLine.RenewToCCFlag = true;
                        orderLine.AutoPayMethodCodeString = "CC";
                        saveCCAutoRenewalInfo = true;
                        // A line that already has card details keeps them; only its renewal flags
                        // are set.
                        if (orderLine.CCInfo == null)
                        {
                            saveLineCCInfo = (IOrderDetailCCInfo)(((IBindingList)orderLine.Children["CCInfo"]).AddNew());
                            if (saveLineCCInfo != null)
                            {
                                // With a card on file, the profile and the receipt type are used;
                                // otherwise the card details are copied from the authorized
                                // receipt.
                                if (useCreditCardOnFile == true)
                                {
                                    _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo");
                                    saveLineCCInfo.RetrieveCreditCardOfRecord(ccProfile, receipt.ReceiptTypeCodeString, null);
                                }
                                else
                                {
                                     _logger.Debug("setting credit card properties on ccInfo");
                                     saveLineCCInfo.ReceiptTypeCodeString = receipt.ReceiptTypeCodeString;
                                     saveLineCCInfo.CCReferenceDecrypted = receipt.CCReferenceDecrypted;
                                     saveLineCCInfo.CCExpirationDate = receipt.CCExpirationDate;
                                     saveLineCCInfo.Cvv2Number = string.Empty;
                                     saveLineCCInfo.CCName = receipt.CCName;
                                     saveLineCCInfo.CCAddress1 = receipt.CCAddress1;
                                     saveLineCCInfo.CCCity = receipt.CCCity;
                                     saveLineCCInfo.CCState = receipt.CCState;
                                     saveLineCCInfo.CCPostalCode = receipt.CCPostalCode;
                                     saveLineCCInfo.CCCountryCode = receipt.CCCountryCode;
                                }
                            }
                        }
                    }
                    // The orders are saved only if at least one line was changed.
                    if (saveCCAutoRenewalInfo)
                    {
                        _logger.Trace("saving order with customer credit card information and making the order available for auto renewal");
                        bResult = oMasters.Save();
                    }
                }
            }
            return bResult;
        }

        /// <summary>
        /// Helper routine to add a line or multiple lines from a single order
        /// </summary>
        /// <param name="receipt"></param>
        /// <param name="orderNumber"></param>
        /// <param name="lineNumbers"></param>
        /// <returns></returns>
        private int AddLinesFromSingleOrder(IARReceipt receipt, string orderNumber, string lineNumbers, EntityCollection<OrderLine> multilines)
        {
            // Adds payment entries for one order to `_receiptLines` and returns how many were
            // added. When the array is first created, it is sized for these lines plus all entries
            // in `multilines`.
            int linesAdded = 0;

            // if we are paying for an entire order, add it with line number 0
            if (!String.IsNullOrEmpty(orderNumber))
            {
                if (String.IsNullOrEmpty(lineNumbers) || lineNumbers == "0")
                {
                    if (_receiptLines == null)
                    {
                        initArray(1, multilines);
                    }
                    _receiptLines[0] = new Tuple<string, int>(orderNumber, 0);
                    linesAdded++;
                    _logger.Trace("added order {0} for payment", orderNumber);
                }
                else
                {
                    string[] parsedLines = lineNumbers.Split(",".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
                    short shortOrderLineNum;
                    foreach (string orderLineNum in parsedLines)
                    {
                        if (short.TryParse(orderLineNum, out shortOrderLineNum))
                        {
                            if (_receiptLines == null)
                            {
                                // For example, "3,5" with two extra order lines gives an array of
                                // 4 slots, of which this method fills slots 0 and 1.
                                initArray(parsedLines.Length, multilines);
                            }
                            _receiptLines[linesAdded] = new Tuple<string, int>(orderNumber, shortOrderLineNum);
                            linesAdded++;
                            _logger.Trace("added order {0} and line {1}for payment", orderNumber, shortOrderLineNum.ToString());
                        }
                        else
                        {
                            // One unparsable piece aborts the whole payment, even after earlier
                            // lines were added.
                            ThrowException("Invalid order line number");
                        }
                    }
                }
            }
            return linesAdded;
        }

        /// <summary>
        /// Helper routine to add lines from custom objects - these are ordernumber & orderline number from either tixDesk or another order management application
        /// </summary>
        /// <param name="receipt"></param>
        /// <param name="multilines"></param>
        /// <returns></returns>
        private int AddLinesFromMultipleOrders(IARReceipt receipt, EntityCollection<OrderLine> multilines)
        {
            // Adds each extra (order, line) entry to the tail of `_receiptLines` and returns the
            // count added. A null or empty collection adds nothing.
            int linesAdded = 0;

            // if there are any custom payment objects, add these
            if (multilines == null)
                _logger.Trace("multilines is NULL");
            else
                _logger.Trace("multilines has {0} lines", multilines.Count.ToString());

            if (multilines != null && multilines.Count > 0)
            {
                if (_receiptLines == null)
                {
                    // When no single-order lines were added, the array holds exactly the extra
                    // lines.
                    initArray(0, multilines);
                }
                foreach (OrderLine multiline in multilines)
                {
                    // The index starts at the array length minus the extra count. For example,
                    // with 4 slots and 2 extra lines it writes slots 2 and 3, after the
                    // single-order entries.
                    _receiptLines[_receiptLines.Length - multilines.Count + linesAdded] = new Tuple<string, int>(multiline.OrderNumber, (int)multiline.OrderLineNumber);
                    linesAdded++;
                    _logger.Trace("added order {0} and line {1}for payment", multiline.OrderNumber, multiline.OrderLineNumber.ToString());
                }
            }

            return linesAdded;
        }

        /// <summary>
        /// Creates `_receiptLines` with room for the given single-order count plus every entry in
        /// `multilines`, counting a null collection as 0.
        /// </summary>
        private void initArray(int linesFromSingleOrder, EntityCollection<OrderLine> multilines)
        {
            int linesFromMultiple = 0;
            if (multilines != null)
            {
                linesFromMultiple = multilines.Count;
            }
            _receiptLines = new Tuple<string,int>[linesFromSingleOrder + linesFromMultiple];
        }
        #endregion

        #region Private methods To Generic Helper
        /// <summary>
        /// Prefixes every failure with "Failed to pay order. " and throws the exception built by
        /// `ValidationHelpers`.
        /// </summary>
        public void ThrowException(string errorMessage)
        {
            throw ValidationHelpers.CreateException("Failed to pay order. " + errorMessage);
        }
        #endregion
    }
}

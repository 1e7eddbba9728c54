/*
 * Turns a shopping-cart order held in session state into a saved order, taking a card, e-check or
 * PayPal receipt when a balance is due. DoProcess loads the order collection by the input's
 * session key, stamps new records with the open eCommerce batch, and applies the caller's
 * validation responses, PO number and bill-me-later choices. It then decides whether the order is
 * zero dollar or needs a receipt, which getReceiptCollectionForOrder builds and authorizes. The
 * order is saved, the session entry cleared and the cart items removed only when the order is zero
 * dollar or the receipt is authorized; on a validation or save failure the order is written back
 * to session state with its issues. After a save, a failed receipt save or auto-adjust whose
 * issues report a full registration cancels the saved order, and the auto-renewal helpers attach
 * credit card records to lines once a receipt is authorized.
 */
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Business.Base.Helpers.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.Logging;
    using Milerel.Persistence;
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Linq;
    using CALNENIX;
    using CALNENIX.API.AccountingInfo;
    using CALNENIX.API.Core;
    using CALNENIX.API.Core.Validation;
    using CALNENIX.API.OrderInfo;

    /// <summary>
    /// Service operation whose single public entry point is DoProcess; the workflow and segment
    /// fields are instance state written during DoProcess and read later in the same call.
    /// </summary>
    internal class SaveShoppingCartOrder : IServiceOperationManager
    {
        private readonly static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Workflow and segment values copied from the order collection before the save; they are
        /// passed to removeShopingCartItems after the order is saved so the matching cart entries
        /// are removed.
        /// </summary>
        private string _workflowId = string.Empty;
        private string _workflowName = string.Empty;
        private string _segmentQualifier1 = string.Empty;
        private string _segmentQualifier2 = string.Empty;
        /// <summary>
        /// Returns a CreateOrderOutput on every path that does not throw: empty when the session
        /// entry is missing, is not an IOrderMasters or does not hold exactly one order; with Order
        /// issues when the order is invalid or fails to save; with Payment issues when the receipt
        /// is not authorized; and with OrderNumber and OrderLineNumbers once the order saves.
        /// Exceptions inside the try block, including those thrown here on purpose, are rethrown as
        /// a validation exception carrying the original text.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // This cast sits before the try block, so a wrong entity type surfaces as an
            // InvalidCastException and is not wrapped by the catch below.
            SaveShoppingCartOrderInput input = (SaveShoppingCartOrderInput)o;
            CreateOrderOutput output = new CreateOrderOutput();
            BusinessEntity oResult = default(BusinessEntity);
            try
            {
                IOrderMasters masters = default(IOrderMasters);
                IARReceipts receipts = default(IARReceipts);
                IOrderMaster master = default(IOrderMaster);
                // zeroDollarOrder means no receipt is taken; adjustOrder marks a covered balance
                // that still has new lines with a positive line balance; isReceiptCreated means
                // exactly one authorized receipt with no errors.
                bool zeroDollarOrder = false;
                bool adjustOrder = false;
                bool isReceiptCreated = false;
                // Only the first non-zero cart item id found on a new line is kept; it identifies
                // the cart whose items are removed after the save.
                long webShoppingCartItemId = 0;
                string orderLineNumbers = string.Empty;
                object o1 = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, input.OrderSessionStateKey);
                // A missing session value or one of another type skips all processing, and an
                // empty output is returned.
                if (o1 != null && o1 is IOrderMasters)
                {
                    masters = (IOrderMasters)o1;
                    // Only a collection holding exactly one order is processed; zero or several
                    // orders fall through to the empty output.
                    if (masters.Count == 1)
                    {
                        master = masters[0];

                        //First open the eCommerce batch. Setting the batch and order date is the first thing the order needs to do
                        _logger.Debug("opening eCommerce batch");
                        // Whether the batch opened is checked through Global.FinancialBatches
                        // rather than through this call's result; the same org and unit keys index
                        // the batch id and date that setBatch writes.
                        AccountingBatchHelper batchHelper = new AccountingBatchHelper();
                        batchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

                        if (!Global.FinancialBatches.Exists(ProductHelpers.OrgId, ProductHelpers.OrgUnitId))
                        {
                            // This throw is caught by the outer catch and rethrown with the
                            // wrapping message.
                            throw ValidationHelpers.CreateException("Cannot open eCommerce batch");
                        }

                        _logger.Debug("setting validation issue responses");
                        // The caller's answers to issues returned on an earlier call are applied
                        // before the order is validated again.
                        ValidationHelpers.SetResponses(master.ValidationIssues, input.SaveShoppingCartOrderVIResponses);

                        AddModOperHelper.SetAddModOper(masters, input);

                        _logger.Debug("validating order as some responses could have deleted order lines");
                        master.Validate();

                        // Only an unsaved order master gets the batch and order date; setBatch
                        // repeats the same new-object check.
                        if (master.IsNewObjectFlag)
                        {
                            _logger.Debug("setting batch and order date on order master");
                            setBatch(master);
                        }

                        _workflowId = masters.WorkflowId;
                        _workflowName = masters.WorkflowName;
                        _segmentQualifier1 = masters.SegmentQualifier1;
                        _segmentQualifier2 = masters.SegmentQualifier2;

                        string orderPONumber = string.Empty;
                        // PONumber is always overwritten: a null or empty input clears any PO
                        // number already on the order.
                        if (!string.IsNullOrEmpty(input.PurchaseOrderNumber))
                        {
                            orderPONumber = input.PurchaseOrderNumber;
                        }
                        master.PONumber = orderPONumber;

                        _logger.Debug("setting batch and order date on details");
                        // Only new lines are stamped, scanned for a cart item id and listed; lines
                        // already saved on the order are left alone.
                        foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(detail => detail.IsNewObjectFlag).ToList())
                        {
                            // setBatch runs only when the batch id differs, but it then also
                            // resets OrderDate to the batch date.
                            if (detail.Batch != Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId)
                            {
                                setBatch(detail);
                            }
                            if (detail.WebShoppingCartItemId > 0 && webShoppingCartItemId == 0)
                            {
                                webShoppingCartItemId = detail.WebShoppingCartItemId;
                            }

                            if (string.IsNullOrEmpty(orderLineNumbers))
                            {
                                orderLineNumbers = detail.OrderLineNumber.ToString();
                            }
                            else
                            {
                                orderLineNumbers = orderLineNumbers + "," + detail.OrderLineNumber.ToString();
                            }

                        }

                        // Set before any bill-me-now total is read in this method.
                        master.UseOnlyNewLinesForWebBillMeNow(true);

                        // When the customer can be billed to the primary employer, the order is
                        // treated as zero dollar and no receipt is taken.
                        if (input.BillPrimaryEmployer == true)
                        {
                            _logger.Debug("checking whether customer can use primary employer as bill to");
                            if (master.IsBilledToPrimaryEmployer == true)
                            {
                                _logger.Debug("can bill primary employer hence treating as zero dollar order");
                                zeroDollarOrder = true;
                            }
                        }


                        _logger.Debug("setting bill me later for order lines. if all lines are bill-me-later it will appear as zero dollar order");
                        ShoppingCartHelper.setBillMeLaterForOrderDetails(master, input.BillMeLaterOrderLineNumbers);

                        // Zero dollar is also reached when nothing is billed now, e.g. every new
                        // line moved to bill-me-later leaves TotalWebBillMeNowOrderAmount at 0.
                        if (!zeroDollarOrder)
                        {
                            zeroDollarOrder = (master.TotalWebBillMeNowOrderAmount == 0);
                        }

                        // Choosing bill-me-later lines can change which issues apply, so the order
                        // is validated again and the PO-number-required issue is handled only when
                        // some lines were chosen.
                        if (!string.IsNullOrEmpty(input.BillMeLaterOrderLineNumbers))
                        {
                            master.Validate();
                            ShoppingCartHelper.handlePONumberRequiredIssue(master);
                        }

                        // Validation failures stop before any payment: the order is written back
                        // under the same session key so the caller can answer the issues and call
                        // again.
                        if (!masters.IsValid())
                        {
                            saveOrderToSessionStateAndReturnValidationIssues(masters, input.OrderSessionStateKey, StateMgr, output);
                            oResult = output;
                            return oResult;
                        }

                        if (!zeroDollarOrder)
                        {
                            // The order's actual balance gives a second route to zero dollar; a
                            // balance of 0 or less means no receipt is created.
                            decimal balanaceAmount = ShoppingCartHelper.GetOrderActualBalace(master, false);
                            zeroDollarOrder = balanaceAmount <= 0;
                            if (zeroDollarOrder)
                            {
                                // If a new line still carries a positive balance while the order
                                // balance is 0 or less, adjustOrder is set so AutoAdjust is called
                                // on the master after it saves.
                                if (master.Details.Cast<IOrderDetail>().Any(oDetail => oDetail.IsNewObjectFlag && oDetail.LineBalanceAmount > 0))
                                {
                                    adjustOrder = true;
                                }
                            }
                        }

                        if (!zeroDollarOrder)
                        {
                            _logger.Debug("order {0} is not a zero dollar order, hence creating receipt", master.OrderNumber);
                            receipts = getReceiptCollectionForOrder(master, input);

                            // This test applies to every payment type, so e-check and PayPal
                            // receipts also need a non-empty CCAuthorization to count as created.
                            isReceiptCreated = receipts.Count == 1 && receipts[0].CCAuthorization.Length > 0 && receipts.ValidationIssues.ErrorCount() == 0;
                            if (isReceiptCreated)
                            {
                                // Runs before the order is saved, so the renewal flags and card
                                // records it puts on the lines are saved with the order.
                                setAutoRenewalInfoForOrderLines(master, receipts[0], input.UseCreditCardOnFile, input.CustomerCreditCardProfileId, input.SaveCreditCardWithOrder == true);
                            }
                            else
                            {
                                _logger.Debug("receipt authorization failed due to:", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues));
                                // The receipt issues go back under the Payment label; with neither
                                // flag true, the order is not saved and no order number is
                                // returned.
                                ValidationHelpers.TransformValidationIssuesToEntitySet(receipts.ValidationIssues, output.CreateOrderVI, "Payment");
                            }
                        }

                        if (zeroDollarOrder || isReceiptCreated)
                        {
                            // A false result leads to the else branch, which writes the order back
                            // to session state with its issues.
                            if (ValidationHelpers.SaveBusinessObjectCollection(masters))
                            {
                                _logger.Debug("order {0} is saved. update related infomration", master.OrderNumber);
                                ShoppingCartHelper.UpdateOrderRelatedInfo(master);

                                _logger.Debug("order is saved. clearing session state order");
                                // The session entry is overwritten with an empty string and saved
                                // at once, so a repeat call with the same key finds no
                                // IOrderMasters and returns an empty output.
                                StateMgr.Set(input.OrderSessionStateKey, string.Empty);
                                StateMgr.Save();

                                _logger.Debug("order is saved. remove shopping cart order irrespective of whether receipt gets saved or not");
                                ShoppingCartHelper.removeShopingCartItems(webShoppingCartItemId, _workflowId, _workflowName, _segmentQualifier1, _segmentQualifier2);


                                if (isReceiptCreated)
                                {
                                    //an orderline may have both billable and billme components and billable component will be part of receipt transaction
                                    //for proper integration of Sales Margin and AR we need to remove orderline info for such lines and let AR transaction IA fill them

                                    foreach (IARTransaction transaction in receipts[0].Transactions)
                                    {
                                        // Children and the OrderLineInfo entry are each checked
                                        // for null before IsFilled is cleared.
                                        if (transaction.Children != null)
                                        {
                                            if (transaction.Children["OrderLineInfo"] != null)
                                            {
                                                transaction.Children["OrderLineInfo"].IsFilled = false;
                                            }
                                        }
                                    }

                                    // A failed receipt save does not undo the order on its own:
                                    // only an issue whose message contains the full-registration
                                    // text leads to cancellation, and any other failure is just
                                    // logged while the saved order and output stand.
                                    if (!ValidationHelpers.SaveBusinessObjectCollection(receipts))
                                    {
                                        _logger.Error("could not save receipt due {0} to :", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues));
                                        foreach (IIssue issue in receipts.ValidationIssues)
                                        {
                                            if (issue.Message.Contains("Registration for the registered meeting or session is full. The registration cannot be processed"))
                                            {
                                                ValidationHelpers.TransformValidationIssuesToEntitySet(receipts.ValidationIssues, output.CreateOrderVI, "Payment");
                                                // The collection is refilled by order number so the
                                                // cancel acts on the saved order, and master is
                                                // reassigned to the refilled record.
                                                masters.Fill(master.OrderNumber);
                                                master = masters[0];
                                                master.CancelOrder(0);
                                                // A failed save of the cancelled order throws, and
                                                // the outer catch wraps it.
                                                if (!ValidationHelpers.SaveBusinessObjectCollection(masters))
                                                {
                                                    _logger.Error("could not cancel order {0}", master.OrderNumber);
                                                    throw (ValidationHelpers.CreateException("could not cancel Order"));
                                                }
                                                // break stops after the first matching issue, so the
                                                // order is cancelled once even if several issues
                                                // carry the same message.
                                                break;
                                            }
                                        }
                                    }
                                }
                                else if (!zeroDollarOrder)
                                {
                                    if (receipts == null)
                                    {
                                        _logger.Error("receipt was not created");
                                    }
                                    else
                                    {
                                        _logger.Error("receipt authorization failed due to: {0}", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues));
                                    }
                                }
                                else if (zeroDollarOrder && adjustOrder)
                                {
                                    // A false result from AutoAdjust is handled like a failed
                                    // receipt save, except that the masters' issues are searched
                                    // and returned.
                                    if (!master.AutoAdjust())
                                    {
                                        _logger.Debug("could not adjust receipt due {0} to :", ValidationHelpers.GetValidationMessage(masters.ValidationIssues));
                                        foreach (IIssue issue in masters.ValidationIssues)
                                        {
                                            if (issue.Message.Contains("Registration for the registered meeting or session is full. The registration cannot be processed"))
                                            {
                                                ValidationHelpers.TransformValidationIssuesToEntitySet(masters.ValidationIssues, output.CreateOrderVI, "Payment");
                                                masters.Fill(master.OrderNumber);
                                                master = masters[0];
                                                master.CancelOrder(0);
                                                if (!ValidationHelpers.SaveBusinessObjectCollection(masters))
                                                {
                                                    _logger.Debug("could not cancel order {0}", master.OrderNumber);
                                                    throw (ValidationHelpers.CreateException("could not cancel Order"));
                                                }
                                                break;
                                            }
                                        }
                                    }
                                }
                                // Set on every path that saved the order, including those where
                                // the order was then cancelled or the receipt failed to save;
                                // master may by then be the refilled record.
                                output.OrderNumber = master.OrderNumber;
                                output.OrderLineNumbers = orderLineNumbers;
                            }
                            else
                            {
                                _logger.Debug("could not save order due to: {0}", ValidationHelpers.GetValidationMessage(masters.ValidationIssues));
                                // The order goes back to session state with its issues; a receipt
                                // already authorized above is not saved on this path.
                                saveOrderToSessionStateAndReturnValidationIssues(masters, input.OrderSessionStateKey, StateMgr, output);
                            }
                        }
                    }
                }

                // Also reached by the early fall-throughs, which return an output with no order
                // number.
                oResult = output;
            }
            catch (Exception ex)
            {
                // The message embeds ex.ToString(), so the original exception type, message and
                // stack trace end up in the text.
                throw (ValidationHelpers.CreateException("Error encountered while saving shopping cart order." + ex.ToString()));
            }

            return oResult;
        }

        /// <summary>
        /// Stores the current order collection back under the session key and copies its validation
        /// issues into the output under the Order label.
        /// </summary>
        private void saveOrderToSessionStateAndReturnValidationIssues(IOrderMasters masters, string SessionStateKey, IBocStateProvider StateMgr, CreateOrderOutput output)
        {
            ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, masters, SessionStateKey);
            ValidationHelpers.TransformValidationIssuesToEntitySet(masters.ValidationIssues, output.CreateOrderVI, "Order");
        }

        /// <summary>
        /// Builds a web AR receipt for the unsaved order's actual balance, fills payer and payment
        /// details, applies the bill-me-now amount and asks for authorization without throwing on a
        /// decline. The returned collection may hold errors or lack an authorization; DoProcess
        /// inspects it afterwards.
        /// </summary>
        private IARReceipts getReceiptCollectionForOrder(IOrderMaster master, SaveShoppingCartOrderInput input)
        {
            IARReceipts receipts = (IARReceipts)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.Web, "ARReceipts");
            receipts.AddModOperatorAlias = master.AddModOperatorAlias;
            // A null ReceiptType is normalized to an empty string on the input object itself, so
            // every later read of input.ReceiptType sees the same value.
            if (input.ReceiptType == null)
            {
                input.ReceiptType = string.Empty;
            }

            // A stored card profile id above zero selects the profile overload; otherwise the
            // receipt is created from the currency code and card number, which is empty for
            // e-check and PayPal payments.
            if (input.CustomerCreditCardProfileId != null && input.CustomerCreditCardProfileId > 0)
            {
                receipts.CreateReceiptForUnsavedOrder((IOrderMasters)master.Container, input.ReceiptType, ShoppingCartHelper.GetOrderActualBalace(master, false), true, true, true, input.CustomerCreditCardProfileId.Value);
            }
            else
            {
                receipts.CreateReceiptForUnsavedOrder((IOrderMasters)master.Container, input.ReceiptType, ShoppingCartHelper.GetOrderActualBalace(master, false), true, true, false, 0, input.CurrencyCode, input.CreditCardNumber);
            }

            // Detail setup runs only for exactly one error-free receipt; otherwise the collection
            // is returned as created, and DoProcess then finds no authorization.
            if (receipts.Count == 1 && receipts.ValidationIssues.ErrorCount() == 0)
            {
                IARReceipt receipt = receipts[0];
                //set ip address if not empty
                if (!string.IsNullOrEmpty(input.IPAddress))
                {
                    receipt.IPAddress = input.IPAddress;
                }

                // Transactions for bill-me-later lines are removed, so the receipt holds none for
                // a line billed later. The inner loop runs backwards so RemoveAt does not shift
                // transactions not yet checked; e.g. with three transactions, removing index 2
                // still leaves 0 and 1 to visit.
                foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(detail => detail.IsBillMe).ToList())
                {
                    for (int i = receipt.Transactions.Count - 1; (i >= 0); i--)
                    {
                        if ((detail.OrderNumber == receipt.Transactions[i].OrderNumber) && (detail.OrderLineNumber == receipt.Transactions[i].OrderLineNumber))
                        {
                            receipt.Transactions.RemoveAt(i);
                        }
                    }
                }

                //set credit card/echeck info
                long customerCCProfileId = 0;

                // A null profile id stays 0, and that 0 is what setGenericReceipInfo receives.
                if (input.CustomerCreditCardProfileId != null)
                {
                    customerCCProfileId = input.CustomerCreditCardProfileId.Value;
                }

                if (!string.IsNullOrEmpty(input.CreditCardNumber))
                {
                    // The currency falls back to ProductHelpers.BaseCurrency when the input gives
                    // none; the card number then sets the receipt type.
                    string currencyCode = ProductHelpers.BaseCurrency;
                    if (!string.IsNullOrEmpty(input.CurrencyCode))
                    {
                        currencyCode = input.CurrencyCode;
                    }
                    ShoppingCartHelper.SetReceiptTypeByCard(receipt, input.CreditCardNumber, currencyCode);
                }
                //set generic receipt information. Pay methordcode will be used//
                if (ShoppingCartHelper.setGenericReceipInfo(receipt, master.BillMasterCustomerId, master.BillSubCustomerId, input.PayorMasterCustomerId, input.PayorSubCustomerId, input.ReceiptType, input.CurrencyCode, input.UseCreditCardOnFile, input.Cvv2, customerCCProfileId))
                {
                    //set credit card info
                    if (!string.IsNullOrEmpty(input.CreditCardNumber))
                    {
                        // Payment details follow a fixed priority: a card number wins over a bank
                        // routing number, which wins over the PayPal flag; with none of them, only
                        // the generic information is set.
                        ShoppingCartHelper.setCreditCardReceipInfo(receipt, input.CreditCardNumber, input.Cvv2, input.ExpirationMonth, input.ExpirationYear, input.PayorName, input.BillingAddressStreet, input.BillingAddressCity, input.BillingAddressState, input.BillingAddressPostalCode, input.BillingAddressCountryCode, input.EmailAddress, input.PhoneNumber, input.IPAddress);
                    }
                    //set echeck/ACH information
                    else if (!string.IsNullOrEmpty(input.BankRoutingNumber))
                    {
                        ShoppingCartHelper.setEcheckReceipInfo(receipt, input.BankRoutingNumber, input.BankAccountNumber, input.PersonalIDType, input.DriversLicenseNumber, input.DriversLicenseState, input.FederalTaxId, input.DateOfBirth, input.CheckType, input.CheckNumber, input.PayorName, input.BillingAddressStreet, input.BillingAddressCity, input.BillingAddressState, input.BillingAddressPostalCode, input.BillingAddressCountryCode, input.EmailAddress, input.PhoneNumber, input.IPAddress);
                    }
                    //payment using paypal
                    else if (input.PaypalSelected ?? false)
                    {
                        // A null PaypalSelected counts as false.
                        ShoppingCartHelper.setPayPalReceipInfo(receipt, input.PaypalToken, input.PaypalPayerId, input.PaypalTransactionId, input.PayorName, input.BillingAddressStreet, input.BillingAddressCity, input.BillingAddressState, input.BillingAddressPostalCode, input.BillingAddressCountryCode, input.EmailAddress, input.PhoneNumber, input.IPAddress);
                    }
                    // The cash applied is the web bill-me-now total, not the actual balance the
                    // receipt was created with. When setGenericReceipInfo returns false, neither
                    // this call nor the authorization call runs.
                    receipt.ApplyCash(master.TotalWebBillMeNowOrderAmount, null, 0, false);

                    //make authorization call, but don't throw error if authorization failed. wait for front end to determine
                    ShoppingCartHelper.authorizeReceipt(receipts, false, (input.RememberCard == true), input.SaveShoppingCartOrderVIResponses);
                }
            }

            return receipts;
        }

        /// <summary>
        /// Stamps a new business object's Batch and OrderDate with the open eCommerce batch's id
        /// and date for the current org and unit. Saved objects, and schemas lacking either
        /// property, are left unchanged; each property is written only when it differs, after
        /// set_ReadOnly unlocks it.
        /// </summary>
        private void setBatch(IBusinessObject bo)
        {
            if (bo.IsNewObjectFlag)
            {
                IPropertyInfo pInfo = bo.Schema["Batch"];
                if (pInfo != null)
                {
                    if ((string)bo.GetPropertyValue("Batch") != Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId)
                    {
                        _logger.Debug("setting Batch for order line {0}", bo.UniqueKey);
                        bo.set_ReadOnly("Batch", false);
                        bo.SetPropertyValue((PropertyInfo)pInfo, Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId, CALNENIX.Enumerations.ValuePropogationFlags.ValidateEnumLists);
                    }
                }

                pInfo = bo.Schema["OrderDate"];
                if (pInfo != null)
                {
                    // The value is cast to DateTime, and != compares the full value including the
                    // time of day.
                    if ((DateTime)bo.GetPropertyValue("OrderDate") != Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchDate)
                    {
                        _logger.Debug("setting OrderDate for order line {0}", bo.UniqueKey);
                        bo.set_ReadOnly("OrderDate", false);
                        bo.SetPropertyValue((PropertyInfo)pInfo, Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchDate, CALNENIX.Enumerations.ValuePropogationFlags.ValidateEnumLists);
                    }
                }
            }
        }

        /// <summary>
        /// Acts only for a credit card receipt with batch detail info whose payment handler is not
        /// set to skip authorization. If some new line triggers renewal, or the card is to be saved
        /// with the order, every line, saved ones included, either gets the CC auto-pay method and
        /// a fresh card record built from the receipt, or is set to NONE with renewal off.
        /// </summary>
        private void setAutoRenewalInfoForOrderLines(IOrderMaster master, IARReceipt receipt, bool? useCreditCardOnFile, long? ccProfile, bool saveCardWithOrder = false)
        {
            _logger.Debug("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");
            if (receipt.IsCreditCardReceipt && receipt.BatchDetailInfo != null)
            {
                // In the filter below, && binds tighter than ||: a line counts when it is new and
                // either has RenewToCCFlag or is an FND line that is a pledge or a recurring gift;
                // Count() > 0 means at least one line counts.
                if (!ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
                {
                    //set CC Renewal Flag if opted for credict card renewal and order is new only when there order line which are renewing or pledge lines for authorization.
                    bool setAutoRenewal = false;

                    // Renewal is turned on when at least one new line renews to card, is a pledge
                    // or is a recurring gift, whether or not the card is saved with the order.
                    setAutoRenewal = master.Details
                                    .Cast<IOrderDetail>()
                                    .Where(dtl => dtl.IsNewObjectFlag
                                    && (dtl.RenewToCCFlag || dtl.Subsystem == "FND" &&
                                     (
                                     dtl.ProductTypeCodeString == "PLEDGE" ||
                                     (dtl.OrderFundRaisingDetail != null &&
                                      dtl.OrderFundRaisingDetail.RecurringGiftFlag))
                                     )
                                     )
                                    .Count() > 0;
                    //Auto renewal is applicable only for Pledge or (Membership, Subscriptions with Related code and Renew indicator code)

                    if (saveCardWithOrder || setAutoRenewal)
                    {
                        // Walks all details by index, saved ones included, since the test below
                        // does not check IsNewObjectFlag.
                        for (int i = 0; i <= master.Details.Count - 1; i++)
                        {
                            IOrderDetail detail = master.Details[i];
                            // With saveCardWithOrder every line qualifies; otherwise a line
                            // qualifies if it is a renewable MBR or SUB product, or an FND pledge
                            // or recurring gift. Example: saving the card when no new line renews
                            // sets every line to CC with RenewToCCFlag false.
                            if (saveCardWithOrder || ((detail.Subsystem == "MBR" ||
                                detail.Subsystem == "SUB") && detail.Product != null
                                && detail.Product.RenewableFlag) || (detail.Subsystem == "FND"
                                && (detail.ProductTypeCodeString == "PLEDGE" || (detail.OrderFundRaisingDetail != null && detail.OrderFundRaisingDetail.RecurringGiftFlag == true))))
                            {
                                _logger.Debug("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", detail.OrderLineNumber.ToString());
                                detail.AutoPayMethodCodeString = "CC";
                                // RenewToCCFlag follows the order-wide setAutoRenewal rather than
                                // this line's own test, so every qualifying line gets true once
                                // any new line triggered renewal.
                                detail.RenewToCCFlag = setAutoRenewal == true ? true : false;
                                if (detail.CCInfo != null)
                                {
                                    _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                                    // Any existing card record is dropped first; the null check
                                    // after it decides whether a fresh record is added from this
                                    // receipt.
                                    detail.Children["CCInfo"].RemoveAt(0);
                                }

                                if (detail.CCInfo == null)
                                {
                                    // AddNew on the line's CCInfo child list creates the record; a
                                    // null result leaves the card details unset.
                                    IOrderDetailCCInfo ccInfo = (IOrderDetailCCInfo)((IBindingList)detail.Children["CCInfo"]).AddNew();
                                    if (ccInfo != null)
                                    {
                                        // The stored profile is loaded only when the caller asked
                                        // to use the card on file, the profile id is above zero
                                        // and the receipt has a receipt type; otherwise the
                                        // details are copied from the receipt.
                                        if (useCreditCardOnFile.HasValue && useCreditCardOnFile.Value && ccProfile.GetValueOrDefault(0) > 0 && !string.IsNullOrEmpty(receipt.ReceiptTypeCodeString))
                                        {
                                            _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo");
                                            ccInfo.RetrieveCreditCardOfRecord(ccProfile.GetValueOrDefault(0), receipt.ReceiptTypeCodeString, null);
                                        }
                                        else
                                        {
                                            _logger.Debug("setting credit card properties on ccInfo");
                                            ccInfo.ReceiptTypeCodeString = receipt.ReceiptTypeCodeString;
                                            ccInfo.CCReferenceDecrypted = receipt.CCReferenceDecrypted;
                                            ccInfo.CCExpirationDate = receipt.CCExpirationDate;
                                            // The CVV is set to empty instead of being copied from
                                            // the receipt.
                                            ccInfo.Cvv2Number = string.Empty;
                                            ccInfo.CCName = receipt.CCName;
                                            ccInfo.CCAddress1 = receipt.CCAddress1;
                                            ccInfo.CCCity = receipt.CCCity;
                                            ccInfo.CCState = receipt.CCState;
                                            ccInfo.CCPostalCode = receipt.CCPostalCode;
                                            ccInfo.CCCountryCode = receipt.CCCountryCode;
                                        }
                                    }
                                }
                            }
                            else
                            {
                                //set CC Renewal flag to false if opted for credict card renewal and order is new without order line which are renewing or pledge lines.
                                detail.RenewToCCFlag = false;
                                // Non-qualifying lines are reset to no auto-pay, even if they had
                                // a method before.
                                detail.AutoPayMethodCodeString = "NONE";
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Works per main line: it visits new lines whose OrderLineNumber equals their
        /// RelatedLineNumber and that renew to card or are FND pledges or recurring gifts, then
        /// passes each qualifying main line's group to addOrderDetailCCInfoForMainAndSubLines. It
        /// uses the same credit card and authorization gating as setAutoRenewalInfoForOrderLines.
        /// </summary>
        private void setAutoRenewalInfo(IOrderMaster master, IARReceipt receipt, bool? useCreditCardOnFile, long? ccProfile)
        {
            _logger.Debug("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");
            if (receipt.IsCreditCardReceipt && receipt.BatchDetailInfo != null)
            {
                if (!ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
                {
                    foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && dtl.OrderLineNumber == dtl.RelatedLineNumber
                        && (dtl.RenewToCCFlag || dtl.Subsystem == "FND" && (dtl.ProductTypeCodeString == "PLEDGE" || (dtl.OrderFundRaisingDetail != null && dtl.OrderFundRaisingDetail.RecurringGiftFlag == true)))).ToList())
                    {
                        //Auto renewal is applicable only for Main lines or (Membership with Related code and Renew indicator code)
                        //Handle for Pledge orders as well. 
                        if (detail.Subsystem == "MBR" && detail.Product != null && detail.Product.RenewableFlag ||
                                detail.Subsystem == "FND" && (detail.ProductTypeCodeString == "PLEDGE" || (detail.OrderFundRaisingDetail != null && detail.OrderFundRaisingDetail.RecurringGiftFlag == true)))
                        {
                            IEnumerable<IOrderDetail> renewableDetails = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && dtl.RelatedLineNumber == detail.OrderLineNumber);
                            addOrderDetailCCInfoForMainAndSubLines(renewableDetails.ToList(), receipt, useCreditCardOnFile, ccProfile);
                        }
                        else
                        {
                            // A main line that passed the filter but is neither a renewable MBR
                            // product nor an FND pledge or recurring gift has renewal switched
                            // off; SUB lines are not treated as renewable here.
                            detail.RenewToCCFlag = false;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// For each line in the group, a renewable MBR line or an FND pledge or recurring gift gets
        /// the CC auto-pay method and a fresh card record built as in
        /// setAutoRenewalInfoForOrderLines, and any other line has RenewToCCFlag cleared.
        /// RenewToCCFlag is never set to true here, so qualifying lines keep the value they already
        /// had.
        /// </summary>
        private void addOrderDetailCCInfoForMainAndSubLines(List<IOrderDetail> details, IARReceipt receipt, bool? useCreditCardOnFile, long? ccProfile)
        {
            foreach (IOrderDetail detail in details)
            {
                if (detail.Subsystem == "MBR" && detail.Product != null && detail.Product.RenewableFlag ||
                                detail.Subsystem == "FND" && (detail.ProductTypeCodeString == "PLEDGE" || (detail.OrderFundRaisingDetail != null && detail.OrderFundRaisingDetail.RecurringGiftFlag == true)))
                {
                    _logger.Debug("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", detail.OrderLineNumber.ToString());
                    detail.AutoPayMethodCodeString = "CC";
                    if (detail.CCInfo != null)
                    {
                        _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                        detail.Children["CCInfo"].RemoveAt(0);
                    }

                    if (detail.CCInfo == null)
                    {
                        IOrderDetailCCInfo ccInfo = (IOrderDetailCCInfo)((IBindingList)detail.Children["CCInfo"]).AddNew();
                        if (ccInfo != null)
                        {
                            if (useCreditCardOnFile.HasValue && useCreditCardOnFile.Value && ccProfile.GetValueOrDefault(0) > 0 && !string.IsNullOrEmpty(receipt.ReceiptTypeCodeString))
                            {
                                _logger.Debug("receipt is using cc of record, hence invoking RetrieveCreditCardOfRecord method of ccInfo");
                                ccInfo.RetrieveCreditCardOfRecord(ccProfile.GetValueOrDefault(0), receipt.ReceiptTypeCodeString, null);
                            }
                            else
                            {
                                _logger.Debug("setting credit card properties on ccInfo");
                                ccInfo.ReceiptTypeCodeString = receipt.ReceiptTypeCodeString;
                                ccInfo.CCReferenceDecrypted = receipt.CCReferenceDecrypted;
                                ccInfo.CCExpirationDate = receipt.CCExpirationDate;
                                ccInfo.Cvv2Number = string.Empty;
                                ccInfo.CCName = receipt.CCName;
                                ccInfo.CCAddress1 = receipt.CCAddress1;
                                ccInfo.CCCity = receipt.CCCity;
                                ccInfo.CCState = receipt.CCState;
                                ccInfo.CCPostalCode = receipt.CCPostalCode;
                                ccInfo.CCCountryCode = receipt.CCCountryCode;
                            }
                        }
                    }

                }
                else
                {
                    detail.RenewToCCFlag = false;
                }
            }
        }
    }
}

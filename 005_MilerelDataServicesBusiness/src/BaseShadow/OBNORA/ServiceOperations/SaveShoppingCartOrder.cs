/*
 * Finalizes a web shopping-cart order kept in session state. It loads the single order collection
 * stored under the input's session key, stamps new records with the open e-commerce batch and
 * date, and applies validation responses, the purchase-order number and bill-me-later choices
 * before deciding whether the order still needs payment. When a balance remains, a receipt is
 * built, filled with card, e-check or PayPal details and authorized before the order is saved; a
 * zero-dollar order is saved without a receipt. After a successful save the session entry is
 * cleared, the cart items are removed and any receipt is saved, and the order is cancelled when
 * the save reports a full event registration. The workflow and segment fields are filled from the
 * order collection during DoProcess and read later in the same call when the cart is emptied.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Data;
using System.Linq;

using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.Core;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.PromotionInfo;
using CALNENIX.API.CustomerInfo;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Runs as a service operation through DoProcess. The instance fields carry workflow and
    /// segment values from the point where the order is read to the cart clean-up after the save,
    /// so an instance holds state within a call.
    /// </summary>
    class SaveShoppingCartOrder : IServiceOperationManager
    {
        /// <summary>
        /// Static logger shared by all instances; it is the only static member.
        /// </summary>
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Copied from the order collection once it has been validated, then passed to the cart
        /// item removal; it stays empty when the session holds no single order.
        /// </summary>
        string _workflowId = string.Empty;
        string _workflowName = string.Empty;
        string _segmentQualifier1 = string.Empty;
        string _segmentQualifier2 = string.Empty;
        /// <summary>
        /// Expects a SaveShoppingCartOrderInput, and any other entity fails the cast inside the
        /// try, so the catch rewraps the error. The returned output gets OrderNumber and
        /// OrderLineNumbers only after the order is saved. Otherwise it carries validation issues
        /// tagged "Order" or "Payment". It comes back empty when the session value is missing, is
        /// not an order collection, or holds a count other than one.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            SaveShoppingCartOrderInput input = (SaveShoppingCartOrderInput)o;

            CreateOrderOutput output = new CreateOrderOutput();

            try
            {
                // zeroDollarOrderFlag selects the path: when true no receipt is built, and when
                // false an authorized receipt is required before the order is saved. needForReCalc
                // marks a zero-balance order that still has new lines with a positive balance, and
                // it triggers AutoAdjust after the save.
                IOrderMasters masters = null;
                IARReceipts receipts = null;
                bool zeroDollarOrderFlag = false;
                bool needForReCalc = false;
                bool receiptSaved = false;
                // Takes the first positive cart item id found among new lines and is used to
                // remove cart items after the save; it stays 0 when no new line has one.
                long shoppingCartOrderItemId = 0;
                string orderLineNumbers = string.Empty;

                //get shopping cart order
                object sessionValue = ShoppingCartHelper.getCollectionFromSessionStateDB(StateMgr, input.OrderSessionStateKey);
                // The type test also fails for null, so a missing session entry or any other
                // stored type skips all processing and returns an empty output.
                if (sessionValue != null && sessionValue is IOrderMasters)
                {
                    masters = (IOrderMasters)sessionValue;
                    //allow only one 
                    if (masters.Count == 1)
                    {
                        // Every later step works on this one order, and it is reassigned only when
                        // the order is refetched for cancellation.
                        IOrderMaster master = masters[0];

                        _logger.Debug("opening eCommerce batch");

                        // The existence check below, not this call, confirms the batch is open;
                        // when it is missing the thrown exception goes to the outer catch and is
                        // rewrapped.
                        AccountingBatchHelper accbh = new AccountingBatchHelper();
                        accbh.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

                        if (!CALNENIX.Global.FinancialBatches.Exists(ProductHelpers.OrgId, ProductHelpers.OrgUnitId))
                            throw ValidationHelpers.CreateException("Cannot open eCommerce batch");

                        _logger.Debug("setting validation issue responses");
                        // Responses are applied before Validate so that lines deleted by a
                        // response are already gone when the new lines are stamped and counted.
                        ValidationHelpers.SetResponses(master.ValidationIssues, input.SaveShoppingCartOrderVIResponses);

                        AddModOperHelper.SetAddModOper(masters, input);

                        _logger.Debug("validating order as some responses could have deleted order lines");
                        master.Validate();

                        //if it is new, fill batch
                        if (master.IsNewObjectFlag)
                        {
                            _logger.Debug("setting batch and order date on order master");
                            // setBatch changes only the Batch and OrderDate values that differ
                            // from the open batch.
                            setBatch(master);
                        }
                        
                        // Saved to the instance fields so the cart removal after the save receives
                        // the values read from this collection.
                        _workflowId = masters.WorkflowId;
                        _workflowName = masters.WorkflowName;
                        _segmentQualifier1 = masters.SegmentQualifier1;
                        _segmentQualifier2 = masters.SegmentQualifier2;

                        //set po number
                        string poNumber = string.Empty;
                        // A null or blank PO number in the input clears any existing PO number on
                        // the order to an empty string instead of leaving it unchanged.
                        if (!String.IsNullOrEmpty(input.PurchaseOrderNumber))
                        {
                            poNumber = input.PurchaseOrderNumber;
                        }
                        master.PONumber = poNumber;

                        _logger.Debug("setting batch and order date on details");

                        // ToList takes a snapshot of the new lines before setBatch changes their
                        // properties. Only new lines are stamped, searched for a cart item id and
                        // added to the line-number list.
                        foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(detail => detail.IsNewObjectFlag).ToList<IOrderDetail>())
                        {
                            // Compares with the current batch id; setBatch repeats this check for
                            // each property and also aligns the order date.
                            if (detail.Batch != CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId)
                            {
                                //set batch
                                setBatch(detail);
                            }

                            //get shopping cart item id
                            if (detail.WebShoppingCartItemId > 0 && shoppingCartOrderItemId == 0)
                            {
                                shoppingCartOrderItemId = detail.WebShoppingCartItemId;
                            }

                            if (String.IsNullOrEmpty(orderLineNumbers))
                            {
                                orderLineNumbers = detail.OrderLineNumber.ToString();
                            }
                            else
                            {
                                orderLineNumbers = orderLineNumbers + "," + detail.OrderLineNumber.ToString();
                            }
                        }

                        // Called before TotalWebBillMeNowOrderAmount is read below, so that total
                        // is computed after this setting.
                        master.UseOnlyNewLinesForWebBillMeNow(true);

                        //bill to primary employer == true will make it a zero dollar order
                        if (input.BillPrimaryEmployer.HasValue && input.BillPrimaryEmployer == true)
                        {
                            _logger.Debug("checking whether customer can use primary employer as bill to");

                            //check whether bill me primary employer enabled
                            if (master.IsBilledToPrimaryEmployer == true)
                            {
                                _logger.Debug("can bill primary employer hence treating as zero dollar order");
                                zeroDollarOrderFlag = true;
                            }
                        }

                        _logger.Debug("setting bill me later for order lines. if all lines are bill-me-later it will appear as zero dollar order");
                        //set bill me later
                        ShoppingCartHelper.setBillMeLaterForOrderDetails(master, input.BillMeLaterOrderLineNumbers);

                        //check whether zero dollar order by calculating bill me now balance. if adjust level allowed, zero balance order will become zero dollar order
                        if (!zeroDollarOrderFlag)
                            zeroDollarOrderFlag = (master.TotalWebBillMeNowOrderAmount == 0);

                        // Revalidation runs only when bill-me-later lines were given, so the
                        // PO-number-required issue that moving lines can raise is handled before
                        // the validity check.
                        if (!String.IsNullOrEmpty(input.BillMeLaterOrderLineNumbers))
                        {
                            master.Validate();

                            ShoppingCartHelper.handlePONumberRequiredIssue(master);
                        }

                        //if order itself is not valid, return response
                        if (!masters.IsValid())
                        {
                            saveOrderToSessionStateAndReturnValidationIssues(masters, input.OrderSessionStateKey, StateMgr, output);

                            return output;
                        }

                        //if total balance is not null, then process the receipt and go for adjustments even if there are validation issues. 
                        //Validation issues include adjusting those orders with 9801 and 9800 as well

                        if (!zeroDollarOrderFlag)
                        {
                            //prepare data for transaction
                            decimal orderActualBalance = ShoppingCartHelper.GetOrderActualBalace(master, false);
                            zeroDollarOrderFlag = (orderActualBalance <= 0);
                            
                            if (zeroDollarOrderFlag)
                            {
                                //check if there is any line lefate for adjustment.
                                //if there is no lines for adjustment, order can have zero balance but the order will still have receipt lines as 0 and so it will not be affected by adjust level

                                if (master.Details.Cast<IOrderDetail>().Any(oDetail => oDetail.IsNewObjectFlag && oDetail.LineBalanceAmount > 0))
                                    needForReCalc = true;
                            }
                        }

                        if (!zeroDollarOrderFlag)
                        {
                            _logger.Debug("order {0} is not a zero dollar order, hence creating receipt", master.OrderNumber);

                            // Builds the receipt and, when it is fillable, applies payment and
                            // authorizes it; the collection is returned whether or not that
                            // succeeds.
                            receipts = getReceiptCollectionForOrder(master, input);

                            // Counts as authorized only with exactly one receipt, a non-empty
                            // CCAuthorization and no error issues. Short-circuiting keeps
                            // receipts[0] from being read unless the count is one.
                            receiptSaved = (receipts.Count == 1 && receipts[0].CCAuthorization.Length > 0 && receipts.ValidationIssues.ErrorCount() == 0);

                            if (receiptSaved)
                            {
                                // Runs before the order save so that the card records added to new
                                // lines are saved with the order.
                                setAutoRenewalInfoForOrderLines(master, receipts[0], input.UseCreditCardOnFile,  input.CustomerCreditCardProfileId, input.SaveCreditCardWithOrder.GetValueOrDefault(false));
                            }
                            else
                            {
                                // When authorization fails, the issues go to the output under
                                // "Payment". The order is neither saved nor written back to
                                // session state, and the output gets no order number.
                                _logger.Debug("receipt authorization failed due to: {0}", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues));
                                //if receipt cannot be saved, save as validation issue and return
                                ValidationHelpers.TransformValidationIssuesToEntitySet(receipts.ValidationIssues, output.CreateOrderVI, "Payment");

                            }
                        }

                        // The order is saved only when it is zero dollar or its receipt was
                        // authorized.
                        if (zeroDollarOrderFlag || receiptSaved)
                        {
                            if (ValidationHelpers.SaveBusinessObjectCollection(masters))
                            {
                                _logger.Debug("order {0} is saved. update related infomration", master.OrderNumber);

                                // Runs only after a successful order save, before the session
                                // entry and cart are cleared.
                                ShoppingCartHelper.UpdateOrderRelatedInfo(master);

                                _logger.Debug("order is saved. clearing session state order");
                                //clear sesison state as order is processed. if not session state order collection might contain order number which might result in duplicate order level validation
                                StateMgr.Set(input.OrderSessionStateKey, string.Empty);
                                StateMgr.Save();

                                _logger.Debug("order is saved. remove shopping cart order irrespective of whether receipt gets saved or not");
                                //remove items from shopping cart
                                ShoppingCartHelper.removeShopingCartItems(shoppingCartOrderItemId, _workflowId, _workflowName, _segmentQualifier1, _segmentQualifier2);

                                if (receiptSaved)
                                {
                                    //before saving receipt, clear order lines information considering quantity available
                                    foreach (IARTransaction oTrans in receipts[0].Transactions)
                                    {
                                        // Only transactions that have an OrderLineInfo child are
                                        // touched; others are left as they are.
                                        if (oTrans.Children != null && oTrans.Children["OrderLineInfo"] != null)
                                        {
                                            oTrans.Children["OrderLineInfo"].IsFilled = false;
                                        }
                                    }

                                    // The order is already saved at this point. A failed receipt
                                    // save returns its issues under "Payment" and cancels the
                                    // order only when the full-registration message appears.
                                    if (!ValidationHelpers.SaveBusinessObjectCollection(receipts))
                                    {
                                        _logger.Error("could not save receipt due {0} to :", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues));

                                        //return receipt validation issues, including those for events which are full
                                        ValidationHelpers.TransformValidationIssuesToEntitySet(receipts.ValidationIssues, output.CreateOrderVI, "Payment");

                                        //if any event is full, then we cancel order and return
                                        foreach (IIssue oIssue in receipts.ValidationIssues)
                                        {
                                            // Matching is on the exact message text; any other
                                            // receipt failure leaves the saved order in place, and
                                            // the order number is still returned.
                                            if (oIssue.Message.Contains
                                                        ("Registration for the registered meeting or session is full. The registration cannot be processed"))
                                            {
                                                //refetch order and delete events which are full
                                                masters.Fill(master.OrderNumber);
                                                master = masters[0];
                                                master.CancelOrder(0);

                                                if (ValidationHelpers.SaveBusinessObjectCollection(masters))
                                                {
                                                    // Stops after the first matching issue, so the order
                                                    // is cancelled and saved at most once.
                                                    break;
                                                }
                                                else
                                                {
                                                    _logger.Error("could not cancel order {0}", master.OrderNumber);

                                                    // This exception is caught by the outer catch and
                                                    // rewrapped with its text.
                                                    throw ValidationHelpers.CreateException("could not cancel Order");
                                                }
                                            }
                                        }
                                    }

                                }
                                else if (!zeroDollarOrderFlag)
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
                                else if (zeroDollarOrderFlag)
                                {
                                    //if after adjustment, order balance is above 0 and if Validation Issues are there, need to do AutoAdjust
                                    if (needForReCalc && !master.AutoAdjust())
                                    {
                                        _logger.Debug("could not adjust receipt due {0} to :", ValidationHelpers.GetValidationMessage(masters.ValidationIssues));

                                        //if any event is full, then we cancel order and return
                                        foreach (IIssue oIssue in masters.ValidationIssues)
                                        {
                                            if (oIssue.Message.Contains
                                                        ("Registration for the registered meeting or session is full. The registration cannot be processed"))
                                            {
                                                //return order as validation issues for event / events which are full
                                                ValidationHelpers.TransformValidationIssuesToEntitySet(masters.ValidationIssues, output.CreateOrderVI, "Payment");

                                                //refetch order and delete events which are full
                                                masters.Fill(master.OrderNumber);
                                                master = masters[0];
                                                master.CancelOrder(0);

                                                if (ValidationHelpers.SaveBusinessObjectCollection(masters))
                                                {
                                                    break;
                                                }
                                                else
                                                {
                                                    _logger.Debug("could not cancel order {0}", master.OrderNumber);

                                                    throw ValidationHelpers.CreateException("could not cancel Order");
                                                }
                                            }

                                        }
                                    }
                                }

                                // Set after every successful order save, including when the
                                // receipt save failed or the order was cancelled, so callers must
                                // also check CreateOrderVI.
                                output.OrderNumber = master.OrderNumber;
                                output.OrderLineNumbers = orderLineNumbers;
                            }
                            else
                            {
                                // When the order save fails, the order goes back to session state
                                // and its issues are returned under "Order".
                                _logger.Debug("could not save order due to: {0}", ValidationHelpers.GetValidationMessage(masters.ValidationIssues));

                                saveOrderToSessionStateAndReturnValidationIssues(masters, input.OrderSessionStateKey, StateMgr, output);
                            }
                        }
                    }
                }

                return output;
            }
            catch (Exception exc)
            {
                // Every exception raised in the try, including those thrown above, is replaced by
                // a new one with the full exception text added to the message.
                throw ValidationHelpers.CreateException("Error encountered while saving shopping cart order." + exc.ToString());
            }
        }


        /// <summary>
        /// Stores the collection in session state under the given key, then copies its validation
        /// issues into the output with the "Order" tag. It is used both for an invalid order and
        /// for a failed order save.
        /// </summary>
        private void saveOrderToSessionStateAndReturnValidationIssues(IOrderMasters masters, string SessionStateKey, IBocStateProvider StateMgr, CreateOrderOutput output)
        {

            ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, masters, SessionStateKey);

            //return order as validation issues
            ValidationHelpers.TransformValidationIssuesToEntitySet(masters.ValidationIssues, output.CreateOrderVI, "Order");
        }


        /// <summary>
        /// Creates a receipt collection for the unsaved order at its actual balance. Only when that
        /// yields exactly one receipt with no errors does it fill in payment details, apply cash
        /// and authorize. The collection is returned in every case, so DoProcess can check its
        /// count and issues.
        /// </summary>
        private IARReceipts getReceiptCollectionForOrder(IOrderMaster master, SaveShoppingCartOrderInput input)
        {
            //create receipt collection
            IARReceipts receipts = (IARReceipts)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.AccountingInfo, "ARReceipts");
            receipts.AddModOperatorAlias = master.AddModOperatorAlias;

            // Replaces a null receipt type with an empty string on the input object itself, and
            // the later calls in this method read that value.
            if (String.IsNullOrEmpty(input.ReceiptType))
            {
                input.ReceiptType = string.Empty;
            }

            //since receipt api does not allow passing batch id, payor customer ids, receipt type, currency code, use cc of record in constructor, pass minimum parameters and set remaining in different methods
            if (input.CustomerCreditCardProfileId != null && input.CustomerCreditCardProfileId > 0)
            {
                receipts.CreateReceiptForUnsavedOrder(
                                master.Container as IOrderMasters,
                                input.ReceiptType,
                                ShoppingCartHelper.GetOrderActualBalace(master, false),
                                true,//apply transactions
                                true,//isManualReceiptFlag
                                true, //get credit card information from database
                                input.CustomerCreditCardProfileId.Value);
            }
            else
            {
                receipts.CreateReceiptForUnsavedOrder(
                                master.Container as IOrderMasters,
                                input.ReceiptType,
                                ShoppingCartHelper.GetOrderActualBalace(master, false),
                                true,//apply transactions
                                true, //isManualReceiptFlag
                                false, //use cc of record flag
                                0, //CCInfoId
                                input.CurrencyCode,
                                input.CreditCardNumber);
            }


            // Any other count or any error returns the collection without payment details or
            // authorization, and the receiptSaved check in DoProcess then fails.
            if (receipts.Count == 1 && receipts.ValidationIssues.ErrorCount() == 0)
            {
                IARReceipt receipt = receipts[0];

                if (!String.IsNullOrEmpty(input.IPAddress))
                {
                    receipt.IPAddress = input.IPAddress;
                }


                //remove lines related to EBUSINESS and MerchandizeOnly to avoid common validation issue 2.1 while saving receipt (pulling alternate MC error)
                foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(detail => detail.IsBillMe).ToList<IOrderDetail>())
                {
                    for (int i = receipt.Transactions.Count - 1; i >= 0; i--)
                    {
                        if (detail.OrderNumber == receipt.Transactions[i].OrderNumber && detail.OrderLineNumber == receipt.Transactions[i].OrderLineNumber)
                        {
                            receipt.Transactions.RemoveAt(i);
                        }
                    }
                }

                //try to set generic receipt information. use cc of record is handled in create receipt above itself

                long oCCInfoId = 0;

                // Holds the profile id when one is given and 0 otherwise; it is passed on even
                // when it is not positive.
                if (input.CustomerCreditCardProfileId != null)
                {
                    oCCInfoId = input.CustomerCreditCardProfileId.Value;
                }

                //Update Receipt card type by card number if card is set and exist on receipt card, 
                //if card does not exist, create new card with unknown card type,
                //if card is not set on receipt, then nothing happen
                if (!string.IsNullOrEmpty(input.CreditCardNumber))
                {
                    // For example, a null CurrencyCode makes the card-type lookup use the base
                    // currency, while setGenericReceipInfo below still receives input.CurrencyCode
                    // as given.
                    string currencyCode = ProductHelpers.BaseCurrency;            //Default this to the base currency
                    if (!String.IsNullOrEmpty(input.CurrencyCode))
                    {
                        currencyCode = input.CurrencyCode;
                    }

                    ShoppingCartHelper.SetReceiptTypeByCard(receipt, input.CreditCardNumber, currencyCode);
                }

                // Payment details, cash application and authorization all depend on this call
                // returning true; otherwise the receipt is returned without them.
                if (ShoppingCartHelper.setGenericReceipInfo(receipt,
                                            master.BillMasterCustomerId,
                                            master.BillSubCustomerId,
                                            input.PayorMasterCustomerId,
                                            input.PayorSubCustomerId,
                                            input.ReceiptType,
                                            input.CurrencyCode,
                                            input.UseCreditCardOnFile,
                                            input.Cvv2,
                                            oCCInfoId))
                {
                    //set card only if card number is there
                    if (!string.IsNullOrEmpty(input.CreditCardNumber))
                    {
                        ShoppingCartHelper.setCreditCardReceipInfo(receipt, input.CreditCardNumber,
                                                            input.Cvv2,
                                                            input.ExpirationMonth,
                                                            input.ExpirationYear,
                                                            input.PayorName,
                                                            input.BillingAddressStreet,
                                                            input.BillingAddressCity,
                                                            input.BillingAddressState,
                                                            input.BillingAddressPostalCode,
                                                            input.BillingAddressCountryCode,
                                                            input.EmailAddress,
                                                            input.PhoneNumber,
                                                            input.IPAddress);
                    }
                    else if (!string.IsNullOrEmpty(input.BankRoutingNumber))
                    {
                        ShoppingCartHelper.setEcheckReceipInfo(receipt, input.BankRoutingNumber,
                                                            input.BankAccountNumber,
                                                            input.PersonalIDType,
                                                            input.DriversLicenseNumber,
                                                            input.DriversLicenseState,
                                                            input.FederalTaxId,
                                                            input.DateOfBirth,
                                                            input.CheckType,
                                                            input.CheckNumber,
                                                            input.PayorName,
                                                            input.BillingAddressStreet,
                                                            input.BillingAddressCity,
                                                            input.BillingAddressState,
                                                            input.BillingAddressPostalCode,
                                                            input.BillingAddressCountryCode,
                                                            input.EmailAddress,
                                                            input.PhoneNumber,
                                                            input.IPAddress);

                    }
                    else if (input.PaypalSelected == true)
                    {
                        ShoppingCartHelper.setPayPalReceipInfo(receipt, input.PaypalToken,
                                                            input.PaypalPayerId,
                                                            input.PaypalTransactionId,
                                                            input.PayorName,
                                                            input.BillingAddressStreet,
                                                            input.BillingAddressCity,
                                                            input.BillingAddressState,
                                                            input.BillingAddressPostalCode,
                                                            input.BillingAddressCountryCode,
                                                            input.EmailAddress,
                                                            input.PhoneNumber,
                                                            input.IPAddress);
                    }

                    // Cash is applied at the bill-me-now total, the same figure DoProcess compared
                    // with zero.
                    receipt.ApplyCash(
                            master.TotalWebBillMeNowOrderAmount,
                            (string)null, //refNumber
                            0, //applyCheckFeeMethodCode
                            false); //overUnapply



                    // Authorizes the whole collection. A null or false RememberCard passes false,
                    // and the input's issue responses are passed along with it.
                    ShoppingCartHelper.authorizeReceipt(receipts,
                                            false, //don't let receipt figure out to store credit card. this should be taken care at product level if required
                                            (input.RememberCard != null && input.RememberCard == true), //use it when passport is not used. if passport is used , the same flag is used to specify create new cc profile for existing account
                                            input.SaveShoppingCartOrderVIResponses);
                }
            }

            return receipts;
        }

        /// <summary>
        /// Acts only on new objects. For each of Batch and OrderDate, when the schema has the
        /// property and its value differs from the open batch, the property is unlocked and set
        /// with the members-and-children propagation flag. DoProcess calls it for the master and
        /// for each new detail.
        /// </summary>
        private void setBatch(IBusinessObject bo)
        {
            if (bo.IsNewObjectFlag)
            {
                IPropertyInfo propInfo = bo.Schema["Batch"];
                // Values that already match the open batch are skipped, so no change is made to
                // them.
                if (propInfo != null && (String)bo.GetPropertyValue("Batch") != CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId)
                {
                    _logger.Debug("setting Batch for order line {0}", bo.UniqueKey);
                    // The read-only lock is lifted first so the set below can change the property.
                    bo.set_ReadOnly("Batch", false);
                    bo.SetPropertyValue((PropertyInfo)propInfo, CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId, CALNENIX.Enumerations.ValuePropogationFlags.ApplyToMembersAndChildren);
                }

                propInfo = bo.Schema["OrderDate"];
                if (propInfo != null && (DateTime)bo.GetPropertyValue("OrderDate") != CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchDate)
                {
                    _logger.Debug("setting OrderDate for order line {0}", bo.UniqueKey);
                    bo.set_ReadOnly("OrderDate", false);
                    bo.SetPropertyValue((PropertyInfo)propInfo, CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchDate, CALNENIX.Enumerations.ValuePropogationFlags.ApplyToMembersAndChildren);
                }
            }
        }
        /// <summary>
        /// Acts only for credit card receipts that have batch detail info and whose payment handler
        /// is not skipped. When saveCardWithOrder is set or any new line needs renewal, every
        /// detail line, saved ones included, is marked either for card auto-pay with a fresh card
        /// record or with both flags cleared.
        /// </summary>
        private void setAutoRenewalInfoForOrderLines(IOrderMaster master, IARReceipt receipt, bool? useCreditCardOnFile, long? ccProfile, bool saveCardWithOrder = false)
        {
            _logger.Debug("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");

            if (receipt.IsCreditCardReceipt)
            {
                if (receipt.BatchDetailInfo != null && !ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
                {
                    bool renewToCardFlagSet = false;

                    //if renewtocc flag is already set, then card is saved
                    //if there is renewtocardflag then save card until new token is received. 
                    renewToCardFlagSet = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && (dtl.RenewToCCFlag || (dtl.Subsystem == "FND" && (dtl.ProductTypeCodeString == "PLEDGE" || dtl.OrderFundRaisingDetail != null && dtl.OrderFundRaisingDetail.RecurringGiftFlag)))).ToList().Count > 0;

                    if (saveCardWithOrder || renewToCardFlagSet)
                    {
                        IOrderDetail detail;
                        // Unlike the check above, this loop visits every detail line, not only new
                        // ones.
                        for (int index = 0; index <= master.Details.Count - 1; index++)
                        {
                            detail = master.Details[index];

                            //if need to save card without order
                            if (saveCardWithOrder ||
                                    (((detail.Subsystem == "MBR" || detail.Subsystem == "SUB") && (detail.Product != null && detail.Product.RenewableFlag)) ||
                                                (detail.Subsystem == "FND" && (detail.ProductTypeCodeString == "PLEDGE" || (detail.OrderFundRaisingDetail != null && detail.OrderFundRaisingDetail.RecurringGiftFlag))))
                                )
                            {
                                _logger.Debug("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", detail.OrderLineNumber.ToString());

                                detail.AutoPayMethodCodeString = "CC";
                                // Receives the order-wide flag, so with saveCardWithOrder true and
                                // no renewal lines a line gets "CC" while RenewToCCFlag stays
                                // false.
                                detail.RenewToCCFlag = renewToCardFlagSet;

                                //remove cc from child collection as it might be bacause of generic transfer method and we construct token only after order is saved
                                if (detail.CCInfo != null)
                                {
                                    _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                                    //remove existing one and 
                                    detail.Children["CCInfo"].RemoveAt(0);
                                }

                                if (detail.CCInfo == null)
                                {
                                    IOrderDetailCCInfo ccInfo = (IOrderDetailCCInfo)detail.Children["CCInfo"].AddNew();

                                    if (ccInfo != null)
                                    {
                                        //if customer selected to use credit card on file and also customer has existing profile, then retrieve card from cc of record
                                        if (useCreditCardOnFile != null && useCreditCardOnFile.GetValueOrDefault() == true
                                            && ccProfile.GetValueOrDefault(0) > 0 && !String.IsNullOrEmpty(receipt.ReceiptTypeCodeString))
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
                                            // The CVV is left blank rather than copied from the
                                            // receipt.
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
                                //important
                                detail.RenewToCCFlag = false;
                                // Lines that do not qualify are cleared explicitly, so an earlier
                                // RenewToCCFlag or auto-pay method is not saved with the order.
                                detail.AutoPayMethodCodeString = "NONE";
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Has the same gate as setAutoRenewalInfoForOrderLines but works by main line: new lines
        /// whose OrderLineNumber equals their RelatedLineNumber and that are flagged for renewal or
        /// are FND pledge or recurring-gift lines. A qualifying MBR renewable or FND main line
        /// passes its related new lines to the helper. Any other main line has RenewToCCFlag
        /// cleared. Unlike the other method, SUB lines do not qualify here.
        /// </summary>
        private void setAutoRenewalInfo(IOrderMaster master, IARReceipt receipt, bool? useCreditCardOnFile, long? ccProfile)
        {
            _logger.Debug("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");

            if (receipt.IsCreditCardReceipt)
            {
                if (receipt.BatchDetailInfo != null && !ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
                {
                    //for main line, if renew flag is there or fund raising line , prepare for auto renewal
                    List<IOrderDetail> details = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && dtl.RenewToCCFlag).ToList<IOrderDetail>();

                    //for main lines only since old wed ordering api used same approach
                    foreach (IOrderDetail detail in master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && dtl.OrderLineNumber == dtl.RelatedLineNumber && (dtl.RenewToCCFlag == true || dtl.Subsystem == "FND" && (dtl.ProductTypeCodeString == "PLEDGE" || dtl.OrderFundRaisingDetail != null && dtl.OrderFundRaisingDetail.RecurringGiftFlag))).ToList())
                    {
                        if (detail.Subsystem == "MBR" && (detail.Product != null && detail.Product.RenewableFlag == true) ||
                                (detail.Subsystem == "FND" && (detail.ProductTypeCodeString == "PLEDGE" || (detail.OrderFundRaisingDetail != null && detail.OrderFundRaisingDetail.RecurringGiftFlag))))
                        {
                            addOrderDetailCCInfoForMainAndSubLines(master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && dtl.RelatedLineNumber == detail.OrderLineNumber).ToList<IOrderDetail>(), receipt, useCreditCardOnFile, ccProfile);
                        }
                        else
                        {
                            //important
                            detail.RenewToCCFlag = false;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Each qualifying line gets auto-pay "CC" and a fresh card record. Any other line has only
        /// RenewToCCFlag cleared, with its auto-pay method left as is. The helper never sets
        /// RenewToCCFlag to true.
        /// </summary>
        private void addOrderDetailCCInfoForMainAndSubLines(List<IOrderDetail> details, IARReceipt receipt, bool? useCreditCardOnFile, long? ccProfile)
        {
            IOrderDetailCCInfo ccInfo;

            foreach (IOrderDetail detail in details)
            {
                //if anyone is renewable, then turn on credit card for renewal
                if (detail.Subsystem == "MBR" && (detail.Product != null && detail.Product.RenewableFlag == true) ||
                        (detail.Subsystem == "FND" && (detail.ProductTypeCodeString == "PLEDGE" || (detail.OrderFundRaisingDetail != null && detail.OrderFundRaisingDetail.RecurringGiftFlag))))
                {
                    _logger.Debug("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", detail.OrderLineNumber.ToString());

                    detail.AutoPayMethodCodeString = "CC";

                    //remove cc from child collection as it might be bacause of generic transfer method and we construct token only after order is saved
                    if (detail.CCInfo != null)
                    {
                        _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                        //remove existing one and 
                        detail.Children["CCInfo"].RemoveAt(0);
                    }

                    if (detail.CCInfo == null)
                    {
                        ccInfo = (IOrderDetailCCInfo)detail.Children["CCInfo"].AddNew();

                        if (ccInfo != null)
                        {

                            //if customer selected to use credit card on file and also customer has existing profile, then retrieve card from cc of record
                            if (useCreditCardOnFile != null && useCreditCardOnFile.GetValueOrDefault() == true
                                && ccProfile.GetValueOrDefault(0) > 0 && !String.IsNullOrEmpty(receipt.ReceiptTypeCodeString))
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
                                // The CVV is left blank rather than copied from the receipt.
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
                    // Related lines that do not qualify lose the renewal flag, while the
                    // qualifying main line in the same list keeps its own flag.
                    detail.RenewToCCFlag = false;
                }
            }
        }

    }
}

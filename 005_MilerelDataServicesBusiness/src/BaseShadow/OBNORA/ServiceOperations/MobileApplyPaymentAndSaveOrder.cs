/*
 * Handles a mobile request to buy one product and charge it to the customer's credit card on file,
 * in two passes chosen by the input's ConfirmOrder flag. DoProcess first fills in a default
 * organization. It then requires a card on record, an open accounting batch and a product ID. With
 * ConfirmOrder false, it builds and validates an order through CreateOrderMaster and returns a
 * price and message preview from BuildResponseForConfirmation, without saving. With ConfirmOrder
 * true, ApplyPaymentAndSaveOrder builds the same order, answers its validation issues, creates a
 * receipt, saves the order, authorizes the card or skips authorization, saves the receipt, and
 * cancels the saved order if the payment step fails. Rejections carry short customer-facing
 * messages, while validation details go to the debug log.
 */
using System;
using System.Linq;
using CALNENIX;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;
using CALNENIX.API.Core;
using CALNENIX.API.AccountingInfo;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.Logging;
using Milerel.DataServices.Common;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Creates the order with the PVS payment of the customer on the point of sale from a mobile application
    /// </summary>
    class MobileApplyPaymentAndSaveOrder : IServiceOperationManager
    {
        /// <summary>
        /// Logg
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Casts the incoming entity to MobileApplyPaymentAndSaveOrderInput, which throws
        /// InvalidCastException for any other type. It then validates the request and dispatches to
        /// the preview or the purchase path, returning a MobileApplyPaymentAndSaveOrderOutput or
        /// throwing.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            IOrderMasters newOrderMasters = null;
            MobileApplyPaymentAndSaveOrderInput mobileApplyPaymentAndSaveOrderInput = (MobileApplyPaymentAndSaveOrderInput)o;
            MobileApplyPaymentAndSaveOrderOutput mobileApplyPaymentAndSaveOrderOutput = null;

            // When no organization is given, both OrgID and OrgUnitID are replaced with the
            // configured defaults, so an OrgUnitID sent without an OrgID is discarded.
            if (string.IsNullOrEmpty(mobileApplyPaymentAndSaveOrderInput.OrgID))
            {
                mobileApplyPaymentAndSaveOrderInput.OrgID = ConfigHelper.DefaultOrganizationId;
                mobileApplyPaymentAndSaveOrderInput.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
            }

            // The checks run in a fixed order: card on file, then open batch, then product. A
            // request that lacks a product is therefore rejected for the card or the batch first
            // if either of those fails.
            if (!CheckCCOnFileExists(mobileApplyPaymentAndSaveOrderInput.OrgID, mobileApplyPaymentAndSaveOrderInput.OrgUnitID, mobileApplyPaymentAndSaveOrderInput.MasterCustomerID, mobileApplyPaymentAndSaveOrderInput.SubCustomerID))
            {
                throw ValidationHelpers.CreateException("Credit Card On File does not exist.");
            }
            if (!CheckBatchIsOpen(mobileApplyPaymentAndSaveOrderInput.OrgID, mobileApplyPaymentAndSaveOrderInput.OrgUnitID))
            {
                throw ValidationHelpers.CreateException("Cannot create order at this time.");
            }

            // CreateOrderMaster reads ProductID.Value, so this check keeps a null product from
            // reaching that call.
            if (mobileApplyPaymentAndSaveOrderInput.ProductID == null)
            {
                throw ValidationHelpers.CreateException("Order cannot be created without a valid product.");
            }

            // ConfirmOrder is read through Value, so it must be set on every request. False means
            // preview: the order is built and validated, but nothing in this branch saves it.
            if (!mobileApplyPaymentAndSaveOrderInput.ConfirmOrder.Value)
            {
                // SubCustomerID is read through Value and must be set. A null Quantity stays null,
                // so CreateOrderMaster keeps whatever quantity CreateNewOrder gave the line.
                newOrderMasters = CreateOrderMaster(mobileApplyPaymentAndSaveOrderInput.OrgID, mobileApplyPaymentAndSaveOrderInput.OrgUnitID,
                        mobileApplyPaymentAndSaveOrderInput.MasterCustomerID, mobileApplyPaymentAndSaveOrderInput.SubCustomerID.Value, mobileApplyPaymentAndSaveOrderInput.ProductID,
                        mobileApplyPaymentAndSaveOrderInput.CustomPrice, mobileApplyPaymentAndSaveOrderInput.CusAddressID, mobileApplyPaymentAndSaveOrderInput.CusAddressType,
                         mobileApplyPaymentAndSaveOrderInput.Quantity == null ? null : (long?)mobileApplyPaymentAndSaveOrderInput.Quantity);
                mobileApplyPaymentAndSaveOrderOutput = BuildResponseForConfirmation(newOrderMasters);
            }
            else
            {
                // Confirmed requests build the order again from the same input instead of reusing
                // a preview, then pay for it and save it.
                mobileApplyPaymentAndSaveOrderOutput = ApplyPaymentAndSaveOrder(mobileApplyPaymentAndSaveOrderInput);
            }
            return mobileApplyPaymentAndSaveOrderOutput;
        }

        /// <summary>
        /// Method to check if a credit card of recordexists in the Credit Cards collection.
        /// </summary>
        /// <param name="orgId">Organizaton id</param>
        /// <param name="orgUnitId">Organination unit id</param>
        /// <param name="masterCustomerId">Master Cutomer Id</param>
        /// <param name="subCustomerId">Sub customer id</param>
        /// <returns></returns>
        private bool CheckCCOnFileExists(string orgId, string orgUnitId, string masterCustomerId, int? subCustomerId)
        {
            ICustomerCreditCards creditCards = null;
            creditCards = GetCustomerCreditCardOnRecord(orgId, orgUnitId, masterCustomerId, subCustomerId);

            // The result is true when the filtered collection holds at least one card for this
            // customer and organization. A query with no matches returns false.
            if (creditCards.Count > 0)
                return true;

            return false;
        }

        /// <summary>
        /// Method to get the collection of credit cards
        /// </summary>
        /// <param name="orgId">Organizaton id</param>
        /// <param name="orgUnitid">Organization unit id</param>
        /// <param name="MasterCustomerId">Master customer id</param>
        /// <param name="SubCustomerId">Sub customer id</param>
        /// <returns></returns>
        private ICustomerCreditCards GetCustomerCreditCardOnRecord(string orgId, string orgUnitid, string MasterCustomerId, int? SubCustomerId)
        {

            ICustomerCreditCards creditCards = null;

            // Loads the CustomerCreditCards collection for the organization. All four filters are
            // added before Fill is called, so the filled collection holds only this customer's
            // cards.
            creditCards = (ICustomerCreditCards)Global.GetCollection(orgId, orgUnitid, NamespaceEnum.CustomerCreditCard, "CustomerCreditCards");
            creditCards.EnableIncrementalDataLoad = true;
            creditCards.Filter.Add("MasterCustomerId", MasterCustomerId);
            // The nullable sub customer ID is passed to the filter in its string form.
            creditCards.Filter.Add("SubCustomerId", SubCustomerId.ToString());
            creditCards.Filter.Add("OrganizationId", orgId);
            creditCards.Filter.Add("OrganizationUnitId", orgUnitid);
            creditCards.Fill();

            return creditCards;
        }
        /// <summary>
        /// Method to Check if the batch is open
        /// </summary>
        /// <param name="orgId">Organizaton id</param>
        /// <param name="orgUnitId">Organization unit id</param>
        /// <returns></returns>
        private bool CheckBatchIsOpen(string orgId, string orgUnitId)
        {
            IARBatches batches = null;
            var accountingBatchHelper = new AccountingBatchHelper();
            // The e-commerce batch is looked up for the organization held in ProductHelpers, not
            // for the orgId and orgUnitId parameters. Those parameters are used only in the
            // FinancialBatches lookup below.
            batches = accountingBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

            // A null or empty batch collection means no batch can take the order, so the method
            // returns false.
            if ((batches == null) || (batches.Count == 0))
                return false;

            // Even when an e-commerce batch exists, the organization's entry in FinancialBatches
            // must carry a BatchId with at least one character.
            if (Global.FinancialBatches[orgId, orgUnitId].BatchId.Length <= 0)
                return false;

            return true;
        }
        /// <summary>
        /// Create of orders Masters
        /// </summary>
        /// <param name="orgId"></param>
        /// <param name="orgUnitId"></param>
        /// <param name="masterCustomerId"></param>
        /// <param name="subCustomerId"></param>
        /// <param name="productId"></param>
        /// <param name="cusAddressId"></param>
        /// <param name="cusAddressType"></param>
        /// <param name="Quantity"></param>
        /// <returns></returns>
        private IOrderMasters CreateOrderMaster(string orgId, string orgUnitId, string masterCustomerId, int subCustomerId, long? productId,
            decimal? customPrice, long? cusAddressId, string cusAddressType, long? Quantity)
        {
            // Gets an OrderMasters collection, and CreateNewOrder adds a new order for the product
            // and customer to it. The caller has already checked that productId is not null.
            IOrderMasters newOrderMasters = (IOrderMasters)Global.GetCollection(orgId, orgUnitId, NamespaceEnum.SalesOrder, "OrderMasters");
            newOrderMasters.CreateNewOrder(productId.Value, masterCustomerId, subCustomerId, 0);
            if (customPrice != null)
            {

                // A custom price replaces the first line's BaseUnitPrice only when it is above
                // zero and the order has a line. A price of zero or less keeps the price set by
                // CreateNewOrder.
                if (customPrice > 0 && customPrice.HasValue && newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
                {
                    newOrderMasters[0].Details[0].BaseUnitPrice = customPrice.Value;
                }
            }
            if (cusAddressId != null)
            {
                // The requested address goes on the first line only when it differs from the ship
                // address already there. In that case the address type is set together with the
                // ID.
                if (cusAddressId != newOrderMasters[0].Details[0].ShipAddressId)
                {
                    newOrderMasters[0].Details[0].ShipAddressTypeCodeString = cusAddressType;
                    newOrderMasters[0].Details[0].ShipAddressId = cusAddressId.Value;
                }
            }

            if(Quantity != null)
            {
                // Quantity is applied only when it is greater than one. A Quantity of 3 sets
                // OrderQuantity to 3, while 1, 0 or a negative value keep the quantity that
                // CreateNewOrder set.
                if(Quantity > 1 && Quantity != null)
                {
                    newOrderMasters[0].Details[0].OrderQuantity = Quantity.Value;
                }
            }

            // Every order built here is marked with the MOBILE order method before it is
            // validated.
            newOrderMasters[0].OrderMethodCode.Code = "MOBILE";
            // Validate fills newOrderMasters.ValidationIssues. Both callers inspect that
            // collection after this method returns; this method does not read it.
            newOrderMasters.Validate();
            return newOrderMasters;
        }
        /// <summary>
        /// Builds the output for the mobile app to consume for the order created
        /// </summary>
        /// <param name="newOrderMasters"></param>
        /// <returns></returns>
        private MobileApplyPaymentAndSaveOrderOutput BuildResponseForConfirmation(IOrderMasters newOrderMasters)
        {
            // Builds the preview from the first order and its first line. An order with no line is
            // rejected in the else branch at the end.
            MobileApplyPaymentAndSaveOrderOutput mobileApplyPaymentAndSaveOrderOutput = new MobileApplyPaymentAndSaveOrderOutput();

            if (newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
            {
                mobileApplyPaymentAndSaveOrderOutput.ProductName = newOrderMasters[0].Details[0].ProductDescription;
                if (newOrderMasters[0].Details[0].ShipAddressId > 0)
                {
                    mobileApplyPaymentAndSaveOrderOutput.shipAddress = newOrderMasters[0].Details[0].ShipAddress.FormattedAddress;
                }
                // In this path the order has not been saved, so OrderNumber is read from the
                // unsaved order.
                mobileApplyPaymentAndSaveOrderOutput.OrderNumber = newOrderMasters[0].OrderNumber;
                mobileApplyPaymentAndSaveOrderOutput.ShipAddressID = newOrderMasters[0].Details[0].ShipAddressId;
                mobileApplyPaymentAndSaveOrderOutput.BaseAmount = newOrderMasters[0].Details[0].BaseUnitPrice;
                mobileApplyPaymentAndSaveOrderOutput.TotalAmount = newOrderMasters[0].Details[0].BaseTotalAmount;
                mobileApplyPaymentAndSaveOrderOutput.TotalShipping = newOrderMasters[0].Details[0].BaseShipAmount;
                mobileApplyPaymentAndSaveOrderOutput.TotalTax = newOrderMasters[0].Details[0].BaseTaxAmount;
                // The discount total is the per-unit discount times the quantity. For example, a
                // unit discount of 2.50 on a quantity of 3 gives 7.50.
                mobileApplyPaymentAndSaveOrderOutput.TotalDiscounts = newOrderMasters[0].Details[0].BaseUnitDiscount * newOrderMasters[0].Details[0].OrderQuantity;
                mobileApplyPaymentAndSaveOrderOutput.ProductType = newOrderMasters[0].Details[0].Subsystem;
                mobileApplyPaymentAndSaveOrderOutput.CurrencyCode = newOrderMasters[0].Details[0].CurrencyCode;
                mobileApplyPaymentAndSaveOrderOutput.CurrencySymbol = newOrderMasters[0].Details[0].CurrencyInfo.CurrencySymbol;

                //perform order validations
                if (newOrderMasters.ValidationIssues.Count > 0)
                {
                    // Issues are checked in index order against the branches in turn. A Stop issue
                    // throws whatever its key, and the registration-exists key is tested before
                    // the general Caution branch that would otherwise catch it.
                    for (var cnt = 0; (cnt <= (newOrderMasters.ValidationIssues.Count - 1)); cnt++)
                    {
                        if (newOrderMasters.ValidationIssues[cnt].Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Stop)
                        {
                            _logger.Debug(string.Format("Cannot order product at this time. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                            throw new BusinessException("Cannot order product at this time.");
                        }
                        else if (newOrderMasters.ValidationIssues[cnt].Key.Contains("ProductOutOfStockIssue"))
                        {
                            // Out-of-stock and meeting issues do not stop the preview. They set
                            // OrderMessage so the app can ask the customer, and a later issue of
                            // either kind overwrites an earlier message.
                            mobileApplyPaymentAndSaveOrderOutput.OrderMessage = "Product is out of stock. Do you want to back order the product?";
                        }
                        else if (newOrderMasters.ValidationIssues[cnt].Key.Contains("MeetingRegistrationIssue"))
                        {
                            // A Caution severity gets the wait-list question. Any other severity
                            // that is not Stop gets the closing capacity message.
                            if (newOrderMasters.ValidationIssues[cnt].Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Caution)
                            {
                                mobileApplyPaymentAndSaveOrderOutput.OrderMessage = "Event Capacity Reached. Do you want to be wait listed?";
                            }
                            else
                            {
                                mobileApplyPaymentAndSaveOrderOutput.OrderMessage = "Event and Wait list capacity reached.  Thank you for your interest.";
                            }
                        }
                        else if (newOrderMasters.ValidationIssues[cnt].Key.Contains("RegistrationExistsForCustomerIssue"))
                        {
                            _logger.Debug(string.Format("Cannot process order. You are already registered for the meeting. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                            throw new BusinessException("Cannot process order. You are already registered for the meeting.");
                        }
                        else if (newOrderMasters.ValidationIssues[cnt].Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Caution)
                        {
                            // Any other Caution issue ends the preview. The log labels it an
                            // address issue, while the customer sees only a generic message.
                            _logger.Debug(string.Format("Cannot process order. Address Issue - ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                            throw new BusinessException("Cannot process order.");
                        }
                    }
                }

            }
            else
            {
                // An order without a first line has no price to show, so the preview fails.
                _logger.Debug(string.Format("Cannot process order at this time. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                throw new BusinessException("Cannot process order at this time.");
            }

            return mobileApplyPaymentAndSaveOrderOutput;
        }

        /// <summary>
        /// Method used to Skip Authorization from Mobile request
        /// </summary>
        /// <param name="paymentHandler"></param>
        /// <returns></returns>
        public bool skipAuthorization(string paymentHandler)
        {
            // Authorization is skipped only when the CreditCardAuthorization setting equals OFF
            // exactly and the handler's PAYMENT HANDLER SERVER parameter is TEST in any letter
            // case. A null or empty handler or server name returns false.
            if (ProductHelpers.CreditCardAuthorization.Equals("OFF"))
            {
                if (!string.IsNullOrEmpty(paymentHandler))
                {
                    var serverName = Global.InterfaceParameters.GetParamValue(paymentHandler, "PAYMENT HANDLER SERVER");
                    if (!string.IsNullOrEmpty(serverName))
                    {
                        if (serverName.ToUpper() == "TEST")
                            return true;
                    }
                }
            }
            return false;
        }

        /// <summary>
        /// Creates the order with the PVS payment of the customer on the point of sale from a mobile application
        /// </summary>
        /// <param name="oReq"></param>
        /// <returns>The final amount of the ordder</returns>
        public MobileApplyPaymentAndSaveOrderOutput ApplyPaymentAndSaveOrder(MobileApplyPaymentAndSaveOrderInput oReq)
        {
            // The purchase runs in this order: build the order, answer its issues, create the
            // receipt, save the order, pay, save the receipt, build the response. The try block
            // turns any failure into a BusinessException.
            MobileApplyPaymentAndSaveOrderOutput mobileApplyPaymentAndSaveOrderOutput = new MobileApplyPaymentAndSaveOrderOutput();
            IOrderMasters newOrderMasters = null;


            try
            {
                // Applies the same price, address and quantity rules as the preview path, because
                // both paths use CreateOrderMaster.
                newOrderMasters = CreateOrderMaster(oReq.OrgID, oReq.OrgUnitID, oReq.MasterCustomerID, oReq.SubCustomerID.Value, oReq.ProductID,
                        oReq.CustomPrice, oReq.CusAddressID, oReq.CusAddressType, oReq.Quantity == null ? null : (long?)oReq.Quantity);

                if (newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
                {
                    //perform order validations
                    if (newOrderMasters.ValidationIssues.Count > 0)
                    {
                        // Unlike in the preview, non-fatal issues are answered in code.
                        // Out-of-stock and meeting issues get their first offered response
                        // selected instead of a message to the customer.
                        for (var cnt = 0; (cnt <= (newOrderMasters.ValidationIssues.Count - 1)); cnt++)
                        {
                            if (newOrderMasters.ValidationIssues[cnt].Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Stop)
                            {
                                _logger.Debug(string.Format("Order Issue - Cannot process order at this time. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                                throw new BusinessException("Cannot process order at this time.");
                            }
                            else if (newOrderMasters.ValidationIssues[cnt].Key.Contains("ProductOutOfStockIssue"))
                            {
                                newOrderMasters.ValidationIssues[cnt].Responses.SelectedResponse = newOrderMasters.ValidationIssues[cnt].Responses[0];
                            }
                            else if (newOrderMasters.ValidationIssues[cnt].Key.Contains("MeetingRegistrationIssue"))
                            {
                                if (newOrderMasters.ValidationIssues[cnt].Responses.Count > 0)
                                {
                                    newOrderMasters.ValidationIssues[cnt].Responses.SelectedResponse = newOrderMasters.ValidationIssues[cnt].Responses[0];
                                }
                            }
                            else if (newOrderMasters.ValidationIssues[cnt].Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Caution)
                            {
                                // The registration-exists key is tested only under Caution here.
                                // An issue with that key and another severity that is not Stop is
                                // not rejected in the loop and is left to the ErrorCount check
                                // below.
                                if (newOrderMasters.ValidationIssues[cnt].Key.Contains("RegistrationExistsForCustomerIssue"))
                                {
                                    _logger.Debug(string.Format("Cannot process order. You are already registered for the meeting. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                                    throw new BusinessException("Cannot process order. You are already registered for the meeting.");
                                }
                                else
                                {
                                    _logger.Debug(string.Format("Cannot process order at this time. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                                    throw new BusinessException("Cannot process order at this time");
                                }
                            }
                        }
                    }
                }
                else
                {
                    _logger.Debug(string.Format("Cannot process order at this time ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                    throw new BusinessException("Cannot process order at this time");
                }

                //throw exception if still some errors are left over in the validations
                if (newOrderMasters.ValidationIssues.ErrorCount() > 0)
                {
                    // Responses were selected in the loop, but any issue still counted as an error
                    // stops the purchase here, before a receipt exists.
                    _logger.Debug(string.Format("Cannot process order at this time ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                    throw new BusinessException("Cannot process order at this time");
                }

                //
                //Create Receipt
                //
                IARReceipts receipts = null;
                // The receipt is created and its errors are checked before the order is saved, so
                // a bad receipt leaves no saved order behind.
                receipts = CreateReceipt(oReq, newOrderMasters);
                //perform receipt validations
                if (receipts.ValidationIssues.ErrorCount() == 0)
                {
                    //
                    //save the order and receipt
                    //
                    AddModOperHelper.SetAddModOper(newOrderMasters, oReq);
                    // SetAddModOper is applied with the request before Save. Because the order is
                    // saved ahead of the receipt, each payment failure below must cancel the order
                    // and save it again.
                    newOrderMasters.Save();

                    //perform post save validation of both orders and receipt
                    if (newOrderMasters.ValidationIssues.ErrorCount() == 0)
                    {
                        // A line total of zero or less skips payment: no cash is applied, no card
                        // is authorized and the receipt is never saved. Its CCReference is still
                        // returned in the response.
                        if (newOrderMasters[0].Details[0].BaseTotalAmount > 0)
                        {
                            // The receipt is tied to the saved order's number and line number, and
                            // then the full line total is applied to it as cash.
                            receipts[0].AddOrderLineToPayWithReceipt(newOrderMasters[0].OrderNumber, newOrderMasters[0].Details[0].OrderLineNumber);
                            receipts[0].ApplyCash(newOrderMasters[0].Details[0].BaseTotalAmount);

                            //
                            //Authorize credit card(PVS handler - Test)
                            //
                            if (skipAuthorization(receipts[0].BatchDetailInfo.PaymentHandlerString))
                            {
                                // When skipAuthorization returns true, the read-only
                                // CCAuthorization field is unlocked and given a fixed code with
                                // status A, without calling AuthorizeCreditCard.
                                receipts[0].set_ReadOnly("CCAuthorization", false);
                                receipts[0].CCAuthorization = "123456";
                                receipts[0].ReceiptStatusCodeString = "A";
                            }
                            else
                            {
                                receipts[0].AuthorizeCreditCard();
                            }
                            if (receipts.ValidationIssues.Count > 0)
                            {
                                // Only the first receipt issue is checked for an authorization
                                // failure. On failure, the already saved order is cancelled and
                                // saved again before the exception.
                                if (receipts.ValidationIssues[0].Key.Contains("CreditCardAuthorizationFailedIssue"))
                                {
                                    _logger.Debug(string.Format("Cannot process order. Credit Card Authorization Failed. ({0})", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues)));
                                    newOrderMasters[0].CancelOrder(0);
                                    newOrderMasters.Save();
                                    throw new BusinessException("Cannot process order. Credit Card Authorization Failed.");
                                }
                            }

                            receipts.Save();

                            //
                            // throw exception if still some errors are left over in the validations
                            //
                            if (receipts.ValidationIssues.Count > 0)
                            {
                                // After the receipt is saved, any issue cancels the order, not
                                // only errors. This check uses Count, where the earlier checks use
                                // ErrorCount.
                                _logger.Debug(string.Format("Cannot process order at this time. ({0})", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues)));
                                newOrderMasters[0].CancelOrder(0);
                                newOrderMasters.Save();
                                throw new BusinessException("Cannot process order at this time.");
                            }

                            // On success, the response carries the order details plus the
                            // receipt's card reference.
                            mobileApplyPaymentAndSaveOrderOutput = BuildResponseForFinalPurchase(newOrderMasters, receipts[0].CCReference);
                        }
                        else
                        {
                            mobileApplyPaymentAndSaveOrderOutput = BuildResponseForFinalPurchase(newOrderMasters, receipts[0].CCReference);
                        }
                    }
                    else if (newOrderMasters.ValidationIssues.ErrorCount() > 0)
                    {
                        // Reached when saving the order left errors. No cash has been applied at
                        // this point.
                        _logger.Debug(string.Format("Cannot process order at this time. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                        throw new BusinessException("Cannot process order at this time.");
                    }
                }
                else
                {
                    // Receipt validation errors end the purchase before the order is saved.
                    _logger.Debug(string.Format("Cannot process order at this time. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                    throw new BusinessException("Cannot process order at this time.");
                }
            }
            catch (BusinessException)
            {
                // BusinessException messages pass through unchanged. Every other exception is
                // logged with its details and replaced by a generic message, so the caller never
                // sees the underlying error.
                throw;
            }
            catch (RuntimeException ex)
            {
                // RuntimeException is handled the same way as any other exception.
                _logger.ErrorException("Exception occured in MobileApplyPaymentAndSaveOrder", ex);
                throw new BusinessException("Cannot process order at this time.");
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception occured in MobileApplyPaymentAndSaveOrder", ex);
                throw new BusinessException("Cannot process order at this time.");
            }

            return mobileApplyPaymentAndSaveOrderOutput;
        }

        /// <summary>
        /// Creates new receipt
        /// </summary>
        /// <param name="oReq"></param>
        /// <param name="newOrderMasters"></param>
        /// <returns></returns>
        private IARReceipts CreateReceipt(MobileApplyPaymentAndSaveOrderInput oReq, IOrderMasters newOrderMasters)
        {
            IARReceipts receipts = null;
            IARReceipt receipt = null;
            // Gets an ARReceipts collection and adds a single receipt to it. Callers use
            // receipts[0] as that receipt.
            receipts = (IARReceipts)Global.GetCollection(oReq.OrgID, oReq.OrgUnitID, CALNENIX.Enumerations.NamespaceEnum.Accounting, "ARReceipts");
            receipt = receipts.AddNew();
            receipt.BillMasterCustomerId = oReq.MasterCustomerID;
            // The bill-to customer and the customer are both the requester. SubCustomerID must
            // have a value.
            receipt.BillSubCustomerId = oReq.SubCustomerID.Value;
            receipt.MasterCustomerId = oReq.MasterCustomerID;
            receipt.SubCustomerId = oReq.SubCustomerID.Value;

            // The card of record is loaded only when the payer has one. Otherwise the receipt gets
            // no card and no amount. DoProcess has already required a card on file before this
            // runs.
            if (receipt.PayorHasCreditCardOfRecord)
            {
                receipt.RetrieveCreditCardOfRecord();

                if (receipt.ValidationIssues.Count > 0)
                {
                    // If the first issue after loading is
                    // ChangeReceiptTypeToCreditCardOfRecordIssue, its first response is selected.
                    // The load is repeated whenever any issue exists, whatever its key.
                    if (receipt.ValidationIssues[0].Key.Contains("ChangeReceiptTypeToCreditCardOfRecordIssue"))
                    {
                        receipt.ValidationIssues[0].Responses.SelectedResponse = receipt.ValidationIssues[0].Responses[0];
                    }
                    receipt.RetrieveCreditCardOfRecord();
                }
                // The receipt amount is the first order line's total, the same value that
                // ApplyCash later applies.
                receipt.ActualAmount = newOrderMasters[0].Details[0].BaseTotalAmount;

            }

            return receipts;
        }
        /// <summary>
        /// Builds the output for the mobile app to consume for the order created
        /// </summary>
        /// <param name="newOrderMasters"></param>
        /// <param name="ccReference"></param>
        /// <returns></returns>
        private MobileApplyPaymentAndSaveOrderOutput BuildResponseForFinalPurchase(IOrderMasters newOrderMasters, string ccReference)
        {
            MobileApplyPaymentAndSaveOrderOutput mobileApplyPaymentAndSaveOrderOutput = new MobileApplyPaymentAndSaveOrderOutput();

            // Builds the final response from the first order and its first line. It matches the
            // preview fields but leaves out tax and adds the card reference.
            if (newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
            {
                mobileApplyPaymentAndSaveOrderOutput.ProductName = newOrderMasters[0].Details[0].ProductDescription;
                if (newOrderMasters[0].Details[0].ShipAddressId > 0)
                {
                    mobileApplyPaymentAndSaveOrderOutput.shipAddress = newOrderMasters[0].Details[0].ShipAddress.FormattedAddress;
                }
                mobileApplyPaymentAndSaveOrderOutput.ShipAddressID = newOrderMasters[0].Details[0].ShipAddressId;
                mobileApplyPaymentAndSaveOrderOutput.TotalAmount = newOrderMasters[0].Details[0].BaseTotalAmount;
                mobileApplyPaymentAndSaveOrderOutput.TotalShipping = newOrderMasters[0].Details[0].BaseShipAmount;
                mobileApplyPaymentAndSaveOrderOutput.TotalDiscounts = newOrderMasters[0].Details[0].BaseUnitDiscount * newOrderMasters[0].Details[0].OrderQuantity;
                mobileApplyPaymentAndSaveOrderOutput.BaseAmount = newOrderMasters[0].Details[0].BaseUnitPrice;
                mobileApplyPaymentAndSaveOrderOutput.ProductType = newOrderMasters[0].Details[0].Subsystem;
                mobileApplyPaymentAndSaveOrderOutput.CurrencyCode = newOrderMasters[0].Details[0].CurrencyCode;
                mobileApplyPaymentAndSaveOrderOutput.CurrencySymbol = newOrderMasters[0].Details[0].CurrencyInfo.CurrencySymbol;
                // CCard holds the receipt's card reference string exactly as it was passed in.
                mobileApplyPaymentAndSaveOrderOutput.CCard = ccReference;
                mobileApplyPaymentAndSaveOrderOutput.OrderNumber = newOrderMasters[0].OrderNumber;

            }
            else
            {
                // An order without lines cannot be reported, so it fails with the same generic
                // message as the preview.
                _logger.Debug(string.Format("Cannot process order at this time. ({0})", ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues)));
                throw new BusinessException("Cannot process order at this time.");
            }

            return mobileApplyPaymentAndSaveOrderOutput;
        }
    }
}

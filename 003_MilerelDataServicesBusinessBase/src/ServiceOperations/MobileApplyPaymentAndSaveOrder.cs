/*
 * Validates and places a single-product order on behalf of a mobile request, charging the
 * customer's credit card on file when the order costs something. DoProcess resolves the
 * organization, then requires that a card on file exists, that an e-commerce batch is open and
 * that a product is given. It then takes one of two paths on ConfirmOrder. When the flag is false,
 * an order is built and validated but never saved, and its price, shipping, tax and any backorder
 * or wait-list question go back to the caller. When it is true, ApplyPaymentAndSaveOrder builds
 * the order again, answers those questions, saves the order, builds a receipt, authorizes the
 * card, saves the receipt and returns the final totals with the card reference.
 */
using System;
using System.Linq;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Enumerations;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.EventInfo;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.API.CommerceWeb.V2;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using CALNENIX.Enumerations;
using CALNENIX.Licensing;
using CALNENIX.API.Core.Validation;
using Milerel.Logging;
using Milerel.DataServices.Common.Exceptions;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service operation to handle MobileApplyPaymentAndSaveOrder web service.
    /// </summary>
    class MobileApplyPaymentAndSaveOrder : IServiceOperationManager
    {
        /// <summary>
        /// Shared by all instances; each rejection below is logged at debug level with the full
        /// validation text, while the caller only gets the short exception message.
        /// </summary>
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Process the web service request
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Stays null on the confirmed path, where ApplyPaymentAndSaveOrder builds its own
            // order.
            IOrderMasters newOrderMasters = null;

            // The cast throws InvalidCastException if the entity is not this operation's input
            // type.
            MobileApplyPaymentAndSaveOrderInput oReq = (MobileApplyPaymentAndSaveOrderInput)o;
            MobileApplyPaymentAndSaveOrderOutput response = null;
            // When OrgID is empty, both the organization and the unit are replaced by the
            // configured defaults, even if OrgUnitID was supplied.
            if (String.IsNullOrEmpty(oReq.OrgID))
            {
                oReq.OrgID = ConfigHelper.DefaultOrganizationId;
                oReq.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
            }

            // Any customer without a stored card is rejected before any order is built, including
            // free products that never take a payment later.
            if (!CheckCCOnFileExists(oReq.OrgID, oReq.OrgUnitID, oReq.MasterCustomerID, oReq.SubCustomerID))
                throw ValidationHelpers.CreateException("Credit Card On File does not exist.");

            // Orders can only be created while an e-commerce batch exists and a financial batch id
            // is set for this organization.
            if (!CheckBatchIsOpen(oReq.OrgID, oReq.OrgUnitID))
            {
                throw ValidationHelpers.CreateException("Cannot create order at this time.");
            }

            //product id is required
            if (oReq.ProductID == null)
            {
                // ProductID is nullable; CreateOrderMaster later reads its Value, so a null here
                // would otherwise surface there as an InvalidOperationException.
                throw ValidationHelpers.CreateException("Order cannot be created without a valid product.");
            }

            // ConfirmOrder must be non-null, because casting a null bool? throws
            // InvalidOperationException.
            if (!(bool)oReq.ConfirmOrder)
            {
                // Preview path: the order is created and validated in memory only, and Save is
                // never called. SubCustomerID.Value requires a non-null sub customer id.
                newOrderMasters = CreateOrderMaster(oReq.OrgID, oReq.OrgUnitID, oReq.MasterCustomerID, oReq.SubCustomerID.Value, oReq.ProductID, oReq.CustomPrice, oReq.CusAddressID, oReq.CusAddressType, oReq.Quantity);
                response = BuildResponseForConfirmation(newOrderMasters);

            }
            else
            {
                // Confirmed path: all order and receipt persistence happens inside this call.
                response = ApplyPaymentAndSaveOrder(oReq);
            }

            return response;
        }

        private bool CheckCCOnFileExists(string orgId, string orgUnitId, string masterCustomerId, int? subCustomerId)
        {
            ICustomerCreditCards collection = null;
            collection = GetCustomerCreditCardOnRecord(orgId, orgUnitId, masterCustomerId, subCustomerId);
            // True when the filtered collection returned at least one stored card for the
            // customer.
            return collection.Count > 0;
        }

        /// <summary>
        /// Loads the customer's stored credit cards, filtered by customer and organization. The
        /// collection is filled in full before it is returned.
        /// </summary>
        private ICustomerCreditCards GetCustomerCreditCardOnRecord(string orgId, string orgUnitid, string MasterCustomerId, int? SubCustomerId)
        {

            ICustomerCreditCards customerCreditCard = null;
            // The factory result is cast to the credit card collection interface, so a different
            // collection type would fail the cast.
            customerCreditCard = (ICustomerCreditCards)CALNENIX.Global.GetCollection(orgId, orgUnitid, NamespaceEnum.CustomerInfo, "CustomerCreditCards");
            customerCreditCard.EnableIncrementalDataLoad = true;
            customerCreditCard.Filter.Add("MasterCustomerId", MasterCustomerId);
            // The nullable sub customer id is passed to the filter as text.
            customerCreditCard.Filter.Add("SubCustomerId", SubCustomerId.ToString());
            customerCreditCard.Filter.Add("OrganizationId", orgId);
            customerCreditCard.Filter.Add("OrganizationUnitId", orgUnitid);
            customerCreditCard.Fill();
            return customerCreditCard;
        }

        /// <summary>
        ///  To check the whether ecommerce batch is open or not
        /// </summary>
        /// <param name="orgId"></param>
        /// <param name="orgUnitId"></param>
        /// <returns></returns>
        private bool CheckBatchIsOpen(string orgId, string orgUnitId)
        {
            IARBatches eCommerceBatches = null;
            string batchId = string.Empty;
            AccountingBatchHelper accountingBatchHelper = null;
            accountingBatchHelper = new AccountingBatchHelper();
            // The e-commerce batch is looked up with ProductHelpers' organization and unit, while
            // the financial batch check below uses the org and unit passed in.
            eCommerceBatches = accountingBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            // No e-commerce batch means the batch is treated as closed.
            if (eCommerceBatches == null || eCommerceBatches.Count == 0)
            {
                return false;
            }
            else
            {
                // An empty BatchId on the financial batch for this org and unit also counts as
                // closed.
                if (CALNENIX.Global.FinancialBatches[orgId, orgUnitId].BatchId.Length <= 0)
                {
                    return false;
                }
                else
                {
                    return true;
                }
            }
        }

        /// <summary>
        /// Builds a new one-line order for the product and customer, applies the optional
        /// overrides, tags the order as MOBILE and validates it. The result's ValidationIssues are
        /// read by both the confirmation and purchase paths.
        /// </summary>
        private IOrderMasters CreateOrderMaster(string orgId, string orgUnitId, string masterCustomerId, int subCustomerId, long? productId, decimal? customPrice, long? cusAddressId, string cusAddressType, long? Quantity)
        {
            IOrderMasters newOrderMasters = null;


            // A fresh OrderMasters collection is used for each call, so the preview order and the
            // confirmed order are separate objects.
            newOrderMasters = (IOrderMasters)CALNENIX.Global.GetCollection(orgId, orgUnitId, NamespaceEnum.Orders, "OrderMasters");

            // CreateNewOrder fills the collection; the code below treats the first order and its
            // first detail line as the only ones it works with.
            newOrderMasters.CreateNewOrder(productId.Value, masterCustomerId, subCustomerId);

            // A custom price replaces the base unit price only when it is greater than zero, so a
            // 0 or negative value keeps the product's own price.
            if (customPrice != null && customPrice > 0 && newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
            {
                newOrderMasters[0].Details[0].BaseUnitPrice = (decimal)customPrice;
            }

            // The ship address is only replaced when an id is given and it differs from the one
            // the order was created with; the type code is copied along with the id.
            if (cusAddressId != null && cusAddressId != newOrderMasters[0].Details[0].ShipAddressId)
            {
                newOrderMasters[0].Details[0].ShipAddressTypeCodeString = cusAddressType;
                newOrderMasters[0].Details[0].ShipAddressId = (long)cusAddressId;
            }

            // Quantity is only written when it is above 1, so a null, 0 or 1 leaves the quantity
            // CreateNewOrder set, for example 3 becomes 3 while 1 is left as created.
            if (Quantity != null && Quantity > 1)
            {
                newOrderMasters[0].Details[0].OrderQuantity = (long)Quantity;
            }

            // Every order from this operation gets the MOBILE order method code.
            newOrderMasters[0].OrderMethodCode.Code = "MOBILE";


            // Validate must run after all overrides, because the callers judge the order only by
            // the ValidationIssues this call produces.
            newOrderMasters.Validate();

            return newOrderMasters;
        }

        /// <summary>
        /// Turns a validated but unsaved order into a preview response. It throws BusinessException
        /// for blocking issues and sets OrderMessage for the questions the customer must answer
        /// before confirming.
        /// </summary>
        private MobileApplyPaymentAndSaveOrderOutput BuildResponseForConfirmation(IOrderMasters newOrderMasters)
        {
            MobileApplyPaymentAndSaveOrderOutput response = new MobileApplyPaymentAndSaveOrderOutput();
            // An order with no line is rejected in the else branch below.
            if (newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
            {

                response.ProductName = newOrderMasters[0].Details[0].ProductDescription;


                // The formatted address is only read when the line has a positive ship address id.
                if (newOrderMasters[0].Details[0].ShipAddressId > 0)
                {
                    response.shipAddress = newOrderMasters[0].Details[0].ShipAddress.FormattedAddress;
                }

                response.OrderNumber = newOrderMasters[0].OrderNumber;
                response.ShipAddressID = newOrderMasters[0].Details[0].ShipAddressId;
                response.BaseAmount = newOrderMasters[0].Details[0].BaseUnitPrice;
                response.TotalAmount = newOrderMasters[0].Details[0].BaseTotalAmount;
                response.TotalShipping = newOrderMasters[0].Details[0].BaseShipAmount;
                response.TotalTax = newOrderMasters[0].Details[0].BaseTaxAmount;
                // The discount is per unit times quantity, for example a unit discount of 2.50 on
                // 3 items gives 7.50.
                response.TotalDiscounts = newOrderMasters[0].Details[0].BaseUnitDiscount * newOrderMasters[0].Details[0].OrderQuantity;
                response.ProductType = newOrderMasters[0].Details[0].Subsystem;
                response.CurrencyCode = newOrderMasters[0].Details[0].CurrencyCode;
                response.CurrencySymbol = newOrderMasters[0].Details[0].CurrencyInfo.CurrencySymbol;
                // Issues are checked in list order, and the first critical, already-registered or
                // other warning issue throws. Message-setting issues overwrite OrderMessage, so
                // the last one wins. Issues that match no branch are ignored.
                if (newOrderMasters.ValidationIssues.Count > 0)
                {
                    // A critical issue stops the preview whatever its key.
                    for (int i = 0; i <= newOrderMasters.ValidationIssues.Count - 1; i++)
                    {
                        //to check whether validation issues is there or not

                        if (newOrderMasters.ValidationIssues[i].Severity == IssueSeverityEnum.Critical)
                        {
                            _logger.Debug($"Cannot order product at this time. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                            throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot order product at this time.");
                        }

                        // out of stock issue
                        else if (newOrderMasters.ValidationIssues[i].Key.Contains("ProductOutOfStockIssue"))
                        {
                            // A non-critical out-of-stock issue becomes a backorder question,
                            // which the confirmed path answers automatically.
                            response.OrderMessage = "Product is out of stock. Do you want to back order the product?";
                        }
                        //Event - capacity issue
                        else if (newOrderMasters.ValidationIssues[i].Key.Contains("MeetingRegistrationIssue"))
                        {
                            // A warning means a wait list is still open; any other non-critical
                            // severity means the wait list is full as well. Neither case throws
                            // here.
                            if (newOrderMasters.ValidationIssues[i].Severity == IssueSeverityEnum.Warning)
                            {
                                response.OrderMessage = "Event Capacity Reached. Do you want to be wait listed?";
                            }
                            else
                            {
                                response.OrderMessage = "Event and Wait list capacity reached.  Thank you for your interest.";
                            }
                        }
                        else if (newOrderMasters.ValidationIssues[i].Key.Contains("RegistrationExistsForCustomerIssue"))
                        {
                            // An existing registration for the same meeting always stops the
                            // order.
                            _logger.Debug($"Cannot process order. You are already registered for the meeting. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                            throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order. You are already registered for the meeting.");
                        }
                        else if (newOrderMasters.ValidationIssues[i].Severity == IssueSeverityEnum.Warning)
                        {
                            // Any remaining warning with an unrecognized key stops the order; the
                            // log labels it an address issue.
                            _logger.Debug($"Cannot process order. Address Issue - ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                            throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order.");
                        }


                    }

                }

            }
            else
            {
                // Reached when CreateNewOrder produced no order or no detail line.
                _logger.Debug($"Cannot process order at this time. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
            }
            return response;

        }

        /// <summary>
        /// Check if credit card should be automatically authorized.  If so, get the authorization.
        /// </summary>
        /// <param name="paymentHandler">Payment handler of the receipt batch</param>
        public bool skipAuthorization(string paymentHandler)
        {

            // Authorization is only skipped when the setting is exactly OFF, which is
            // case-sensitive, and the receipt's payment handler is configured with a server type
            // of TEST, compared without case, so test or Test also match. Every other combination
            // returns false, and the card is authorized for real.
            if (ProductHelpers.CreditCardAuthorization.Equals("OFF"))
            {
                if (!String.IsNullOrEmpty(paymentHandler))
                {
                    // The server type is read from the interface parameters stored under the
                    // payment handler's name.
                    string serverType = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "PAYMENT HANDLER SERVER");
                    if (!String.IsNullOrEmpty(serverType) && serverType.ToUpper() == "TEST")
                    {
                        return true;
                    }
                }
            }
            return false;
        }





        /// <summary>
        /// Applies payment and saves order
        /// </summary>
        /// <param name="oReq"></param>
        ///
        public MobileApplyPaymentAndSaveOrderOutput ApplyPaymentAndSaveOrder(MobileApplyPaymentAndSaveOrderInput oReq)
        {
            // Returned only when every step below succeeds; every failure leaves the method as
            // BusinessException.
            MobileApplyPaymentAndSaveOrderOutput response = new MobileApplyPaymentAndSaveOrderOutput();
            IOrderMasters newOrderMasters = null;
            try
            {
                //Create order
                newOrderMasters = CreateOrderMaster(oReq.OrgID, oReq.OrgUnitID, oReq.MasterCustomerID, oReq.SubCustomerID.Value, oReq.ProductID, oReq.CustomPrice, oReq.CusAddressID, oReq.CusAddressType, oReq.Quantity);

                // An order with no line is rejected before any issue handling.
                if (newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
                {

                    // Unlike the preview, this loop answers the backorder and wait-list questions
                    // by selecting the first offered response, so the order can proceed. Critical
                    // issues and other warnings still throw.
                    if (newOrderMasters.ValidationIssues.Count > 0)
                    {
                        for (int i = 0; i <= newOrderMasters.ValidationIssues.Count - 1; i++)
                        {
                            // A critical issue throws before any responses are chosen for later
                            // issues.
                            if (newOrderMasters.ValidationIssues[i].Severity == IssueSeverityEnum.Critical)
                            {
                                _logger.Debug($"Order Issue - Cannot process order at this time. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                                throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
                            }

                            // out of stock issue
                            else if (newOrderMasters.ValidationIssues[i].Key.Contains("ProductOutOfStockIssue"))
                            {
                                // The first response of an out-of-stock issue is taken as the
                                // backorder choice; this branch does not check how many responses
                                // the issue offers.
                                newOrderMasters.ValidationIssues[i].Responses.SelectedResponse = newOrderMasters.ValidationIssues[i].Responses[0]; //set BackOrder

                            }
                            //Event - capacity issue
                            else if (newOrderMasters.ValidationIssues[i].Key.Contains("MeetingRegistrationIssue"))
                            {
                                if (newOrderMasters.ValidationIssues[i].Responses.Count > 0)
                                {
                                    // The first response is taken as the wait-list choice, but
                                    // only when the issue offers at least one.
                                    newOrderMasters.ValidationIssues[i].Responses.SelectedResponse = newOrderMasters.ValidationIssues[i].Responses[0]; //set WaitList
                                }
                            }
                            else if (newOrderMasters.ValidationIssues[i].Severity == IssueSeverityEnum.Warning)
                            {
                                // A meeting the customer is already registered for is rejected
                                // with its own message, and any other warning gets the generic
                                // one.
                                if (newOrderMasters.ValidationIssues[i].Key.Contains("RegistrationExistsForCustomerIssue"))
                                {
                                    _logger.Debug($"Cannot process order. You are already registered for the meeting. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                                    throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order. You are already registered for the meeting.");
                                }
                                else
                                {
                                    _logger.Debug($"Cannot process order at this time. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                                    throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time");
                                }
                            }

                        }

                    }
                }
                else
                {
                    // Reached when CreateNewOrder produced no order or no detail line.
                    _logger.Debug($"Cannot process order at this time ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                    throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time");
                }

                // Remaining errors are checked again after responses were selected, before
                // anything is saved.
                if (newOrderMasters.ValidationIssues.ErrorCount() > 0)
                {
                    _logger.Debug($"Cannot process order at this time ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                    throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time");
                }

                IARReceipts newReceiptCollection = null;
                // The receipt is built before the order is saved, so a receipt with errors stops
                // the request without persisting the order.
                newReceiptCollection = CreateReceipt(oReq, newOrderMasters);
                if (newReceiptCollection.ValidationIssues.ErrorCount() == 0)
                {

                    // The add and modify operator fields are set from the request just before the
                    // first save of the order.
                    AddModOperHelper.SetAddModOper(newOrderMasters, oReq);
                    ((IBusinessObjectCollection)newOrderMasters).Save();

                    // The order's ValidationIssues are re-read after Save to decide whether the
                    // save succeeded.
                    if (newOrderMasters.ValidationIssues.ErrorCount() == 0)
                    {
                        // if order amount is 0, then it is a free product with no payment/receipt needed
                        if (newOrderMasters[0].Details[0].BaseTotalAmount > 0)
                        {

                            // The order line must be attached to the receipt before cash is
                            // applied to it.
                            newReceiptCollection[0].AddOrderLineToPayWithReceipt(newOrderMasters[0].OrderNumber, newOrderMasters[0].Details[0].OrderLineNumber);

                            // apply receipt payment
                            newReceiptCollection[0].ApplyCash(newOrderMasters[0].Details[0].BaseTotalAmount, null, 0, false);

                            // check is authorization on
                            if (skipAuthorization(newReceiptCollection[0].BatchDetailInfo.PaymentHandlerString))
                            {
                                ((IBusinessObject)(newReceiptCollection[0])).set_ReadOnly("CCAuthorization", false);
                                // When authorization is skipped, the read-only authorization field
                                // is unlocked and a fixed value is written along with status code
                                // A instead of calling AuthorizeCreditCard.
                                newReceiptCollection[0].CCAuthorization = "123456";
                                newReceiptCollection[0].ReceiptStatusCodeString = "A";
                            }
                            else
                            {
                                // authorize credit card
                                newReceiptCollection[0].AuthorizeCreditCard();
                            }

                            // Only the first receipt issue is checked for a failed authorization.
                            // On failure the saved order is cancelled and saved again, so it stays
                            // on record as cancelled rather than open.
                            if (newReceiptCollection.ValidationIssues.Count > 0)
                            {
                                if (newReceiptCollection.ValidationIssues[0].Key.Contains("CreditCardAuthorizationFailedIssue"))
                                {
                                    _logger.Debug($"Cannot process order. Credit Card Authorization Failed. ({ ValidationHelpers.GetValidationMessage(newReceiptCollection.ValidationIssues) })");
                                    newOrderMasters[0].CancelOrder(0);
                                    ((IBusinessObjectCollection)newOrderMasters).Save();
                                    throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order. Credit Card Authorization Failed.");
                                }
                            }

                            // The receipt is saved only after authorization; any issue after the
                            // save also cancels the already saved order.
                            newReceiptCollection.Save();
                            if (newReceiptCollection.ValidationIssues.Count > 0)
                            {
                                _logger.Debug($"Cannot process order at this time. ({ ValidationHelpers.GetValidationMessage(newReceiptCollection.ValidationIssues) })");
                                newOrderMasters[0].CancelOrder(0);
                                ((IBusinessObjectCollection)newOrderMasters).Save();
                                throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
                            }

                            // The card reference comes from the saved receipt.
                            response = BuildResponseForFinalPurchase(newOrderMasters, newReceiptCollection[0].CCReference);
                        }
                        else
                        {
                            // For a zero or negative total, no order line is attached and the
                            // receipt is neither charged nor saved. The response still reads the
                            // card reference of the unsaved receipt.
                            response = BuildResponseForFinalPurchase(newOrderMasters, newReceiptCollection[0].CCReference);
                        }
                    }
                    else
                    {
                        // Reached when the order save left errors; the order is not cancelled on
                        // this path.
                        if (newOrderMasters.ValidationIssues.ErrorCount() > 0)
                        {
                            _logger.Debug($"Cannot process order at this time. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                            throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
                        }
                    }
                }
                else
                {
                    // Reached when building the receipt produced errors; at this point nothing has
                    // been saved.
                    _logger.Debug($"Cannot process order at this time. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                    throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
                }
            }
            catch (Milerel.DataServices.Common.Exceptions.BusinessException)  //just throw Milerel exception
            {
                // BusinessException passes through unchanged, so its specific message reaches the
                // caller. This catch must stay ahead of the general ones, or those would replace
                // the message.
                throw;
            }
            catch (Milerel.DataServices.Common.Exceptions.RuntimeException ex)
            {
                // Runtime errors are logged with their details and replaced by a generic
                // BusinessException, so callers only ever see BusinessException.
                _logger.ErrorException($"Exception occured in MobileApplyPaymentAndSaveOrder", ex);
                throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
            }
            catch (Exception ex)
            {
                // Any other exception, including a null dereference in the steps above, is logged
                // and replaced the same way.
                _logger.ErrorException($"Exception occured in MobileApplyPaymentAndSaveOrder", ex);
                throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
            }

            return response;
        }

        /// <summary>
        /// Builds an unsaved receipt whose bill-to and payer are both the requesting customer. Only
        /// when the payer has a card of record is that card loaded and the amount set to the order
        /// total.
        /// </summary>
        private IARReceipts CreateReceipt(MobileApplyPaymentAndSaveOrderInput oReq, IOrderMasters newOrderMasters)
        {
            IARReceipts newARReceipts = null;
            IARReceipt newARReceipt = null;

            // A new ARReceipts collection is used for each call, and the caller reads only its
            // first receipt.
            newARReceipts = (IARReceipts)CALNENIX.Global.GetCollection(oReq.OrgID, oReq.OrgUnitID, NamespaceEnum.ARTransactions, "ARReceipts");
            //Create Receipt for Customer OnRecord
            newARReceipt = newARReceipts.AddNew();
            // The nullable SubCustomerID is cast directly, so a null here throws
            // InvalidOperationException.
            newARReceipt.BillMasterCustomerId = oReq.MasterCustomerID;
            newARReceipt.BillSubCustomerId = (int)oReq.SubCustomerID;
            newARReceipt.MasterCustomerId = oReq.MasterCustomerID;
            newARReceipt.SubCustomerId = (int)oReq.SubCustomerID;

            // In the case where the payment type is credit card, we will need to retrieve the cc of record to assign to the receipt
            if (newARReceipt.PayorHasCreditCardOfRecord)
            {
                // Loads the stored card onto the receipt; this may raise issues that need a
                // response and a second call.
                newARReceipt.RetrieveCreditCardOfRecord();

                // If the correct Milerel licensing does not support sending the data into the subseqent tables, we need to have the option to
                // change the receipt type, so that the CC of Record is not saved in the AR_RECEIPT table
                if (newARReceipt.ValidationIssues.Count > 0)
                {
                    // When the first issue asks to change the receipt type for a card of record,
                    // its first response is selected before retrying.
                    if (newARReceipt.ValidationIssues[0].Key.Contains("ChangeReceiptTypeToCreditCardOfRecordIssue"))
                    {
                        newARReceipt.ValidationIssues[0].Responses.SelectedResponse = newARReceipt.ValidationIssues[0].Responses[0];
                    }
                    // The retrieval is repeated whenever any issue was raised, whether or not a
                    // response was selected above.
                    newARReceipt.RetrieveCreditCardOfRecord();
                }

                // whether it was a custom price, a promotional price, or a standard price, then it's value should be in the Detail object's BaseTotalAmount
                newARReceipt.ActualAmount = newOrderMasters[0].Details[0].BaseTotalAmount;
            }

            // A payer without a card of record gets a receipt with no card and no amount set.
            return newARReceipts;
        }

        /// <summary>
        /// Builds the response for a completed purchase from the saved order and the receipt's card
        /// reference. Unlike the preview response, it does not check validation issues.
        /// </summary>
        private MobileApplyPaymentAndSaveOrderOutput BuildResponseForFinalPurchase(IOrderMasters newOrderMasters, string ccReference)
        {
            MobileApplyPaymentAndSaveOrderOutput response = new MobileApplyPaymentAndSaveOrderOutput();
            // An order with no detail line throws instead of returning an empty response.
            if (newOrderMasters.Count > 0 && newOrderMasters[0].Details.Count > 0)
            {

                response.ProductName = newOrderMasters[0].Details[0].ProductDescription;

                // The null-conditional read returns a null address when the line has no ship
                // address object, instead of throwing.
                response.shipAddress = newOrderMasters[0].Details[0].ShipAddress?.FormattedAddress;
                response.ShipAddressID = newOrderMasters[0].Details[0].ShipAddressId;
                response.TotalAmount = newOrderMasters[0].Details[0].BaseTotalAmount;
                response.TotalShipping = newOrderMasters[0].Details[0].BaseShipAmount;
                // Same rule as the preview, unit discount times quantity, for example 1.00 on 2
                // items gives 2.00.
                response.TotalDiscounts = newOrderMasters[0].Details[0].BaseUnitDiscount * newOrderMasters[0].Details[0].OrderQuantity;
                response.BaseAmount = newOrderMasters[0].Details[0].BaseUnitPrice;
                response.ProductType = newOrderMasters[0].Details[0].Subsystem;
                response.CurrencyCode = newOrderMasters[0].Details[0].CurrencyCode;
                response.CurrencySymbol = newOrderMasters[0].Details[0].CurrencyInfo.CurrencySymbol;
                response.CCard = ccReference;
                response.OrderNumber = newOrderMasters[0].OrderNumber;
            }
            else
            {
                // Reached only when the order lost its line, since both callers checked for one
                // earlier.
                _logger.Debug($"Cannot process order at this time. ({ ValidationHelpers.GetValidationMessage(newOrderMasters.ValidationIssues) })");
                throw new Milerel.DataServices.Common.Exceptions.BusinessException("Cannot process order at this time.");
            }
            return response;
        }


    }
}

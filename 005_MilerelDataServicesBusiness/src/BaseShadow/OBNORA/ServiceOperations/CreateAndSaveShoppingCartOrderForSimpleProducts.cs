/*
 * Turns a shopping-cart checkout request into a saved customer, a saved order and, when money is
 * due now, an authorized and saved receipt. DoProcess first resolves the customer through
 * GetCustomer, which loads it from the database, reloads it from session state or builds a new
 * guest record, runs the duplicate check and saves it. It then loads or builds the order, copies
 * its number and line numbers into the output, and either saves the order alone or runs the
 * receipt path: open a batch, authorize payment, set auto-renewal card data, then save order and
 * receipt. A failed step copies validation issues to the output and parks the unsaved customer or
 * order in session state under the order session key, so a later call can pick it up. Instance
 * fields carry the database-origin flag and an anonymous user's bill/ship address from the
 * customer steps to the order step.
 */
using System;
using System.Collections.Generic;
using Milerel.Logging;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Enumerations;
using Milerel.DataServices.Common.Validation;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Persistence = Milerel.Persistence;
using CALNENIX.API.Core.Validation;
using System.Linq;
using CALNENIX.API.CustomerInfo;
using System.ComponentModel;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using Milerel.DataServices.Business.Base.Helpers.Helpers;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Stateful per instance: the private fields are written during GetCustomer and its helpers and
    /// read later in the same DoProcess call, so the customer step must run before the order step.
    /// </summary>
    class CreateAndSaveShoppingCartOrderForSimpleProducts : IServiceOperationManager
    {
        #region PRIVATE variables
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// True once the customer collection holds a record loaded from the database, either by
        /// direct lookup or because the duplicate check swapped in an existing customer. It decides
        /// whether a failed customer save is cached in session state and whether the duplicate
        /// check runs again.
        /// </summary>
        private bool _customerFromMilerelDatabase = false;
        /// <summary>
        /// Filled only by CreateCustomer for an anonymous user; DoProcess uses it with
        /// lngBillShipCusAddressId to point the new order's ship address at the address created
        /// there.
        /// </summary>
        private string BillShipAddressTypeCode = string.Empty;
        /// <summary>
        /// Zero means no anonymous bill/ship address was created, which makes DoProcess leave the
        /// order's ship address alone.
        /// </summary>
        private long lngBillShipCusAddressId;

        
        #endregion

        #region IServiceOperationManager Members

        /// <summary>
        /// The input must be a CreateAndSaveOrderForSimpleProductsInput, or the cast throws. When
        /// the customer cannot be resolved, the output is returned with only the customer-side
        /// issues and no order is built.
        /// </summary>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            try
            {
                CreateAndSaveOrderForSimpleProductsInput input = (CreateAndSaveOrderForSimpleProductsInput)o;
                CreateOrderOutput output = new CreateOrderOutput();
                ICustomer customer;
                if (GetCustomer(StateMgr, input, output, out customer))
                {
                    // Uses the saved customer's master and sub IDs so a new order is raised for
                    // that customer, or reuses a cached order when an order number was sent.
                    IOrderMasters orders = GetOrderers(StateMgr, input, customer.MasterCustomerId, customer.SubCustomerId);
                    if (orders == null || orders.Count == 0)
                    {
                        _logger.Error("Unable to create/retrieve order");
                        throw ValidationHelpers.CreateException("could not create new order");
                    }
                    // All three conditions must hold: the call is anonymous and CreateCustomer
                    // found or created an address, stored as both its ID and its type code.
                    if (!string.IsNullOrEmpty(input.AnonymousUserID) && lngBillShipCusAddressId != 0 && !string.IsNullOrEmpty(BillShipAddressTypeCode))
                    {
                        orders[0].ShipAddressTypeCodeString = BillShipAddressTypeCode;
                        orders[0].ShipAddressId = lngBillShipCusAddressId;
                    }
                    output.OrderNumber = orders[0].OrderNumber;
                    string lineNumbers = string.Empty;
                    foreach (IOrderDetail detail in orders[0].Details)
                    {
                        if (string.IsNullOrEmpty(lineNumbers)) lineNumbers = detail.OrderLineNumber.ToString();
                        else lineNumbers = lineNumbers + "," + detail.OrderLineNumber.ToString();
                    }
                    output.OrderLineNumbers = lineNumbers;
                    _logger.Debug("Setting Issue Responses for order");
                    // Responses the caller sent for earlier validation questions are applied
                    // before Validate, so issues already answered can be accepted in this pass.
                    ValidationHelpers.SetResponses(orders.ValidationIssues, input.ShoppingCartOrderVIResponses);
                    orders[0].Validate();
                    // Short-circuit order matters: any validation error skips both saves; a zero
                    // bill-me-now total saves the order with no receipt; a positive total goes
                    // through the receipt path. Only a failed save or an error reaches the block
                    // that reports issues and caches the order.
                    if (orders.ValidationIssues.ErrorCount() > 0 ||
                        ((orders[0].TotalWebBillMeNowOrderAmount == 0 && !ValidationHelpers.SaveBusinessObjectCollection(orders)) ||
                        (orders[0].TotalWebBillMeNowOrderAmount > 0 && !CreateReceiptAndSaveEverything(StateMgr, input, output, orders))))
                    {
                        // Issues are copied under the "Order" label so the caller can tell them
                        // from "Customer" and "Receipt" issues in the same output set.
                        ValidationHelpers.TransformValidationIssuesToEntitySet(orders.ValidationIssues, output.CreateOrderVI, "Order");
                        _logger.Debug("Error creating order. Save order in session state");
                        // The unsaved order goes into the slot under the order session key; a
                        // later call that carries an order number reloads it from there in
                        // GetOrderers.
                        ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, orders, input.OrderSessionStateKey);
                    }

                }

                return output;
            }
            catch (Exception ex)
            {
                // Logs only the message at debug level and then rethrows, so the caller still gets
                // the exception.
                _logger.Debug("EXCEPTON" + ex.Message);
                throw ex;
            }
        }

        /// <summary>
        /// Picks the source by input: a master ID plus an order number means a database lookup; a
        /// master ID alone means the collection cached in session state; no master ID, or a source
        /// that yields nothing, means a new guest customer. Returns true only when the customer was
        /// saved, and only then sets the out customer.
        /// </summary>
        private bool GetCustomer(Persistence.IBocStateProvider stateMgr, CreateAndSaveOrderForSimpleProductsInput input, CreateOrderOutput output, out ICustomer customer)
        {
            bool status = false;
            customer = null;
            ICustomers customers = null;
            if (!string.IsNullOrEmpty(input.MasterCustomerID) && !string.IsNullOrEmpty(input.OrderNumber))
            {
                status = RetrieveCustomerFromMilerelDatabase(input, out customers);
            }
            else if (!string.IsNullOrEmpty(input.MasterCustomerID))
            {
                status = RetrieveCustomerFromSessionState(stateMgr, input, out customers);

                // Responses are applied only on the session-state path, where the cached
                // collection may still carry issues from an earlier failed save.
                if (customers != null && customers.ValidationIssues.Count > 0)
                {
                    _logger.Debug("Setting Issue Responses");
                    ValidationHelpers.SetResponses(customers.ValidationIssues, input.ShoppingCartOrderVIResponses);
                }
            }

            // CreateCustomer always returns true, so status here is decided by the checks further
            // down.
            if (customers == null || customers.Count == 0)
            {
                // The flag is cleared before creating, so a value left by a failed lookup does not
                // count; PerformDuplicateCheck inside CreateCustomer may set it again.
                _customerFromMilerelDatabase = false;
                status = CreateCustomer(input, out customers);
            }

            if (customers == null || customers.Count == 0)
            {
                _logger.Error("Unable to create/retrieve customer");
                status = false;
            }
            else
            {

                output.MasterCustomerId = customers[0].MasterCustomerId;
                // Runs before the save so new communications get a location code and lose the
                // matching missing-property issue, which would otherwise stop the save.
                HandleCommunicationLocation(customers[0].Communications);
                bool doSave = true;
                // An address-validation issue of error severity blocks the save unless the caller
                // chose to override validation; other errors are left to the save itself to
                // reject.
                if (!input.OverrideAddressValidation.GetValueOrDefault())
                {
                    if (customers.ValidationIssues.Cast<IIssue>().Any(issue => (issue is CALNENIX.API.Base.CustomerInfo.AddressValidationIssue) && issue.Severity == IssueSeverityEnum.Error))
                        doSave = false;
                }
                status = doSave && ValidationHelpers.SaveBusinessObjectCollection(customers);
                if (!status)
                {
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customers.ValidationIssues, output.CreateOrderVI, "Customer");
                    // A customer loaded from the database is not cached, because the next call
                    // would reload it from the database anyway; only a new or session-held
                    // customer is parked for retry.
                    if(!_customerFromMilerelDatabase)
                    {
                        _logger.Debug("Error saving customer. Save customer in session state");
                        ShoppingCartHelper.saveCollectionToSessionStateDB(stateMgr, customers, input.OrderSessionStateKey);
                    }
                }
                else
                {
                    customer = customers[0];
                    if (!string.IsNullOrEmpty(input.MasterCustomerID) && !_customerFromMilerelDatabase)
                    {
                        // Saving null into the slot clears the customer cached by an earlier
                        // failed attempt, so the slot can later hold the order. This only runs
                        // when a master ID was sent and the customer did not come from the
                        // database.
                        ShoppingCartHelper.saveCollectionToSessionStateDB(stateMgr, null, input.OrderSessionStateKey);
                    }
                }
            }

            return status;
        }

        /// <summary>
        /// Builds a guest customer from the billing fields: one billing address and, when an email
        /// is given, one primary email communication filed under the billing address type. The out
        /// collection is null or empty when the helper could not build a customer.
        /// </summary>
        private bool CreateCustomer(CreateAndSaveOrderForSimpleProductsInput input, out ICustomers customers)
        {
            SaveCustomerInput saveCustomerInput = new SaveCustomerInput();
            _logger.Debug("Adding Customer Information");
            saveCustomerInput.AddedOrModifiedBy = input.AddedOrModifiedBy;
            saveCustomerInput.LastName = input.LastName;
            saveCustomerInput.FirstName = input.FirstName;
            saveCustomerInput.CustomerClassCode = input.CustomerClassCode;

            _logger.Debug("creating Address");
            SaveAddressInput address = new SaveAddressInput
            {
                AddressTypeCode = input.BillingAddressTypeCode,
                Address1 = input.BillingAddress1,
                Address2 = input.BillingAddress2,
                Address3 = input.BillingAddress3,
                CountryCode = input.BillingAddressCountryCode,
                City = input.BillingAddressCity,
                State = input.BillingAddressState,
                PostalCode = input.BillingAddressPostalCode,
                OverrideAddressValidation = input.OverrideAddressValidation.GetValueOrDefault(),
                CreateNewAddressIfOrdersExist = true,
                CreateRelationshipRecord = false,
                SetRelationshipAsPrimary = false,
                EndOldPrimaryRelationship = false,
                WebMobileDirectory = false,
                JobTitle = input.JobTitle,
                CompanyName = input.CompanyName
            };
            _logger.Debug("Adding Address");
            saveCustomerInput.Addresses.Add(address);

            if (!string.IsNullOrEmpty(input.Email))
            {
                _logger.Debug("Adding Email");
                CusCommunicationInput communication = new CusCommunicationInput();
                communication.CommLocationCode = input.BillingAddressTypeCode;
                communication.CommTypeCode = "EMAIL";
                communication.PrimaryFlag = true;
                communication.ActiveFlag = true;
                communication.CountryCode = input.BillingAddressCountryCode;
                communication.FormattedPhoneAddress = input.Email;

                saveCustomerInput.Communication.Add(communication);
            }
            _logger.Debug("Creating Customer");
            // The built customer goes through the duplicate check before the anonymous-address
            // step, so that step works on the existing customer whenever a duplicate is found.
            customers = CustomerHelpers.BuildCustomerObject(saveCustomerInput, "I", null);
            if (customers == null || customers.Count == 0)
            {
                _logger.Error("Unable to create customer");
            }
            else
            {
                customers[0].GuestCheckoutFlag = true;
                customers = PerformDuplicateCheck(customers);
                if (!string.IsNullOrEmpty(input.AnonymousUserID))
                {
                    // A non-null result is the address later set as the order's ship address; its
                    // first detail supplies the type code.
                    ICustomerAddress tmp = CustomerHelpers.CheckAndCreateAddressesForAnonymousUser(customers, saveCustomerInput, false);
                    if (tmp != null)
                    {
                        lngBillShipCusAddressId = tmp.CustomerAddressId;
                        BillShipAddressTypeCode = tmp.Details[0].AddressTypeCode.Code;
                    }
                }

                AddModOperHelper.SetAddModOper(customers, saveCustomerInput);
                customers[0].SSOCustomerTokenNeeded = false;
            }

            return true;
        }

        /// <summary>
        /// The duplicate helper returns "master|sub", for example "000123|0", which splits into the
        /// master ID "000123" and the sub ID 0 and fills a fresh collection. An existing customer
        /// replaces the new one only when that lookup finds exactly one match; an empty result, a
        /// missing sub part or a sub part that does not parse keeps the input collection.
        /// </summary>
        private ICustomers PerformDuplicateCheck(ICustomers customers)
        {
            string masterDuplicate = customers[0].GetPotentialOneClickDuplicateCustomer();
            if (!string.IsNullOrEmpty(masterDuplicate))
            {
                string[] arr = masterDuplicate.Split(new[] { "|" }, StringSplitOptions.RemoveEmptyEntries);
                if (arr.Length > 1)
                {
                    int subDuplicateCustomerId;
                    if (int.TryParse(arr[1], out subDuplicateCustomerId))
                    {
                        ICustomers existingCustomers = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                                                            NamespaceEnum.CustomerInfo, "Customers");
                        existingCustomers.Fill(arr[0], subDuplicateCustomerId);
                        if (existingCustomers.Count == 1)
                        {
                            customers = null;
                            // Marks the swapped-in record as coming from the database, which stops
                            // GetCustomer from caching it in session state on a failed save.
                            _customerFromMilerelDatabase = true;
                            return existingCustomers;
                        }
                    }
                }

            }
            return customers;
        }

        /// <summary>
        /// The session slot is shared with orders, so anything that is not an ICustomers, or an
        /// empty slot, returns false with a null collection, and GetCustomer falls back to creating
        /// a customer.
        /// </summary>
        private bool RetrieveCustomerFromSessionState(Persistence.IBocStateProvider stateMgr, CreateAndSaveOrderForSimpleProductsInput input, out ICustomers customers)
        {
            bool status = false;
            customers = null;
            object cus = ShoppingCartHelper.getCollectionFromSessionStateDB(stateMgr, input.OrderSessionStateKey);
            if (cus != null && cus is ICustomers)
            {
                customers = (ICustomers)cus;
                status = UpdateCustomer(input, customers);
                // The flag is set during UpdateCustomer when its duplicate check matched, so this
                // branch collects the existing customer that check found.
                if (status && _customerFromMilerelDatabase)
                {
                    customers = PerformDuplicateCheck(customers);
                    customers[0].SSOCustomerTokenNeeded = false;
                }
            }

            return status;
        }

        /// <summary>
        /// A null sub ID means sub customer 0. The database flag is set only on exactly one match,
        /// while any other count makes UpdateCustomer return false and leaves GetCustomer to decide
        /// from the count.
        /// </summary>
        private bool RetrieveCustomerFromMilerelDatabase(CreateAndSaveOrderForSimpleProductsInput input, out ICustomers customers)
        {
            customers = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                                        NamespaceEnum.CustomerInfo, "Customers");
            int subCustomerId = 0;
            if (input.SubCustomerID != null)
            {
                subCustomerId = input.SubCustomerID.Value;
            }
            customers.Fill(input.MasterCustomerID, subCustomerId);
            if (customers.Count == 1)
            {
                _customerFromMilerelDatabase = true;
            }
            return UpdateCustomer(input, customers);
        }

        /// <summary>
        /// A cached order is reused only when an order number is sent and the shared session slot
        /// holds an IOrderMasters; in every other case a new order is built from the shopping cart
        /// for the given customer.
        /// </summary>
        private IOrderMasters GetOrderers(Persistence.IBocStateProvider stateMgr, CreateAndSaveOrderForSimpleProductsInput input, string MasterCustomerID, int SubCustomerID)
        {
            if (!string.IsNullOrEmpty(input.OrderNumber))
            {
                object order = ShoppingCartHelper.getCollectionFromSessionStateDB(stateMgr, input.OrderSessionStateKey);
                if (order != null && order is IOrderMasters)
                {
                    return (IOrderMasters)order;
                }
            }

            return ShoppingCartHelper.createOrderFromShoppingCart(MasterCustomerID, SubCustomerID, input.AnonymousUserID, input.WorkflowName, input.WorkflowID,
                string.Empty, string.Empty, false, string.Empty, string.Empty, "");
        }

        /// <summary>
        /// Authorization failure is reported as issues and the order is cached for retry, while a
        /// failure after authorization throws, because by then the payment has been authorized.
        /// </summary>
        private bool CreateReceiptAndSaveEverything(Persistence.IBocStateProvider stateMgr, CreateAndSaveOrderForSimpleProductsInput input, CreateOrderOutput output, IOrderMasters orders)
        {
            bool status = false;
            IARReceipts receipts = null;
            status = CreateReceiptAndAuthorize(stateMgr, input, orders, out receipts);
            if (!status)
            {
                // Receipt issues go under the "Receipt" label in the same output set as order and
                // customer issues.
                ValidationHelpers.TransformValidationIssuesToEntitySet(receipts.ValidationIssues, output.CreateOrderVI, "Receipt");
                _logger.Debug("Error creating/authorizing customer. Save order in session state");
                ShoppingCartHelper.saveCollectionToSessionStateDB(stateMgr, orders, input.OrderSessionStateKey);
            }
            else
            {
                status = SaveReceiptAndOrders(stateMgr, input, orders, receipts);
                if (!status)
                {
                    _logger.Debug("could not save receipt due {0} to :", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues));
                    throw ValidationHelpers.CreateException("could not save receipt");
                }
            }

            return status;
        }

        /// <summary>
        /// Returns true only when exactly one receipt was created without errors, the generic
        /// receipt data was accepted and the receipt was authorized. OpenBatch throws first if no
        /// eCommerce batch can be opened, so no receipt is built without one.
        /// </summary>
        private bool CreateReceiptAndAuthorize(Persistence.IBocStateProvider stateMgr, CreateAndSaveOrderForSimpleProductsInput input, IOrderMasters orders, out IARReceipts receipts)
        {
            bool status = false;
            OpenBatch();
            _logger.Debug("Creating Receipt");
            receipts = (IARReceipts)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                                                  NamespaceEnum.Accounting, "ARReceipts");
            receipts.AddModOperatorAlias = input.AddedOrModifiedBy;
            // The receipt is built for the order before it is saved, so the order and receipt are
            // saved together later in SaveReceiptAndOrders.
            receipts.CreateReceiptForUnsavedOrder(orders, string.Empty, 0, true, true, false, 0, input.CurrencyCode, input.CreditCardNumber);
            
            if (receipts.Count == 1 && receipts.ValidationIssues.ErrorCount() == 0)
            {
                IARReceipt receipt = receipts[0];
                if (!string.IsNullOrEmpty(input.IPAddress))
                {
                    receipt.IPAddress = input.IPAddress;
                }
                    
                if (ShoppingCartHelper.setGenericReceipInfo(receipt,
                                                          orders[0].BillMasterCustomerId, orders[0].BillSubCustomerId, orders[0].ShipMasterCustomerId,
                                                          orders[0].ShipSubCustomerId, string.Empty, input.CurrencyCode, false, input.Cvv2, 0))
                {
                    // Payment type is chosen by which input is present: a card number wins, then a
                    // bank routing number, then the PayPal flag. With none of them the receipt
                    // keeps only the generic data set above.
                    if (!string.IsNullOrEmpty(input.CreditCardNumber))
                    {
                        ShoppingCartHelper.setCreditCardReceipInfo(receipt, input.CreditCardNumber,
                                                                   input.Cvv2, input.ExpirationMonth, input.ExpirationYear,
                                                                   input.PayorName, input.BillingAddress1,
                                                                   input.BillingAddressCity,
                                                                   input.BillingAddressState,
                                                                   input.BillingAddressPostalCode,
                                                                   input.BillingAddressCountryCode, input.Email,
                                                                   input.PhoneNumber, input.IPAddress);
                    }
                    else if (!string.IsNullOrEmpty(input.BankRoutingNumber))
                    {
                        ShoppingCartHelper.setEcheckReceipInfo(receipt, input.BankRoutingNumber, input.BankAccountNumber,
                                                               input.PersonalIDType, input.DriversLicenseNumber,
                                                               input.DriversLicenseState, input.FederalTaxId,
                                                               input.DateOfBirth,
                                                               input.CheckType, input.CheckNumber, input.PayorName,
                                                               input.BillingAddress1, input.BillingAddressCity,
                                                               input.BillingAddressState,
                                                               input.BillingAddressPostalCode,
                                                               input.BillingAddressCountryCode, input.Email,
                                                               input.PhoneNumber, input.IPAddress);
                    }
                    else if (input.PaypalSelected.GetValueOrDefault(false))
                    {
                        ShoppingCartHelper.setPayPalReceipInfo(receipt, input.PaypalToken,
                                                               input.PaypalPayerId, input.PaypalTransactionId,
                                                               input.PayorName, input.BillingAddress1, input.BillingAddressCity,
                            input.BillingAddressState,
                            input.BillingAddressPostalCode,
                            input.BillingAddressCountryCode, input.Email,
                                                               input.PhoneNumber, input.IPAddress);
                    }
                    // Applies the full bill-me-now total of the first order, the same amount that
                    // sent DoProcess down this path, before authorization runs.
                    receipt.ApplyCash(orders[0].TotalWebBillMeNowOrderAmount, null, 0, false);
                    status = ShoppingCartHelper.authorizeReceipt(receipts, false, false, input.ShoppingCartOrderVIResponses);
                }
            }

            return status;
        }

        /// <summary>
        /// Runs only for credit card receipts whose payment handler does not skip authorization,
        /// and only when at least one new order line asked to renew to the card or is a pledge or
        /// recurring gift. When that holds, every line of the order is reset: renewable membership
        /// or subscription lines and pledge or recurring-gift fundraising lines get card auto-pay,
        /// and all others get none.
        /// </summary>
        private void setAutoRenewalInfo(IOrderMaster master, IARReceipt receipt)
        {
            _logger.Debug("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");
            if (receipt.IsCreditCardReceipt && receipt.BatchDetailInfo != null && !ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
            {
                // This filter only decides whether any work is needed; the loop below then checks
                // every line, old or new, against its own rule.
                var newLines = master.Details.Cast<IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && (dtl.RenewToCCFlag || (dtl.Subsystem == "FND" && (dtl.ProductTypeCodeString == "PLEDGE" || (dtl.OrderFundRaisingDetail != null && dtl.OrderFundRaisingDetail.RecurringGiftFlag))))).ToList();
                if (newLines.Count > 0)
                {
                    for (int i = 0; i <= master.Details.Count - 1; i++)
                    {
                        var dtl = master.Details[i];
                        if (((dtl.Subsystem == "MBR" || dtl.Subsystem == "SUB") && (dtl.Product != null && dtl.Product.RenewableFlag)) ||
                            (dtl.Subsystem == "FND" && (dtl.ProductTypeCodeString == "PLEDGE" || (dtl.OrderFundRaisingDetail != null && dtl.OrderFundRaisingDetail.RecurringGiftFlag))))
                        {
                            _logger.Debug("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", dtl.OrderLineNumber.ToString());
                            dtl.AutoPayMethodCodeString = "CC";
                            if (dtl.CCInfo != null)
                            {
                                _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                                // Any existing card record is removed so the line holds only the
                                // one copied from this receipt.
                                dtl.Children["CCInfo"].RemoveAt(0);
                            }
                            if (dtl.CCInfo == null)
                            {
                                // The new card record is copied from the authorized receipt, with
                                // the CVV left empty so it is not stored with the order line.
                                var newCcInfo = (IOrderDetailCCInfo)((IBindingList)dtl.Children["CCInfo"]).AddNew();
                                if (newCcInfo != null)
                                {
                                    _logger.Debug("setting credit card properties on ccInfo");
                                    newCcInfo.ReceiptTypeCodeString = receipt.ReceiptTypeCodeString;
                                    newCcInfo.CCReferenceDecrypted = receipt.CCReferenceDecrypted;
                                    newCcInfo.CCExpirationDate = receipt.CCExpirationDate;
                                    newCcInfo.Cvv2Number = string.Empty;
                                    newCcInfo.CCName = receipt.CCName;
                                    newCcInfo.CCAddress1 = receipt.CCAddress1;
                                    newCcInfo.CCCity = receipt.CCCity;
                                    newCcInfo.CCState = receipt.CCState;
                                    newCcInfo.CCPostalCode = receipt.CCPostalCode;
                                    newCcInfo.CCCountryCode = receipt.CCCountryCode;
                                }
                            }
                        }
                        else
                        {
                            // Lines that do not qualify lose any renewal flag, so only qualifying
                            // lines keep card auto-pay.
                            dtl.RenewToCCFlag = false;
                            dtl.AutoPayMethodCodeString = "NONE";
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Auto-renewal data is set before the order save so the new card records are saved with
        /// the order lines. After the order saves, the session slot is cleared, cart items are
        /// removed and the receipt is saved; the result is the receipt save's result, or false when
        /// the order save fails.
        /// </summary>
        private bool SaveReceiptAndOrders(Persistence.IBocStateProvider stateMgr, CreateAndSaveOrderForSimpleProductsInput input, IOrderMasters orders, IARReceipts receipts)
        {
            setAutoRenewalInfo(orders[0], receipts[0]);
            bool status;
            status = ValidationHelpers.SaveBusinessObjectCollection(orders);
            if (status)
            {
                _logger.Debug("order {0} is saved. update related infomration", orders[0].OrderNumber);
                ShoppingCartHelper.UpdateOrderRelatedInfo(orders[0]);
                _logger.Debug("order is saved. clearing session state order");
                // Clearing and saving the state right away means a later failure on the receipt
                // save cannot reload an order that is already saved.
                stateMgr.Set(input.OrderSessionStateKey, string.Empty);
                stateMgr.Save();
                _logger.Debug("order is saved. remove shopping cart order irrespective of whether receipt gets saved or not");
                long shoppingCartItemId = 0;
                // Uses the first line that has a cart item ID; with none, 0 is passed to the
                // removal helper.
                var shoppingCartDetail = orders[0].Details.Cast<IOrderDetail>().Where(detail => detail.WebShoppingCartItemId > 0).FirstOrDefault();
                if (shoppingCartDetail != null) shoppingCartItemId = shoppingCartDetail.WebShoppingCartItemId;
                ShoppingCartHelper.removeShopingCartItems(shoppingCartItemId,input.WorkflowID,input.WorkflowName,string.Empty,string.Empty);
                foreach (IARTransaction trans in receipts[0].Transactions)
                {
                    if (trans.Children != null && trans.Children["OrderLineInfo"] != null)
                    {
                        // Marks each transaction's order-line children as not filled before the
                        // receipt save, so they are read again for the order that was just saved.
                        trans.Children["OrderLineInfo"].IsFilled = false;
                    }
                }
                status = ValidationHelpers.SaveBusinessObjectCollection(receipts);
            }


            return status;
        }

        /// <summary>
        /// Throws rather than returning false, so a missing batch stops the whole process before
        /// any receipt is created.
        /// </summary>
        private void OpenBatch()
        {
            _logger.Trace("opening eCommerce batch");
            AccountingBatchHelper ah = new AccountingBatchHelper();
            ah.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            if (string.IsNullOrEmpty(CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId))
            {
                throw ValidationHelpers.CreateException("Cannot open an eCommerce batch");
            }
        }

        /// <summary>
        /// Works only on a collection with exactly one customer and returns false otherwise. It
        /// returns true without changes when either name is missing or the customer already exists
        /// and is not a guest, so only new or guest records take the caller's name, address and
        /// email.
        /// </summary>
        private bool UpdateCustomer(CreateAndSaveOrderForSimpleProductsInput input, ICustomers customers)
        {
            if (customers.Count == 1)
            {
                if (string.IsNullOrEmpty(input.LastName) || string.IsNullOrEmpty(input.FirstName) ||
                    (!customers[0].IsNewObjectFlag && !customers[0].GuestCheckoutFlag))
                {
                    return true;
                }
                customers[0].FirstName = input.FirstName;
                customers[0].LastName = input.LastName;
                // Address fields are copied only when the customer has exactly one address;
                // missing input values become empty strings, so a blank field clears the stored
                // value instead of keeping it.
                if (customers[0].AddressDetails.Count == 1)
                {
                    if (string.IsNullOrEmpty(input.BillingAddress1))
                    {
                        input.BillingAddress1 = string.Empty;
                    }
                    if (string.IsNullOrEmpty(input.BillingAddress2))
                    {
                        input.BillingAddress2 = string.Empty;
                    }
                    if (string.IsNullOrEmpty(input.BillingAddress3))
                    {
                        input.BillingAddress3 = string.Empty;
                    }
                    if (string.IsNullOrEmpty(input.BillingAddressCountryCode))
                    {
                        input.BillingAddressCountryCode = string.Empty;
                    }
                    if (string.IsNullOrEmpty(input.BillingAddressCity))
                    {
                        input.BillingAddressCity = string.Empty;
                    }
                    if (string.IsNullOrEmpty(input.BillingAddressState))
                    {
                        input.BillingAddressState = string.Empty;
                    }
                    if (string.IsNullOrEmpty(input.BillingAddressPostalCode))
                    {
                        input.BillingAddressPostalCode = string.Empty;
                    }
                    customers[0].AddressDetails[0].Address.Address1 = input.BillingAddress1;
                    customers[0].AddressDetails[0].Address.Address2 = input.BillingAddress2;
                    customers[0].AddressDetails[0].Address.Address3 = input.BillingAddress3;
                    customers[0].AddressDetails[0].Address.CountryCodeString = input.BillingAddressCountryCode;
                    customers[0].AddressDetails[0].Address.City = input.BillingAddressCity;
                    customers[0].AddressDetails[0].Address.State = input.BillingAddressState;
                    customers[0].AddressDetails[0].Address.PostalCode = input.BillingAddressPostalCode;
                    if (input.OverrideAddressValidation.GetValueOrDefault())
                    {
                        // Walks backward so that removing an issue does not shift the issues not
                        // yet checked.
                        for (int i = customers.ValidationIssues.Count - 1; i >= 0; i--)
                        {
                            if (customers.ValidationIssues[i] is CALNENIX.API.Base.CustomerInfo.AddressValidationIssue)
                            {
                                customers.ValidationIssues.Remove(customers.ValidationIssues[i]);
                            }
                        }
                        // Marks the address as validated after the override, so the save does not
                        // raise the removed issues again.
                        customers[0].AddressDetails[0].Address.IsAddressValidated = true;
                        customers[0].AddressDetails[0].Address.IsAddressValidationAutoRespond = true;
                    }
                }
                // The email overwrites the only communication, so this assumes a guest record
                // built with just the email entry.
                if (customers[0].Communications.Count == 1)
                {
                    if (string.IsNullOrEmpty(input.Email))
                    {
                        input.Email = string.Empty;
                    }
                    customers[0].Communications[0].FormattedPhoneAddress = input.Email;
                }
                // Missing-property issues are dropped here, leaving the save to decide whether the
                // record is complete.
                ValidationHelpers.RemovePropertyMissingIssues(customers.ValidationIssues);
                // A customer that is already from the database skips the duplicate check. The
                // result is assigned only to the local parameter, so RetrieveCustomerFromSessionState
                // repeats the check to take it.
                if (!_customerFromMilerelDatabase)
                {
                    customers = PerformDuplicateCheck(customers);
                }
                customers[0].SSOCustomerTokenNeeded = false;
                return true;
            }
            return false;
        }

        /// <summary>
        /// Only new communications without a location code are changed: they get the code list's
        /// default, or "HOME" when there is no default, and then the missing-property issue for
        /// CommLocationCode is removed so it cannot block the customer save.
        /// </summary>
        private void HandleCommunicationLocation(ICustomerCommunications communications)
        {
            if (communications != null && communications.Count > 0)
            {
                foreach (ICustomerCommunication comm in communications)
                {
                    if (comm.IsNewObjectFlag && string.IsNullOrEmpty(comm.CommLocationCodeString))
                    {
                        if (!string.IsNullOrEmpty(comm.CommLocationCode.List.DefaultCode))
                        {
                            comm.CommLocationCodeString = comm.CommLocationCode.List.DefaultCode;
                            _logger.Debug("Setting primary code for communication location");
                        }
                        if (string.IsNullOrEmpty(comm.CommLocationCodeString))
                        {
                            comm.CommLocationCodeString = "HOME";
                            _logger.Debug("Setting HOME as communication location");
                        }
                        if (!string.IsNullOrEmpty(comm.CommLocationCodeString))
                        {
                            // Walks backward so that removing an issue does not skip the one after
                            // it.
                            for (int i = comm.ValidationIssues.Count - 1; i >= 0; i--)
                            {
                                if ((comm.ValidationIssues[i] is CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue) && ((CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue)comm.ValidationIssues[i]).PropertyName == "CommLocationCode")
                                {
                                    comm.ValidationIssues.Remove(comm.ValidationIssues[i]);
                                }
                            }
                        }
                    }
                }
            }
        }
        #endregion
    }
}

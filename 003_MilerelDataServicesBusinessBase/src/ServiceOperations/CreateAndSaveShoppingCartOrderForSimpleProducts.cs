/*
 * Turns a shopping-cart checkout request into a saved customer, a saved order and, when money is
 * due now, an authorized and saved receipt, and returns the order number, its line numbers and any
 * validation issues. DoProcess first calls GetCustomer, which loads a customer by id, restores one
 * left in session state or builds a new guest customer, runs a duplicate check and saves it. It
 * then loads or builds the order and either saves it alone when nothing is due now, or opens a
 * batch, creates and authorizes a receipt, and saves orders and receipt together. After a failed
 * attempt, the customer or order collection is parked under the request's OrderSessionStateKey, so
 * a later call can pick it up. Instance fields carry the database flag and the anonymous ship
 * address from the customer step to the order step, so GetCustomer must run before the order is
 * touched.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Linq;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.Base.CustomerInfo;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// The three instance fields are written while the customer is resolved and read later in the
    /// same DoProcess call.
    /// </summary>
    class CreateAndSaveShoppingCartOrderForSimpleProducts : IServiceOperationManager
    {
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// True when the customer collection came from a database fill or a duplicate match rather
        /// than from a new build or session state; it decides whether a failed customer save is
        /// parked in session state and whether UpdateCustomer runs a duplicate check.
        /// </summary>
        private bool _customerFromMilerelDatabase = false;
        /// <summary>
        /// Id of the ship address that CreateCustomer gets back for an anonymous user; it stays 0
        /// otherwise, and DoProcess copies it onto the order only when it is non-zero.
        /// </summary>
        private long lngBillShipCusAddressId = 0;

        /// <summary>
        /// Address type code paired with lngBillShipCusAddressId; both must be set before DoProcess
        /// overrides the order's ship address.
        /// </summary>
        private string BillShipAddressTypeCode = string.Empty;
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            try
            {
                // The cast throws for any other BusinessEntity type, and the catch below logs that
                // exception and rethrows it.
                DataModel.CreateAndSaveOrderForSimpleProductsInput input = (DataModel.CreateAndSaveOrderForSimpleProductsInput)o;
                DataModel.CreateOrderOutput output = new DataModel.CreateOrderOutput();
                CALNENIX.API.CustomerInfo.ICustomer customer;
                // When GetCustomer returns false, no order work happens and output holds only what
                // GetCustomer filled in, such as the customer id and the customer validation
                // issues.
                if (GetCustomer(StateMgr, input, output, out customer))
                {
                    // When a new order is built, the resolved customer's ids are used rather than
                    // the input ids, so a duplicate match found in GetCustomer becomes the order's
                    // customer.
                    IOrderMasters orders = GetOrderers(StateMgr, input, customer.MasterCustomerId, customer.SubCustomerId);
                    if (orders == null || orders.Count == 0)
                    {
                        _logger.Error("Unable to create/retrieve order");
                        throw ValidationHelpers.CreateException("could not create new order");
                    }
                    // Applies only to anonymous checkouts where CreateCustomer got a ship address
                    // back; that address then replaces the order's ship address.
                    if (!string.IsNullOrEmpty(input.AnonymousUserID) && lngBillShipCusAddressId != 0 && !string.IsNullOrEmpty(BillShipAddressTypeCode))
                    {
                        orders[0].ShipAddressTypeCodeString = BillShipAddressTypeCode;
                        orders[0].ShipAddressId = lngBillShipCusAddressId;
                    }
                    output.OrderNumber = orders[0].OrderNumber;
                    string ordlinenumbers = string.Empty;
                    foreach (var Item in orders[0].Details)
                    {
                        if(string.IsNullOrEmpty(ordlinenumbers))
                        {
                            ordlinenumbers = Item.OrderLineNumber.ToString();
                        }
                        else
                        {
                            ordlinenumbers = ordlinenumbers+ "," + Item.OrderLineNumber.ToString();
                        }
                       
                    }
                    output.OrderLineNumbers = ordlinenumbers;

                    _logger.Debug("Setting Issue Responses for order");
                    // Copies the caller's issue responses onto the order issues before Validate
                    // runs, in the same way GetCustomer does for customer issues.
                    ValidationHelpers.SetResponses(orders.ValidationIssues, input.ShoppingCartOrderVIResponses);
                    orders[0].Validate();
                    // Short-circuit evaluation chooses the save path. If there are no errors and
                    // the amount due now is 0, the order is saved here and no receipt is made. If
                    // 25.00 is due, the direct save is skipped and CreateReceiptAndSaveEverything
                    // saves order and receipt together. A validation error or a failed save goes
                    // to the else branch.
                    if (orders.ValidationIssues.ErrorCount() <= 0 &&
                        (orders[0].TotalWebBillMeNowOrderAmount != 0 || ValidationHelpers.SaveBusinessObjectCollection(orders)) &&
                        (!(orders[0].TotalWebBillMeNowOrderAmount > 0) || CreateReceiptAndSaveEverything(StateMgr, input, output, orders)))
                    {
                        /* everything was saved thou must have been successful */
                    }
                    else
                    {
                        // On failure, the unsaved order stays in session state under the same key,
                        // where GetOrderers finds it on a later call that sends an OrderNumber.
                        ValidationHelpers.TransformValidationIssuesToEntitySet(orders.ValidationIssues, output.CreateOrderVI, "Order");
                        _logger.Debug("Error creating order. Save order in session state");
                        ShoppingCartHelper.saveCollectionToSessionStateDB(StateMgr, orders, input.OrderSessionStateKey);
                    }
                }
                return output;

            }
            catch (Exception ex)
            {
                // Logs at debug level and rethrows, so every failure reaches the caller, including
                // the exceptions created for a missing order, a missing batch or a failed receipt
                // save.
                _logger.Debug("EXCEPTON" + ex.Message);
                throw ex;
            }
        }

        /// <summary>
        /// Resolves the customer in this order of preference: a database fill when both
        /// MasterCustomerID and OrderNumber are given, the session-state collection when only
        /// MasterCustomerID is given, and a newly built guest customer when neither yields rows. It
        /// then sets default communication locations, blocks the save on address errors unless the
        /// check is overridden, and saves. It returns true only when the save succeeded, and then
        /// sets customer to the first row.
        /// </summary>
        private bool GetCustomer(IBocStateProvider stateMgr, DataModel.CreateAndSaveOrderForSimpleProductsInput input, DataModel.CreateOrderOutput output, out CALNENIX.API.CustomerInfo.ICustomer customer)
        {
            bool success = false;
            customer = null;
            CALNENIX.API.CustomerInfo.ICustomers customers = null;
            if (!string.IsNullOrEmpty(input.MasterCustomerID) && !string.IsNullOrEmpty(input.OrderNumber))
            {
                success = RetrieveCustomerFromMilerelDatabase(input, out customers);
            }
            else if (!string.IsNullOrEmpty(input.MasterCustomerID))
            {
                success = RetrieveCustomerFromSessionState(stateMgr, input, out customers);
                // Responses are applied only on the session path, where a collection parked after
                // a failed attempt still carries its earlier issues.
                if (customers != null && customers.ValidationIssues.Count > 0)
                {
                    _logger.Debug("Setting Issue Responses");
                    ValidationHelpers.SetResponses(customers.ValidationIssues, input.ShoppingCartOrderVIResponses);
                }
            }
            // Also reached when a lookup returned an empty collection, so an unknown
            // MasterCustomerID falls back to building a new customer; the flag is cleared because
            // that customer does not come from the database.
            if (customers == null || customers.Count == 0)
            {
                _customerFromMilerelDatabase = false;
                success = CreateCustomer(input, out customers);
            }

            if (customers == null || customers.Count == 0)
            {
                _logger.Error("Unable to create/retrieve customer");
                success = false;
            }
            else
            {
                output.MasterCustomerId = customers[0].MasterCustomerId;


                // Runs before the save, so new communications get a location code and their
                // missing-location issue is removed first.
                HandleCommunicationLocation(customers[0].Communications);

                bool addressSaveAllowed = true;
                // Unless the override is set, any AddressValidationIssue with Error severity stops
                // the save.
                if (!input.OverrideAddressValidation.GetValueOrDefault(false))
                {
                    if (customers.ValidationIssues.Cast<IIssue>().Any(issue => issue is AddressValidationIssue && issue.Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Error))
                    {
                        addressSaveAllowed = false;
                    }
                }
                // It will not save the Customers if the Address validation is required
                success = addressSaveAllowed && ValidationHelpers.SaveBusinessObjectCollection(customers);

                if (!success)
                {
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customers.ValidationIssues, output.CreateOrderVI, "Customer");
                    // Collections loaded from the database are not parked; only new or
                    // session-restored collections are stored for a later call.
                    if (!_customerFromMilerelDatabase)
                    {
                        _logger.Debug("Error saving customer. Save customer in session state");
                        ShoppingCartHelper.saveCollectionToSessionStateDB(stateMgr, customers, input.OrderSessionStateKey);
                    }
                }
                else
                {
                    customer = customers[0];
                    // After a successful save, a customer that came from session state has its
                    // session entry cleared by storing null under the key.
                    if (!string.IsNullOrEmpty(input.MasterCustomerID) && !_customerFromMilerelDatabase)
                    {
                        ShoppingCartHelper.saveCollectionToSessionStateDB(stateMgr, null, input.OrderSessionStateKey);
                    }
                }
            }
            return success;
        }

        /// <summary>
        /// Builds a guest customer from the input's name and billing fields: one address and, when
        /// Email is set, one primary, active EMAIL communication that uses the billing address type
        /// as its location. It returns true even when the build yields nothing; GetCustomer detects
        /// that case through the empty collection.
        /// </summary>
        private bool CreateCustomer(DataModel.CreateAndSaveOrderForSimpleProductsInput input, out CALNENIX.API.CustomerInfo.ICustomers customers)
        {
            DataModel.SaveCustomerInput saveCustomerInput = new DataModel.SaveCustomerInput();
            _logger.Debug("Adding Customer Information");
            saveCustomerInput.AddedOrModifiedBy = input.AddedOrModifiedBy;
            saveCustomerInput.LastName = input.LastName;
            saveCustomerInput.FirstName = input.FirstName;
            saveCustomerInput.CustomerClassCode = input.CustomerClassCode;

            _logger.Debug("creating Address");
            // The validation override follows the input flag and defaults to false when the flag
            // is unset.
            DataModel.SaveAddressInput address = new DataModel.SaveAddressInput
            {
                AddressTypeCode = input.BillingAddressTypeCode,
                Address1 = input.BillingAddress1,
                Address2 = input.BillingAddress2,
                Address3 = input.BillingAddress3,
                CountryCode = input.BillingAddressCountryCode,
                City = input.BillingAddressCity,
                State = input.BillingAddressState,
                PostalCode = input.BillingAddressPostalCode,
                OverrideAddressValidation = input.OverrideAddressValidation.GetValueOrDefault(false),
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
                DataModel.CusCommunicationInput communication = new DataModel.CusCommunicationInput();
                communication.CommLocationCode = input.BillingAddressTypeCode;
                communication.CommTypeCode = "EMAIL";
                communication.PrimaryFlag = true;
                communication.ActiveFlag = true;
                communication.CountryCode = input.BillingAddressCountryCode;
                communication.FormattedPhoneAddress = input.Email;
                saveCustomerInput.Communication.Add(communication);
            }

            _logger.Debug("Creating Customer");
            // A null or empty result is only logged here; customers is left empty for GetCustomer
            // to check.
            customers = CustomerHelpers.BuildCustomerObject(saveCustomerInput, "I", null);
            if (customers == null || customers.Count == 0)
            {
                _logger.Error("Unable to create customer");
            }
            else
            {
                // Marked as guest checkout before the duplicate check; UpdateCustomer later allows
                // name and address edits only on new or guest customers.
                customers[0].GuestCheckoutFlag = true;

                // May replace the new collection with a single matching existing customer, and in
                // that case the flag switches to database.
                customers = PerformDuplicateCheck(customers);
                if (!string.IsNullOrEmpty(input.AnonymousUserID))
                {
                    // For anonymous users the helper may return a ship address, whose id and type
                    // code are kept in fields so DoProcess can put them on the order.
                    ICustomerAddress _ishipAddress = CustomerHelpers.CheckAndCreateAddressesForAnonymousUser(customers, saveCustomerInput, false);

                    if (_ishipAddress != null)
                    {
                        lngBillShipCusAddressId = _ishipAddress.CustomerAddressId;
                        BillShipAddressTypeCode = _ishipAddress.Details[0].AddressTypeCode.Code;
                    }
                }
                // Applied after the duplicate check, so it lands on whichever collection is kept.
                AddModOperHelper.SetAddModOper(customers, saveCustomerInput);
                customers[0].SSOCustomerTokenNeeded = false;

            }
            return true;
        }
        /// <summary>
        /// Asks the first customer for a potential duplicate, returned as two pipe-separated parts.
        /// For example, "000123|45" splits into "000123" and 45; a fresh Customers collection is
        /// filled with them, and if exactly one row comes back, that collection is returned and the
        /// database flag is set. Any other outcome returns the input unchanged: an empty string, a
        /// single part, a non-numeric second part, or zero or several rows.
        /// </summary>
        private ICustomers PerformDuplicateCheck(ICustomers customers)
        {
            string customerNumberAndAddressId = customers[0].GetPotentialOneClickDuplicateCustomer();
            if (!string.IsNullOrEmpty(customerNumberAndAddressId))
            {
                string[] tmpList = customerNumberAndAddressId.Split(new string[] { "|" }, StringSplitOptions.RemoveEmptyEntries);
                if (tmpList.Length > 1)
                {
                    int tmpAddressId;
                    if (int.TryParse(tmpList[1], out tmpAddressId))
                    {
                        ICustomers tmpCustomers = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Base, "Customers");
                        tmpCustomers.Fill(tmpList[0], tmpAddressId);
                        if (tmpCustomers.Count == 1)
                        {
                            customers = null;
                            _customerFromMilerelDatabase = true;
                            return tmpCustomers;
                        }
                    }
                }
            }
            return customers;
        }

        /// <summary>
        /// Returns false with a null collection when the session key holds nothing, or holds
        /// something other than a customer collection, such as a parked order.
        /// </summary>
        private bool RetrieveCustomerFromSessionState(IBocStateProvider stateMgr, DataModel.CreateAndSaveOrderForSimpleProductsInput input, out CALNENIX.API.CustomerInfo.ICustomers customers)
        {
            bool success = false;
            customers = null;
            object tmpObject = ShoppingCartHelper.getCollectionFromSessionStateDB(stateMgr, input.OrderSessionStateKey);
            if (tmpObject != null && tmpObject is CALNENIX.API.CustomerInfo.ICustomers)
            {
                customers = (CALNENIX.API.CustomerInfo.ICustomers)tmpObject;
                // UpdateCustomer may run a duplicate check that replaces only its own copy of the
                // reference while flipping the flag. That replacement does not reach this
                // variable, so the check is repeated here when the flag changed, to get the
                // matched collection.
                bool wasFromDatabase = _customerFromMilerelDatabase;
                success = UpdateCustomer(input, customers);
                if (!wasFromDatabase && _customerFromMilerelDatabase)
                {
                    customers = PerformDuplicateCheck(customers);
                    customers[0].SSOCustomerTokenNeeded = false;
                }
            }
            return success;
        }

        /// <summary>
        /// Fills a Customers collection by MasterCustomerID and SubCustomerID (0 when not given)
        /// and flags it as from the database only when exactly one row matches. It returns
        /// UpdateCustomer's result, which is false for any other row count.
        /// </summary>
        private bool RetrieveCustomerFromMilerelDatabase(DataModel.CreateAndSaveOrderForSimpleProductsInput input, out CALNENIX.API.CustomerInfo.ICustomers customers)
        {
            customers = (CALNENIX.API.CustomerInfo.ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Base, "Customers");
            int subCustomerId = 0;
            if (input.SubCustomerID.HasValue)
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
        /// When an OrderNumber is sent, reuses an order collection parked in session state by an
        /// earlier failed attempt. If the key holds nothing, or holds a customer collection
        /// instead, a new order is built from the cart for the given customer ids.
        /// </summary>
        private CALNENIX.API.OrderInfo.IOrderMasters GetOrderers(IBocStateProvider stateMgr, DataModel.CreateAndSaveOrderForSimpleProductsInput input, string MasterCustomerID, int SubCustomerID)
        {
            if (!string.IsNullOrEmpty(input.OrderNumber))
            {
                object tmpObject = ShoppingCartHelper.getCollectionFromSessionStateDB(stateMgr, input.OrderSessionStateKey);
                if (tmpObject != null && tmpObject is CALNENIX.API.OrderInfo.IOrderMasters)
                {
                    return (CALNENIX.API.OrderInfo.IOrderMasters)tmpObject;
                }
            }
            return ShoppingCartHelper.createOrderFromShoppingCart(MasterCustomerID, SubCustomerID, input.AnonymousUserID, input.WorkflowName, input.WorkflowID, string.Empty, string.Empty, false, string.Empty, string.Empty, "");

        }

        /// <summary>
        /// Has two failure modes. An authorization failure is reported through output and parks the
        /// order for a later call, then returns false. A failure to save after authorization throws
        /// instead.
        /// </summary>
        private bool CreateReceiptAndSaveEverything(IBocStateProvider stateMgr, DataModel.CreateAndSaveOrderForSimpleProductsInput input, DataModel.CreateOrderOutput output, CALNENIX.API.OrderInfo.IOrderMasters orders)
        {

            bool success = false;
            CALNENIX.API.AccountingInfo.IARReceipts receipts = null;

            success = CreateReceiptAndAuthorize(stateMgr, input, orders, out receipts);
            if (!success)
            {
                // receipts is always set when CreateReceiptAndAuthorize returns, because OpenBatch
                // throws instead of returning when no batch opens.
                ValidationHelpers.TransformValidationIssuesToEntitySet(receipts.ValidationIssues, output.CreateOrderVI, "Receipt");
                _logger.Debug("Error creating/authorizing customer. Save order in session state");
                ShoppingCartHelper.saveCollectionToSessionStateDB(stateMgr, orders, input.OrderSessionStateKey);
            }
            else
            {
                // save receipt
                success = SaveReceiptAndOrders(stateMgr, input, orders, receipts);
                if (!success)
                {
                    _logger.Debug("could not save receipt due {0} to :", ValidationHelpers.GetValidationMessage(receipts.ValidationIssues));
                    throw ValidationHelpers.CreateException("could not save receipt");
                }
            }

            return success;
        }

        /// <summary>
        /// Opens the eCommerce batch first, then creates one receipt for the unsaved order. Payment
        /// details are chosen in this order: credit card number, else bank routing number, else the
        /// PayPal flag; with none of these, only the generic receipt info is set. It applies the
        /// order's bill-me-now total as cash and returns the authorization result.
        /// </summary>
        private bool CreateReceiptAndAuthorize(IBocStateProvider stateMgr, DataModel.CreateAndSaveOrderForSimpleProductsInput input, CALNENIX.API.OrderInfo.IOrderMasters orders, out CALNENIX.API.AccountingInfo.IARReceipts receipts)
        {
            bool success = false;
            OpenBatch();
            _logger.Debug("Creating Receipt");
            receipts = (CALNENIX.API.AccountingInfo.IARReceipts)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Accounting, "ARReceipts");
            receipts.AddModOperatorAlias = input.AddedOrModifiedBy;
            receipts.CreateReceiptForUnsavedOrder(orders, string.Empty, 0, true, true, false, 0, input.CurrencyCode, input.CreditCardNumber);
            // Requires exactly one receipt with no errors; otherwise nothing is authorized and
            // false goes back, so the caller reports the receipt issues.
            if (receipts.Count == 1 && receipts.ValidationIssues.ErrorCount() == 0)
            {
                CALNENIX.API.AccountingInfo.IARReceipt receipt = receipts[0];
                if (!string.IsNullOrEmpty(input.IPAddress))
                {
                    receipt.IPAddress = input.IPAddress;
                }
                // A false result from the generic receipt setup also skips authorization and
                // returns false.
                if (ShoppingCartHelper.setGenericReceipInfo(receipt, orders[0].BillMasterCustomerId, orders[0].BillSubCustomerId, orders[0].ShipMasterCustomerId, orders[0].ShipSubCustomerId, string.Empty, input.CurrencyCode, false, input.Cvv2, 0))
                {
                    if (!string.IsNullOrEmpty(input.CreditCardNumber))
                    {
                        ShoppingCartHelper.setCreditCardReceipInfo(receipt, input.CreditCardNumber, input.Cvv2, input.ExpirationMonth, input.ExpirationYear, input.PayorName, input.BillingAddress1, input.BillingAddressCity, input.BillingAddressState, input.BillingAddressPostalCode, input.BillingAddressCountryCode, input.Email, input.PhoneNumber, input.IPAddress);
                    }
                    else if (!string.IsNullOrEmpty(input.BankRoutingNumber))
                    {
                        ShoppingCartHelper.setEcheckReceipInfo(receipt, input.BankRoutingNumber, input.BankAccountNumber, input.PersonalIDType, input.DriversLicenseNumber, input.DriversLicenseState, input.FederalTaxId, input.DateOfBirth, input.CheckType, input.CheckNumber, input.PayorName, input.BillingAddress1, input.BillingAddressCity, input.BillingAddressState, input.BillingAddressPostalCode, input.BillingAddressCountryCode, input.Email, input.PhoneNumber, input.IPAddress);
                    }
                    else if (input.PaypalSelected.GetValueOrDefault(false))
                    {
                        ShoppingCartHelper.setPayPalReceipInfo(receipt, input.PaypalToken, input.PaypalPayerId, input.PaypalTransactionId, input.PayorName, input.BillingAddress1, input.BillingAddressCity, input.BillingAddressState, input.BillingAddressPostalCode, input.BillingAddressCountryCode, input.Email, input.PhoneNumber, input.IPAddress);
                    }

                    // Applies the full amount due now, the same total that DoProcess used to
                    // decide that a receipt was needed.
                    receipt.ApplyCash(orders[0].TotalWebBillMeNowOrderAmount, null, 0, false);
                    success = ShoppingCartHelper.authorizeReceipt(receipts, false, false, input.ShoppingCartOrderVIResponses);
                }
            }
            return success;
        }

        /// <summary>
        /// Acts only on credit card receipts that have batch info and whose payment handler is not
        /// set to skip authorization. If at least one new detail asks to renew to card, or is an
        /// FND pledge or recurring gift, every detail is revisited. MBR and SUB lines with a
        /// renewable product, and the FND cases, get AutoPayMethodCodeString "CC" and a new CCInfo
        /// copied from the receipt; every other line gets RenewToCCFlag false and "NONE".
        /// </summary>
        private void setAutoRenewalInfo(CALNENIX.API.OrderInfo.IOrderMaster master, CALNENIX.API.AccountingInfo.IARReceipt receipt)
        {
            _logger.Debug("receipt authorized. create order detail cc info, if receipt is paid using credit card and opted for auto renewal");
            if (receipt.IsCreditCardReceipt && receipt.BatchDetailInfo != null && !ShoppingCartHelper.skipAuthorization(receipt.BatchDetailInfo.PaymentHandlerString))
            {
                // && binds tighter than ||, so the FND test reads: Subsystem is FND and the line
                // is either a PLEDGE or a recurring gift.
                bool hasAutoRenewData = master.Details.Cast<CALNENIX.API.OrderInfo.IOrderDetail>().Where(dtl => dtl.IsNewObjectFlag && (dtl.RenewToCCFlag || dtl.Subsystem == "FND" && (dtl.ProductTypeCodeString == "PLEDGE" || dtl.OrderFundRaisingDetail != null && dtl.OrderFundRaisingDetail.RecurringGiftFlag))).ToList().Count > 0;
                if (hasAutoRenewData)
                {
                    for (int dtl_ctr = 0; dtl_ctr <= master.Details.Count - 1; dtl_ctr++)
                    {
                        CALNENIX.API.OrderInfo.IOrderDetail dtl = master.Details[dtl_ctr];
                        if (((dtl.Subsystem == "MBR" || dtl.Subsystem == "SUB") && dtl.Product != null && dtl.Product.RenewableFlag) || dtl.Subsystem == "FND" && (dtl.ProductTypeCodeString == "PLEDGE" || dtl.OrderFundRaisingDetail != null && dtl.OrderFundRaisingDetail.RecurringGiftFlag))
                        {
                            _logger.Debug("setting RenewToCCFlag & AutoPayMethodCodeString for line {0}", dtl.OrderLineNumber.ToString());
                            dtl.AutoPayMethodCodeString = "CC";
                            if (dtl.CCInfo != null)
                            {
                                _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                                // Dropping the existing record lets the null check below create a
                                // replacement from this receipt.
                                dtl.Children["CCInfo"].RemoveAt(0);
                            }
                            /* Create CCInfo record here */

                            CALNENIX.API.OrderInfo.IOrderDetailCCInfo ccInfo;

                            if (dtl.CCInfo == null)
                            {
                                ccInfo = (CALNENIX.API.OrderInfo.IOrderDetailCCInfo)dtl.Children["CCInfo"].AddNew();
                                if (ccInfo != null)
                                {
                                    _logger.Debug("setting credit card properties on ccInfo");
                                    ccInfo.ReceiptTypeCodeString = receipt.ReceiptTypeCodeString;
                                    ccInfo.CCReferenceDecrypted = receipt.CCReferenceDecrypted;
                                    ccInfo.CCExpirationDate = receipt.CCExpirationDate;
                                    // The CVV is cleared rather than copied; the other card fields
                                    // come from the authorized receipt.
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
                        else
                        {
                            dtl.RenewToCCFlag = false;
                            dtl.AutoPayMethodCodeString = "NONE";
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Sets the auto-renewal card data and saves the orders. Only if that save succeeds does it
        /// run the post-order cleanup and then save the receipts. A failed receipt save therefore
        /// leaves the order saved, its session entry cleared and its cart items removed.
        /// </summary>
        private bool SaveReceiptAndOrders(IBocStateProvider stateMgr, DataModel.CreateAndSaveOrderForSimpleProductsInput input, CALNENIX.API.OrderInfo.IOrderMasters orders, CALNENIX.API.AccountingInfo.IARReceipts receipts)
        {
            setAutoRenewalInfo(orders[0], receipts[0]);
            bool _s = ValidationHelpers.SaveBusinessObjectCollection(orders);
            if (_s)
            {
                _logger.Debug("order {0} is saved. update related infomration", orders[0].OrderNumber);
                ShoppingCartHelper.UpdateOrderRelatedInfo(orders[0]);
                _logger.Debug("order is saved. clearing session state order");
                // Clears the parked order by storing an empty string under the key, then persists
                // the state.
                stateMgr.Set(input.OrderSessionStateKey, string.Empty);
                stateMgr.Save();
                _logger.Debug("order is saved. remove shopping cart order irrespective of whether receipt gets saved or not");

                long webShoppingCartItemId = 0;
                // The first detail with a positive cart item id supplies the id passed to the
                // removal; when there is none, 0 is passed.
                var _tmpDetail = orders[0].Details.Cast<CALNENIX.API.OrderInfo.IOrderDetail>().Where(detail => detail.WebShoppingCartItemId > 0).FirstOrDefault();
                if (_tmpDetail != null)
                {
                    webShoppingCartItemId = _tmpDetail.WebShoppingCartItemId;
                }
                ShoppingCartHelper.removeShopingCartItems(webShoppingCartItemId, input.WorkflowID, input.WorkflowName, string.Empty, string.Empty);

                foreach (CALNENIX.API.AccountingInfo.IARTransaction artx in receipts[0].Transactions)
                {
                    // Marks each transaction's OrderLineInfo child as not filled before the
                    // receipt save.
                    if (artx.Children != null && artx.Children["OrderLineInfo"] != null)
                    {
                        artx.Children["OrderLineInfo"].IsFilled = false;
                    }
                }
                _s = ValidationHelpers.SaveBusinessObjectCollection(receipts);
            }

            return _s;
        }

        /// <summary>
        /// Asks the helper for the eCommerce batch of the current org and unit, then checks the
        /// global financial batch entry; an empty BatchId throws, so no receipt is created without
        /// a batch.
        /// </summary>
        private void OpenBatch()
        {
            _logger.Trace("opening eCommerce batch");
            Milerel.DataServices.Business.Base.Helpers.Helpers.AccountingBatchHelper _dsmAccountingBatchHelper = new Helpers.Helpers.AccountingBatchHelper();
            _dsmAccountingBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            if (string.IsNullOrEmpty(CALNENIX.Global.FinancialBatches[ProductHelpers.OrgId, ProductHelpers.OrgUnitId].BatchId))
            {
                throw ValidationHelpers.CreateException("Cannot open an eCommerce batch");
            }
        }

        /// <summary>
        /// Copies the input name, billing address and email onto a single-row customer collection,
        /// but only when both names are given and the customer is new or a guest. An existing
        /// non-guest customer is returned unchanged with true, and any row count other than one
        /// returns false.
        /// </summary>
        private bool UpdateCustomer(DataModel.CreateAndSaveOrderForSimpleProductsInput input, CALNENIX.API.CustomerInfo.ICustomers customers)
        {
            if (customers.Count == 1)
            {
                if (string.IsNullOrEmpty(input.LastName) || string.IsNullOrEmpty(input.FirstName) || (!customers[0].IsNewObjectFlag && !customers[0].GuestCheckoutFlag)) // modifying some other customer
                {
                    return true;

                }
                customers[0].FirstName = input.FirstName;
                customers[0].LastName = input.LastName;

                if (customers[0].AddressDetails.Count == 1)
                {
                    // Null or empty fields are set to empty strings before assignment, so the
                    // address gets "" rather than null; these writes change the input object as
                    // well.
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
                    // With the override, address issues are removed by walking backwards, so each
                    // removal leaves the indexes not yet visited unchanged; the address is then
                    // marked as validated and auto-responded.
                    if (input.OverrideAddressValidation.GetValueOrDefault(false) == true)
                    {
                        for (int ctr = customers.ValidationIssues.Count - 1; ctr >= 0; ctr--)
                        {
                            if (customers.ValidationIssues[ctr] is AddressValidationIssue)
                            {
                                customers.ValidationIssues.Remove(customers.ValidationIssues[ctr]);
                            }
                        }                        // Do not Validate the Address because of Override Address Validation
                        customers[0].AddressDetails[0].Address.IsAddressValidated = true;
                        customers[0].AddressDetails[0].Address.IsAddressValidationAutoRespond = true;
                    }
                }
                // Email is copied only when the customer has exactly one communication, and it
                // goes into that record's FormattedPhoneAddress.
                if (customers[0].Communications.Count == 1)
                {
                    if (string.IsNullOrEmpty(input.Email))
                    {
                        input.Email = string.Empty;
                    }
                    customers[0].Communications[0].FormattedPhoneAddress = input.Email;
                }
                ValidationHelpers.RemovePropertyMissingIssues(customers.ValidationIssues);
                if (!_customerFromMilerelDatabase)
                {
                    // Runs only for customers not already from the database. A replacement reaches
                    // only this local reference, which RetrieveCustomerFromSessionState makes up
                    // for, but the flag change is visible to callers.
                    customers = PerformDuplicateCheck(customers);
                }
                // Set on whichever collection the local reference now points to.
                customers[0].SSOCustomerTokenNeeded = false;
                return true;
            }
            return false;
        }
        /// <summary>
        /// For each new communication with no location code, uses the code list's default, or
        /// "HOME" when there is no default. It then removes that communication's missing-property
        /// issue for CommLocationCode, walking backwards so removals keep the remaining indexes
        /// valid. Existing communications, and those that already have a code, are left as they
        /// are.
        /// </summary>
        private void HandleCommunicationLocation(ICustomerCommunications communications)
        {
            if (communications != null && communications.Count > 0)
            {
                foreach (CALNENIX.API.CustomerInfo.ICustomerCommunication _comm in communications)
                {
                    if (_comm.IsNewObjectFlag)
                    {
                        if (string.IsNullOrEmpty(_comm.CommLocationCodeString))
                        {
                            if (!string.IsNullOrEmpty(_comm.CommLocationCode.List.DefaultCode))
                            {
                                _comm.CommLocationCodeString = _comm.CommLocationCode.List.DefaultCode;
                                _logger.Debug("Setting primary code for communication location");
                            }
                            if (string.IsNullOrEmpty(_comm.CommLocationCodeString))
                            {
                                _comm.CommLocationCodeString = "HOME";
                                _logger.Debug("Setting HOME as communication location");
                            }
                            if (!string.IsNullOrEmpty(_comm.CommLocationCodeString))
                            {
                                for (int ctr = _comm.ValidationIssues.Count - 1; ctr >= 0; ctr--)
                                {
                                    if (_comm.ValidationIssues[ctr] is CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue &&
                                        ((CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue)_comm.ValidationIssues[ctr]).PropertyName == "CommLocationCode")
                                    {
                                        _comm.ValidationIssues.Remove(_comm.ValidationIssues[ctr]);
                                    }
                                }
                            }
                        }
                    }
                }
            }
        }
    }
}

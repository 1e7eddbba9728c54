/*
 * Updates one saved credit card profile of a customer. A supplied card number replaces the stored
 * card through ReplaceCreditCard. Without a card number, the other details go to
 * UpdateCreditCardOfRecord. The customer is loaded by master and sub id and must match exactly one
 * record. Only non-empty input fields are copied onto a new CreditCard object. On a false result
 * the customer's validation issues are copied into the output. Any exception inside the try is
 * rethrown as a validation exception carrying the full exception text.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System.Data.Services;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using CALNENIX.API.Core.ICCProcessingInterface;
using System;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class UpdateCustomerSavedCreditCard : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Debug("Called Service Operation UpdateCustomerSavedCreditCard");
            // The as-cast turns an input of the wrong type into null, so it takes the same 400
            // path as a missing input.
            UpdateCustomerCreditCardInput Input = inputObj as UpdateCustomerCreditCardInput;
            CustomerCreditCardOutput Result = new CustomerCreditCardOutput();
            bool isCardBeingReplaced = false;

            if (Input == null)
            {
                _logger.Debug("Input was invalid, throw exception");
                // Thrown before the try, so this status 400 exception reaches the caller without
                // being wrapped.
                throw new DataServiceException(400, "Input entity UpdateCustomerCreditCardInput is null");
            }

            try
            {
                //construct the credit card object
                ICustomers customers = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId,
                                                                              ProductHelpers.OrgUnitId,
                                                                              CALNENIX.Enumerations.NamespaceEnum.CustomerInfo,
                                                                              "Customers");
                customers.Fill(Input.MasterCustomerId, Input.SubCustomerId);

                if (customers.Count != 1)
                {
                    _logger.Debug("invalid customer. throw exception");
                    // Inside the try, so the catch below replaces this 400 exception with a
                    // validation exception.
                    throw new DataServiceException(400, "Invalid customer in UpdateCustomerCreditCardInput");
                }

                _logger.Debug("Populating creditcard object");
                ICreditCard newCard = new CALNENIX.API.Core.CCProcessingInterface.CreditCard();

                if (!string.IsNullOrEmpty(Input.CreditCardNumber))
                {
                    newCard.CardNumber = Input.CreditCardNumber;
                    // The presence of a card number alone decides between replacing the card and
                    // updating the card of record.
                    isCardBeingReplaced = true;
                }
                _logger.Debug("Is card being replaced? {0}", isCardBeingReplaced);

                if (Input.ExpirationYear != null)
                {
                    if (Input.ExpirationMonth != null)
                    {
                        // The expiry is the last day of the given month: month 4 gives day 30, and
                        // month 12 gives day 31 once AddMonths rolls into the next year. It is set
                        // only when both year and month are present. A month outside 1 to 12
                        // throws ArgumentOutOfRangeException, which the catch below wraps.
                        newCard.ExpirationDate = new DateTime((int)Input.ExpirationYear, (int)Input.ExpirationMonth, 1).AddMonths(1).AddDays(-1);
                    }
                }

                if (!string.IsNullOrEmpty(Input.Cvv2))
                {
                    newCard.CVV2Number = Input.Cvv2;
                }

                if (!string.IsNullOrEmpty(Input.NameOnCard))
                {
                    newCard.NameOnCard = Input.NameOnCard;
                }

                //billing address
                if (!string.IsNullOrEmpty(Input.BillingAddressCountryCode))
                {
                    newCard.CountryCode = Input.BillingAddressCountryCode;
                }
                if (!string.IsNullOrEmpty(Input.BillingAddressPostalCode))
                {
                    newCard.Zip = Input.BillingAddressPostalCode;
                }
                if (!string.IsNullOrEmpty(Input.BillingAddressState))
                {
                    newCard.State = Input.BillingAddressState;
                }
                if (!string.IsNullOrEmpty(Input.BillingAddressCity))
                {
                    newCard.City = Input.BillingAddressCity;
                }
                if (!string.IsNullOrEmpty(Input.BillingAddressStreet))
                {
                    newCard.Address = Input.BillingAddressStreet;
                }

                if (!string.IsNullOrEmpty(Input.AddedOrModifiedBy))
                {
                    // The operator alias is set on the collection only when one is supplied.
                    customers.AddModOperatorAlias = Input.AddedOrModifiedBy;
                }

                bool operationResult = false;
                if (isCardBeingReplaced)
                {
                    _logger.Debug("invoding customer.ReplaceCreditCard for profile: {0}", Input.CustomerCreditCardProfileId);
                    operationResult = customers[0].ReplaceCreditCard(Input.CustomerCreditCardProfileId, newCard);
                }
                else
                {
                    _logger.Debug("invoding customer.UpdateCreditCardOfRecord for profile: {0}", Input.CustomerCreditCardProfileId);
                    operationResult = customers[0].UpdateCreditCardOfRecord(Input.CustomerCreditCardProfileId, newCard);
                }

                if (operationResult)
                {
                    Result.Success = true;
                }
                else
                {
                    //Consolidtate validation issues
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customers.ValidationIssues, Result.AddCustomerCreditCardVI, "CreditCard");
                }
                return Result;
            }
            catch (Exception ex)
            {
                // The whole exception text, including its stack trace, is appended to the message
                // returned to the caller.
                throw ValidationHelpers.CreateException("DoProcess - AddNewCardToCustomerSavedCreditCardsList: Error encountered while updating credit card." + ex.ToString());
            }
        }
    }
}

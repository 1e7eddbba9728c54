/*
 * Updates a customer's saved credit card profile. The input must be present, and exactly one
 * customer must match its ids. A card object is built only from the fields the input actually
 * supplies. A non-empty card number replaces the card on the profile; without one, only the stored
 * details of the existing card are updated. Success sets output.Success, and a rejected change
 * copies the customer validation issues into the output instead of throwing. Any exception inside
 * the try, including the invalid-customer one, is rethrown wrapped in a new exception.
 */
using System;
using CALNENIX.API.Core;
using CALNENIX.API.Core.CCProcessingInterface;
using CALNENIX.API.Core.ICCProcessingInterface;
using CALNENIX.API.CustomerInfo;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.Enumerations;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System.Data.Services;
using Milerel.Logging;
using Milerel.Persistence;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class UpdateCustomerSavedCreditCard : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Common.Interfaces.BusinessEntity inputObj)
        {
            _logger.Debug("Called Service Operation UpdateCustomerSavedCreditCard");

            // `as` yields null for a missing input and for an input of the wrong type, so both
            // lead to the 400 error below.
            var input = inputObj as UpdateCustomerCreditCardInput;

            var output = new CustomerCreditCardOutput();

            var replaceCard = false;

            if (input == null)
            {
                _logger.Debug("Input was invalid, throw exception");
                throw new DataServiceException(400, "Input entity UpdateCustomerCreditCardInput is null");
            }

            try
            {
                var customerCollection = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.CustomerInfo, "Customers");
                customerCollection.Fill(input.MasterCustomerId, input.SubCustomerId);

                // Zero and multiple matches are both rejected; because this throw is inside the
                // try, the catch below wraps it again.
                if (customerCollection.Count != 1)
                {
                    _logger.Debug("invalid customer. throw exception");

                    throw new DataServiceException(400, "Invalid customer in UpdateCustomerCreditCardInput");
                }

                _logger.Debug("Populating creditcard object");
                ICreditCard creditCard = new CALNENIX.API.Core.CCProcessingInterface.CreditCard();

                // Whether a card number is present is the only thing that decides between
                // ReplaceCreditCard and UpdateCreditCardOfRecord.
                if (!string.IsNullOrEmpty(input.CreditCardNumber))
                {
                    creditCard.CardNumber = input.CreditCardNumber;
                    replaceCard = true;
                }

                _logger.Debug("Is card being replaced? {0}",replaceCard);

                if (input.ExpirationYear.HasValue && input.ExpirationMonth.HasValue)
                {
                    // Set to the last day of the given month: the first of the month, plus one
                    // month, minus one day, so month 2 of a non-leap year gives the 28th and month
                    // 12 gives the 31st. Both parts must be present, and an out-of-range month
                    // throws, which the catch below wraps.
                    creditCard.ExpirationDate = new DateTime((int)input.ExpirationYear.Value, (int)input.ExpirationMonth.Value, 1).AddMonths(1).AddDays(-1);
                }

                if (!string.IsNullOrEmpty(input.Cvv2))
                {
                    creditCard.CVV2Number = input.Cvv2;
                }
                
                if (!string.IsNullOrEmpty(input.NameOnCard))
                {
                    creditCard.NameOnCard = input.NameOnCard;
                }

                if(!string.IsNullOrEmpty(input.BillingAddressCountryCode))
                {
                    creditCard.CountryCode=input.BillingAddressCountryCode;
                }
                
                if(!string.IsNullOrEmpty(input.BillingAddressPostalCode))
                {
                    creditCard.Zip = input.BillingAddressPostalCode;
                }
                
                if(!string.IsNullOrEmpty(input.BillingAddressState))
                {
                    creditCard.State = input.BillingAddressState;
                } 
                
                if(!string.IsNullOrEmpty(input.BillingAddressCity))
                {
                    creditCard.City = input.BillingAddressCity;
                }

                if(!string.IsNullOrEmpty(input.BillingAddressStreet))
                {
                    creditCard.Address = input.BillingAddressStreet;
                }
               

                // When given, this operator alias is recorded as the one who added or changed the
                // record.
                if (!string.IsNullOrEmpty(input.AddedOrModifiedBy))
                {
                    customerCollection.AddModOperatorAlias = input.AddedOrModifiedBy;
                }
                
                var isSuccessful = false;

                if (replaceCard)
                {

                    _logger.Debug("invoding customer.ReplaceCreditCard for profile: {0}",input.CustomerCreditCardProfileId);
                    isSuccessful = customerCollection[0].ReplaceCreditCard(input.CustomerCreditCardProfileId, creditCard);
                }
                else
                {
                    _logger.Debug("invoding customer.UpdateCreditCardOfRecord for profile: {0}",input.CustomerCreditCardProfileId);
                    isSuccessful = customerCollection[0].UpdateCreditCardOfRecord(input.CustomerCreditCardProfileId, creditCard);
                }

                // A false result does not throw; the caller finds the reasons in
                // AddCustomerCreditCardVI under the "CreditCard" key.
                if (isSuccessful)
                {
                    output.Success = true;
                }
                else
                {
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customerCollection.ValidationIssues, output.AddCustomerCreditCardVI, "CreditCard");  
                }
                return output;
            }
            catch (Exception ex)
            {
                // The wrapped message includes ex.ToString(), so the full text of the original
                // exception travels with it.
                throw ValidationHelpers.CreateException("DoProcess - AddNewCardToCustomerSavedCreditCardsList: Error encountered while updating credit card." + ex.ToString());
            }
        }
    }
}

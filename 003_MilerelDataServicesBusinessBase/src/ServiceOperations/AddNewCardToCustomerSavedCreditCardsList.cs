/*
 * Adds a card of record to one customer's saved cards. DoProcess checks the input type, loads
 * customers by master and sub customer id, and requires exactly one match. It then builds a
 * CreditCard from the input and asks that customer to add it. The output has Success set, or
 * carries the collection's validation issues when the add is refused.
 */
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.Logging;
    using Milerel.Persistence;
    using System;
    using System.Data.Services;
    using System.Diagnostics;
    using System.Linq.Expressions;
    using CALNENIX.API.Core;
    using CALNENIX.API.Core.CCProcessingInterface;
    using CALNENIX.API.Core.ICCProcessingInterface;
    using CALNENIX.API.CustomerInfo;
    using CALNENIX.API.InventoryInfo;
    using CALNENIX.API.OrderInfo;
    using CALNENIX.API.WebInfo;
    using CALNENIX.Enumerations;
    using CALNENIX.SqlObjects;

    class AddNewCardToCustomerSavedCreditCardsList : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Debug("Called Service Operation AddNewCardToCustomerSavedCreditCardsList");
            // The as cast gives null for a null entity or one of another type, and both reach the
            // 400 below. That throw is outside the try, so it leaves unwrapped.
            NewCustomerCreditCardInput input = inputObj as NewCustomerCreditCardInput;
            var output = new CustomerCreditCardOutput();
            if (input == null)
            {
                _logger.Debug("Input was invalid, throw exception");
                throw new DataServiceException(400, "Input entity NewCustomerCreditCardInput is null");
            }
            try
            {
                var customers = (ICustomers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Persons, "Customers");
                customers.Fill(input.MasterCustomerId, input.SubCustomerId);
                // Zero matches and several matches are both rejected, so customers[0] below is the
                // single loaded customer.
                if (customers.Count != 1)
                {
                    _logger.Debug("invalid customer. throw exception");
                    throw new DataServiceException(400, "Invalid customer in NewCustomerCreditCardInput");
                }


                // ExpirationDate is the last day of the given month: the first of the month, plus
                // one month, minus one day. Month 2 of a leap year gives day 29, and month 12
                // gives day 31. A month outside 1–12 makes the DateTime constructor throw, and the
                // catch below rewraps that exception.
                ICreditCard creditcard = new CreditCard() { CardNumber = input.CreditCardNumber, ExpirationDate = new DateTime((int)input.ExpirationYear, (int)input.ExpirationMonth, 1).AddMonths(1).AddDays(-1) };
                // Optional card and billing fields are copied only when non-empty; otherwise the
                // new CreditCard keeps its own values.
                if (!string.IsNullOrEmpty(input.Cvv2))
                    creditcard.CVV2Number = input.Cvv2;
                if (!string.IsNullOrEmpty(input.NameOnCard))
                    creditcard.NameOnCard = input.NameOnCard;
                if (!string.IsNullOrEmpty(input.BillingAddressCountryCode))
                    creditcard.CountryCode = input.BillingAddressCountryCode;
                if (!string.IsNullOrEmpty(input.BillingAddressPostalCode))
                    creditcard.Zip = input.BillingAddressPostalCode;
                if (!string.IsNullOrEmpty(input.BillingAddressState))
                    creditcard.State = input.BillingAddressState;
                if (!string.IsNullOrEmpty(input.BillingAddressCity))
                    creditcard.City = input.BillingAddressCity;
                if (!string.IsNullOrEmpty(input.BillingAddressStreet))
                    creditcard.Address = input.BillingAddressStreet;
                // The operator alias goes on the collection, not the card, and is set before the
                // add call.
                if (!string.IsNullOrEmpty(input.AddedOrModifiedBy))
                    customers.AddModOperatorAlias = input.AddedOrModifiedBy;

                if (customers[0].AddCreditCardOfRecord(creditcard) == true)
                {
                    output.Success = true;
                }
                else
                {
                    // The issues come from the collection's ValidationIssues and go into
                    // AddCustomerCreditCardVI under the name CreditCard; Success is not assigned
                    // on this path.
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customers.ValidationIssues, output.AddCustomerCreditCardVI, "CreditCard");
                }

                return output;
            }
            catch (Exception ex)
            {
                // Any exception raised inside the try, including the invalid-customer
                // DataServiceException, is replaced by one built from this message plus the full
                // ex.ToString() text.
                throw ValidationHelpers.CreateException("DoProcess - AddNewCardToCustomerSavedCreditCardsList: Error encountered while adding credit card." + ex.ToString());
            }
        }
    }
}

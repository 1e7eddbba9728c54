/*
 * Deletes one saved credit card from a customer's card list and reports the outcome in a
 * CustomerCreditCardOutput. The input is checked first, then the customer is loaded by master and
 * sub id, the optional operator alias is set on the collection, and the card is deleted by its
 * profile id. A true result marks the output successful. Otherwise the customer collection's
 * validation issues are copied into the output rather than thrown, so callers must check both
 * Success and the issue set.
 */
using System;
using System.Net;
using System.Data.Services;

using Milerel.Logging;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;

using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.CreditCardInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.DynamicsInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class DeleteCardFromCustomerSavedCreditCardsList : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Debug("Called Service Operation DeleteCardFromCustomerSavedCreditCardsList");

            var input = inputObj as DeleteCustomerCreditCardInput;
            CustomerCreditCardOutput output = new CustomerCreditCardOutput();

            // A null here also covers an input of the wrong type, because the "as" cast above
            // yields null. This check sits before the try, so the caller gets the 400
            // DataServiceException as it is, not wrapped.
            if (input == null)
            {
                _logger.Debug("Input was invalid, throw exception");
                throw new DataServiceException((int)HttpStatusCode.BadRequest, "Input entity DeleteCustomerCreditCardInput is null");
            }

            try
            {
                ICustomers customer = (ICustomers)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Customer, "Customers");
                customer.Fill(input.MasterCustomerId, input.SubCustomerId);

                // Exactly one match is required: no customer and duplicate matches are both
                // rejected.
                if (customer.Count != 1)
                {
                    _logger.Debug("invalid customer. throw exception");
                    throw new DataServiceException((int)HttpStatusCode.BadRequest, "Invalid customer in DeleteCustomerCreditCardInput");
                }

                // When no alias is supplied, the collection keeps whatever alias it already had.
                if (!String.IsNullOrEmpty(input.AddedOrModifiedBy))
                {
                    customer.AddModOperatorAlias = input.AddedOrModifiedBy;
                }

                if (customer[0].DeleteCreditCardOfRecord(input.CustomerCreditCardProfileId))
                {
                    output.Success = true;
                }
                else
                {
                    // The issues are filed under the "CreditCard" key in AddCustomerCreditCardVI,
                    // so the caller reads the reasons from there.
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customer.ValidationIssues, output.AddCustomerCreditCardVI, "CreditCard");
                }

                return output;

            }
            catch (Exception ex)
            {
                // Any exception raised inside the try, including the invalid-customer one above,
                // is replaced by the exception CreateException builds, with the original's full
                // ToString text appended.
                throw ValidationHelpers.CreateException("DoProcess - AddNewCardToCusttomerSavedCreditCardsList: Error encountered while deleting credit card." + ex.ToString());
                
            }
        }
    }
}

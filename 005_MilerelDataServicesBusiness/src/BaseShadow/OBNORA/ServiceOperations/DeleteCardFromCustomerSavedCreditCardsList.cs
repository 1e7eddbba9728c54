/*
 * Deletes one saved credit card profile from a customer's record and reports either success or the
 * resulting validation issues. The input must be a DeleteCustomerCreditCardInput, and the ids must
 * match exactly one customer. An optional AddedOrModifiedBy value becomes the collection's
 * operator alias before the delete. When DeleteCreditCardOfRecord returns false, Success stays
 * unset and the customers' validation issues are copied into the output.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data.Services;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class DeleteCardFromCustomerSavedCreditCardsList : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>       
        /// Essential "DoProcess" method for delete operation
        /// </summary>
        /// <param name="StateMgr">IBocStateProvider</param>
        /// <param name="inputObj">BusinessEntity</param>
        /// <returns>BusinessEntity</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Debug("Called Service Operation DeleteCardFromCustomerSavedCreditCardsList");
            // The as cast yields null for a wrong type, so a null input and any other entity type
            // both get the 400 error, thrown before the try.
            DeleteCustomerCreditCardInput entity = inputObj as DeleteCustomerCreditCardInput;
            CustomerCreditCardOutput output = new CustomerCreditCardOutput();
            if (entity == null)
            {
                _logger.Debug("Input was invalid, throw exception");
                throw new DataServiceException(400, "Input entity DeleteCustomerCreditCardInput is null");
            }
            try
            {
                var customers = (ICustomers)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.CustomerInfo, "Customers");
                customers.Fill(entity.MasterCustomerId, entity.SubCustomerId);
                // Zero or several matches raise a 400 DataServiceException, but because it is
                // thrown inside the try it reaches the caller wrapped by the catch below.
                if (customers.Count != 1)
                {
                    _logger.Debug("invalid customer. throw exception");
                    throw new DataServiceException(400, "Invalid customer in DeleteCustomerCreditCardInput");
                }
                if (!string.IsNullOrEmpty(entity.AddedOrModifiedBy))
                {
                    customers.AddModOperatorAlias = entity.AddedOrModifiedBy;
                }
                if (customers[0].DeleteCreditCardOfRecord(entity.CustomerCreditCardProfileId))
                {
                    output.Success = true;
                }
                else
                {
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customers.ValidationIssues, output.AddCustomerCreditCardVI, "CreditCard");
                }

                return output;
            }
            catch (Exception e)
            {
                // Any failure, including the customer-count error above, is rethrown as a new
                // exception carrying the original's full text.
                throw ValidationHelpers.CreateException("DoProcess - AddNewCardToCusttomerSavedCreditCardsList: Error encountered while deleting credit card." + e.ToString());
            }
        }
    }
}

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using global::Milerel.DataServices.Business.Base.Helpers;
    using Common;
    using Common.Interfaces;
    using EF.Model.OBNORA.DataModel;
    using Logging;
    using Persistence;
    using System;
    using System.Data.Services;
    using CALNENIX.API.Core;
    using static CALNENIX.Global;
    using CALNENIX.API.Core.CCProcessingInterface;
    using CALNENIX.API.Core.ICCProcessingInterface;
    using CALNENIX.API.CustomerInfo;
    using CALNENIX.Enumerations;


    /// <summary>
    /// This Class creates credit card object from inputData for customer and adds in to Creditcard of record BO.
    /// It returns output data to data service layer on success or error.
    /// </summary>
    internal class AddNewCardToCustomerSavedCreditCardsList : IServiceOperationManager
    {
        #region Private Fields

        /// <summary>
        /// This is the logger object for logging
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion Private Fields

        /// <summary>
        /// This method Executes THE Operation
        /// </summary>
        /// <param name="StateMgr">The BOC state provider</param>
        /// <param name="inputObj">The input Entity</param>
        /// <returns>The Business Entity, populated with the results of this operation</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            // Fills the customer, builds a card from the input and attaches it as the card of
            // record. Failures reported by the Base API come back as validation issues, while
            // exceptions are rethrown.
            _logger.Debug("Called Service Operation AddNewCardToCustomerSavedCreditCardsList");
            // Uses "as" so that a wrong input type ends in a clean 400 error rather than an
            // InvalidCastException.
            NewCustomerCreditCardInput inputp = inputObj as NewCustomerCreditCardInput;

            CustomerCreditCardOutput outputData = new CustomerCreditCardOutput();
            if (inputp == null)
            {
                _logger.Debug("Input was invalid, throw exception");
                // Thrown outside the try block, so this 400 reaches the caller without being
                // rewrapped.
                throw new DataServiceException(400, "Input entity NewCustomerCreditCardInput is null");
            }

            try
            {
                ICustomers customerBo = (ICustomers)App.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.CustomerInfo, "Customers");
                customerBo.Fill(inputp.MasterCustomerId, inputp.SubCustomerId);
                // Exactly one customer must match the ids; zero or several matches are both
                // rejected. This 400 is inside the try, so it is rewrapped by the catch.
                if (customerBo.Count != 1)
                {
                    _logger.Debug("invalid customer. throw exception");
                    throw new DataServiceException(400, "Invalid customer in NewCustomerCreditCardInput");
                }

                //CALNENIX.API.Core.IShoppingCartItem BO Interface from Base APIs , only has certain properties in
                //Business layer . CCProcessing interface from base API exactly matches credit card related properties 
                //inputp has . Implementation of this interface is used to fill side of record BO and save.
                ICreditCard customerCcofR = new CreditCard();
                customerCcofR.CardNumber = inputp.CreditCardNumber;
                // The card is treated as valid through the last day of its expiry month: the first
                // of that month, plus one month, minus one day. For example, month 2 of a non-leap
                // year gives day 28. A month outside 1 to 12, or a null year or month, throws.
                customerCcofR.ExpirationDate = new DateTime((Int32)inputp.ExpirationYear, (Int32)inputp.ExpirationMonth, 1).AddMonths(1).AddDays(-1);
                if (!String.IsNullOrEmpty(inputp.Cvv2))
                {
                    customerCcofR.CVV2Number = inputp.Cvv2;
                }
                // Add this only if value is not NULL Or EMPTY
                if (!String.IsNullOrEmpty(inputp.NameOnCard))
                {
                    customerCcofR.NameOnCard = inputp.NameOnCard;
                }
                if (!String.IsNullOrEmpty(inputp.BillingAddressCountryCode))
                {
                    customerCcofR.CountryCode=inputp.BillingAddressCountryCode;
                }
                if (!String.IsNullOrEmpty(inputp.BillingAddressPostalCode))
                {
                    customerCcofR.Zip = inputp.BillingAddressPostalCode;
                }
                if (!String.IsNullOrEmpty(inputp.BillingAddressState))
                {
                    customerCcofR.State =inputp.BillingAddressState;
                }
                if (!String.IsNullOrEmpty(inputp.BillingAddressCity))
                {
                    customerCcofR.City=inputp.BillingAddressCity;
                }
                if (!String.IsNullOrEmpty(inputp.BillingAddressStreet))
                {
                    customerCcofR.Address=inputp.BillingAddressStreet;
                }
                // Resulted side effect is ValidationIssues if MOD stamp is EMPTY
                // Defaultly , App.GetCollection sets it to a default alias. That means that otherwise
                // keep MOD stamp to what we received from client.
                if (!String.IsNullOrEmpty(inputp.AddedOrModifiedBy))
                {
                    // When this is left empty, the alias set by GetCollection stays in place, so
                    // changes are stamped with the client's operator only when one is supplied.
                    customerBo.AddModOperatorAlias = inputp.AddedOrModifiedBy;
                }
                // Only the first customer is used; the Count check above guarantees it is the one
                // match.
                if (customerBo[0].AddCreditCardOfRecord(customerCcofR))
                {
                    outputData.Success = true;
                }
                else
                {
                    // On a false result, Success stays false and the BO's validation issues are
                    // copied into the output under "CreditCard" instead of being thrown.
                    ValidationHelpers.TransformValidationIssuesToEntitySet(customerBo.ValidationIssues, outputData.AddCustomerCreditCardVI,
                        "CreditCard");
                }
            }
            catch (Exception ex)
            {
                throw ValidationHelpers.CreateException("DoProcess - AddNewCardToCustomerSavedCreditCardsList: Error encountered while adding credit card." + ex.ToString());
            }
            return outputData;
        }
    }
}

/*
 * Stores a credit card for one customer, replacing the existing card record. DoProcess loads that
 * customer's cards for the product organization and unit. If exactly one matches, it removes that
 * row from the collection. It then adds a new row built from the input and saves the collection. A
 * failed save returns the new row's validation messages; any exception is logged and rethrown as a
 * wrapped exception.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Linq;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class AddCustomerCreditCard : IServiceOperationManager
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Function takes customer creditcard details amd store
        /// </summary>
        ///<param name="StateMgr">BOC state provider object</param>
        /// <param name="o">Input parameters required to add update customer creditcard</param>
        /// <returns><CustomerCreditCardOutput object datamodel object></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            try
            {
                var input = (CustomerCreditCardInput)o;

                CustomerCreditCardOutput addCreditCardResponse = null;

                var CCCollection = CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                    NamespaceEnum.CustomerPayment, "CustomerCreditCards") as ICustomerCreditCards;

                //set Add Modify operator
                if (!string.IsNullOrEmpty(input.AddedOrModifiedBy))
                {
                    CCCollection.AddModOperatorAlias = input.AddedOrModifiedBy;
                }

                // Filtering by customer and by the collection's own organization context narrows
                // Fill to this customer's cards only.
                CCCollection.Filter.Add("MasterCustomerId", input.MasterCustomerId);
                CCCollection.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
                CCCollection.Filter.Add("OrganizationId", CCCollection.BusinessContext.OrgId);
                CCCollection.Filter.Add("OrganizationUnitId", CCCollection.BusinessContext.OrgUnitId);
                CCCollection.Fill();

                // Only an exact single match is taken out of the collection. With zero matches, or
                // several, every loaded row stays and the new card is added alongside them.
                if (CCCollection.Count == 1)
                {
                    _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                    CCCollection.RemoveAt(0);
                }

                //adding new record
                ICustomerCreditCard ccRecord = CCCollection.AddNew();
                ccRecord.MasterCustomerId = input.MasterCustomerId;
                ccRecord.SubCustomerId = input.SubCustomerId;
                ccRecord.ReceiptTypeCodeString = input.ReceiptType;

                //set the values for required properties. others are set at later point
                ccRecord.CCReferenceDecrypted = input.CreditCardNumber;
                // The expiry is moved to the last day of the given month by taking the first of
                // the month, adding a month and stepping back one day. For example, month 4 gives
                // the 30th, and month 12 rolls over to January 1 of the next year and back to
                // December 31. A month outside 1–12 makes the DateTime constructor throw, which
                // the catch below wraps.
                ccRecord.CCExpirationDate = new DateTime((int)input.ExpirationYear, (int)input.ExpirationMonth, 1).AddMonths(1).AddDays(-1);

                if (!string.IsNullOrEmpty(input.Cvv2))
                {
                    ccRecord.Cvv2Number = input.Cvv2;
                }
                if (!string.IsNullOrEmpty(input.NameOnCard))
                {
                    ccRecord.CCName = input.NameOnCard;
                }

                //setting up optinal values of  address, if available
                if (!string.IsNullOrEmpty(input.BillingAddressStreet))
                {
                    // The whole address block is copied only when a street is given. City, state,
                    // postal code and country are then copied as they are, even if empty.
                    ccRecord.CCAddress1 = input.BillingAddressStreet;
                    ccRecord.CCCity = input.BillingAddressCity;
                    ccRecord.CCState = input.BillingAddressState;
                    ccRecord.CCPostalCode = input.BillingAddressPostalCode;
                    ccRecord.CCCountryCode = input.BillingAddressCountryCode;
                }

                addCreditCardResponse = new CustomerCreditCardOutput();
                addCreditCardResponse.Success = CCCollection.Save(); //save response

                if (addCreditCardResponse.Success == false)
                {
                    _logger.Trace("customer creditcard save failed. returning validaiton issues");
                    // Issues are read from the new card row rather than from the collection.
                    ValidationHelpers.TransformValidationIssuesToEntitySet(ccRecord.ValidationIssues, addCreditCardResponse.AddCustomerCreditCardVI, string.Empty);
                }

                return addCreditCardResponse;
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Error encountered while adding customer creditcard.", ex);
                // Concatenating the exception uses its ToString, so the new message carries the
                // original type, message and stack trace.
                throw ValidationHelpers.CreateException("Error encountered while adding customer creditcard." + ex);
            }
        }
    }
}

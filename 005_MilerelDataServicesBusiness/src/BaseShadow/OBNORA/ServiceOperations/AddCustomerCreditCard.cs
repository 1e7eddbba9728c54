/*
 * Stores a credit card for one customer in place of a single existing card record. DoProcess fills
 * the customer's cards, filtered by the customer ids and the collection's own organization
 * context. When exactly one card is found it drops that card, then adds a new card built from the
 * input and saves the collection. The output carries the save result and, on failure, the new
 * card's validation issues. Any exception is logged and rethrown as one built by
 * ValidationHelpers.
 */
using System;
using System.Linq;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;

using Milerel.DataServices.Business.Base.Helpers;


using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;
using CALNENIX.API.Core.Validation;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class AddCustomerCreditCard : IServiceOperationManager
    {

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            try
            {
                CustomerCreditCardInput inp = (CustomerCreditCardInput)o;
                CustomerCreditCardOutput outp = null;
                ICustomerCreditCards ccs = (ICustomerCreditCards)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.CustomerInfo, "CustomerCreditCards");
                // The operator alias is set only when one is given; otherwise the collection keeps
                // its own.
                if (!string.IsNullOrEmpty(inp.AddedOrModifiedBy))
                {
                    ccs.AddModOperatorAlias = inp.AddedOrModifiedBy;
                }
                ccs.Filter.Add("MasterCustomerId", inp.MasterCustomerId);
                ccs.Filter.Add("SubCustomerId", inp.SubCustomerId.ToString());
                // The organization filters come from the collection's business context, not the
                // input.
                ccs.Filter.Add("OrganizationId", ccs.BusinessContext.OrgId);
                ccs.Filter.Add("OrganizationUnitId", ccs.BusinessContext.OrgUnitId);
                ccs.Fill();
                // Only a single match is removed. With none, the new card is simply added; with
                // two or more, every loaded record stays beside the new one.
                if (ccs.Count == 1)
                {
                    _logger.Trace("credict card of recod exists. remove from collection and will save only after getting new token");
                   ccs.RemoveAt(0);
                }

                ICustomerCreditCard cc = ccs.AddNew();
                cc.MasterCustomerId = inp.MasterCustomerId;
                cc.SubCustomerId = inp.SubCustomerId;

                cc.ReceiptTypeCodeString = inp.ReceiptType;
                cc.CCReferenceDecrypted = inp.CreditCardNumber;//building the expiration date as the last day of the selected month
                // Day 1 of the month, plus one month, minus one day gives the month's last day.
                // Month 2 of a leap year yields 29, and month 12 rolls to January 1 of the next
                // year and back to December 31. An out-of-range month or year throws
                // ArgumentOutOfRangeException, which the catch below wraps.
                cc.CCExpirationDate = new DateTime((int)inp.ExpirationYear, (int)inp.ExpirationMonth, 1).AddMonths(1).AddDays(-1);

                if (!string.IsNullOrEmpty(inp.Cvv2))
                {
                    cc.Cvv2Number = inp.Cvv2;
                }
                if (!string.IsNullOrEmpty(inp.NameOnCard))
                {
                    cc.CCName = inp.NameOnCard;
                }
                // The billing address is copied only when a street is given; without one, city,
                // state, postal code and country are dropped even if supplied.
                if (!string.IsNullOrEmpty(inp.BillingAddressStreet))
                {
                    cc.CCAddress1 = inp.BillingAddressStreet;
                    cc.CCCity = inp.BillingAddressCity;
                    cc.CCState = inp.BillingAddressState;
                    cc.CCPostalCode = inp.BillingAddressPostalCode;
                    cc.CCCountryCode = inp.BillingAddressCountryCode;
                }

                outp = new CustomerCreditCardOutput();
                outp.Success = ccs.Save();
                if (outp.Success==false)
                {
                    _logger.Trace("customer creditcard save failed. returning validaiton issues");
                        // Issues are read from the new card rather than from the collection.
                        ValidationHelpers.TransformValidationIssuesToEntitySet(cc.ValidationIssues,
                        outp.AddCustomerCreditCardVI, string.Empty);
                }
                return outp;
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Error encountered while adding customer creditcard.", ex);
                throw ValidationHelpers.CreateException("Error encountered while adding customer creditcard." + ex);
            }
        }
      


    }
}

/*
 * Creates an individual customer from a SaveCustomerInput and reports the outcome as a
 * SaveCustomerOutput. The input decides SSO mode and whether the password is checked,
 * CustomerHelpers builds and saves the customer objects, and any GDPR consent choices are attached
 * before the save. A successful save may trigger a password reset email. A failed save is turned
 * into duplicate-customer flags or a BusinessException.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using static CALNENIX.Global;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class CreateIndividual : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            SaveCustomerInput customerEntity = (SaveCustomerInput)o;

            ICustomers bocCustomers = null;
            bool isSsoMode = true;
            // SSO mode is switched off only when user id, password and SSO token are all empty.
            // Supplying any one of them keeps each built customer flagged as needing an SSO
            // customer token.
            if (String.IsNullOrEmpty(customerEntity.WebUserId) && String.IsNullOrEmpty(customerEntity.WebPassword) && String.IsNullOrEmpty(customerEntity.SSOToken))
            {
                isSsoMode = false;
            }

            // Strength is checked only for a non-blank password sent without an SSO token, so
            // token-based requests skip it.
            if (String.IsNullOrEmpty(customerEntity.SSOToken) && !string.IsNullOrWhiteSpace(customerEntity.WebPassword))
            {
                CustomerHelpers.checkPasswordStrength(customerEntity.WebPassword);
            }            

            bocCustomers = CustomerHelpers.BuildCustomerObject(customerEntity, "I", null);
            // The SSO flag is copied onto every customer the helper built, not just the first.
            foreach (ICustomer customer in bocCustomers)
            {
                customer.SSOCustomerTokenNeeded = isSsoMode;
            }

            AddModOperHelper.SetAddModOper(bocCustomers, customerEntity);

            if (customerEntity.GDPRConsentOptInOptOuts != null && customerEntity.GDPRConsentOptInOptOuts.Count > 0)
            {
                // Consent rows are attached to the first customer only. A null OptInOptOutFlag is
                // stored as false, an opt-out.
                foreach (GDPRConsentData param in customerEntity.GDPRConsentOptInOptOuts)
                {
                    IApplicationGdprMasterConsentOptInOptOut obj = bocCustomers[0].GDPRConsentOptInOptOut.AddNew();
                    obj.DataCategoryString = param.DataCategory;
                    obj.OptInOptOutFlag = param.OptInOptOutFlag ?? false;
                    // The opt-in date is set to the server date only for opt-ins. For example, a
                    // flag of true gets today's date and a flag of null or false gets none.
                    if (param.OptInOptOutFlag ?? false)
                    {
                        obj.OptInDate = ServerDateTime.Date;
                    }
                }
            }

            var csr = CustomerHelpers.SaveCustomer(bocCustomers, customerEntity);
            var customerSaveOutput = new SaveCustomerOutput();
            customerSaveOutput.operationResult = csr.IsCustomerSaved;
            customerSaveOutput.MasterCustomerId = bocCustomers[0].MasterCustomerId;
            customerSaveOutput.SubCustomerId = bocCustomers[0].SubCustomerId;
            // The duplicate flags start false so that the success path returns them unset.
            customerSaveOutput.AlreadyRegisteredWithDifferentEmail = false;
            customerSaveOutput.ShowDuplicateMessage = false;
            customerSaveOutput.ShowDuplicateMessageToContinue = false;
            if (csr.IsCustomerSaved)
            {
                // The reset email is sent only for a saved customer created without any
                // credentials and only when CanSendResetPasswordInfo is true. A failure here is
                // caught and recorded as a warning, so the save still reports success.
                if (!isSsoMode && (customerEntity.CanSendResetPasswordInfo ?? false))
                {
                    // send password email
                    try
                    {
                        SSOManager.GetSSOLoginManager().SSOResetPAssword(bocCustomers[0].PrimaryEmailRecord.FormattedPhoneAddress);
                    }
                    catch
                    {
                        ///Error happened while sending password: We don't have anything to do here - we just ignore this.
                        customerSaveOutput.WarningMessage = "Error in sending Password email";
                    }
                }
                customerSaveOutput.operationResult = true;
                return customerSaveOutput;
            }
            // Exactly one duplicate that already has SSO is reported as an existing registration,
            // with that customer's email.
            if (
                (csr.HasDuplicates ?? false) && (csr.HasSingleDuplicate ?? false) && (csr.DoesDuplicateHasSSO ?? false)
                )
            {
                customerSaveOutput.ShowDuplicateMessage = true;
                customerSaveOutput.AlreadyRegisteredWithDifferentEmail = true;
                customerSaveOutput.ExistingCustomerEmail = csr.EmailOfDuplicateCustomer;
                customerSaveOutput.ShowDuplicateMessageToContinue = csr.AlertDuplicateCustomerToContinue;
                return customerSaveOutput;
            } 
            // Any other duplicate case only asks to show the duplicate message.
            if (
                (csr.HasDuplicates ?? false)
                && !((csr.HasSingleDuplicate ?? false)
                && (csr.DoesDuplicateHasSSO ?? false)) )
            {
                customerSaveOutput.ShowDuplicateMessage = true;
                customerSaveOutput.ShowDuplicateMessageToContinue = csr.AlertDuplicateCustomerToContinue;
                return customerSaveOutput;
            }
            else{
                // An unsaved customer with no duplicates is reported through the collection's
                // validation issues.
                throw new BusinessException(bocCustomers.ValidationIssues);
            }
        }
    }
}

/*
 * Registers an individual customer. It decides whether the new customer needs an SSO token, checks
 * password strength for non-SSO sign-ups, builds a kind "I" customer collection, attaches any GDPR
 * consents to the first customer and saves through CustomerHelpers. The save result is mapped onto
 * SaveCustomerOutput for saved, duplicate and failed outcomes. A customer created without any
 * credentials can be sent a password reset email after saving.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.Exceptions;
    using CALNENIX.API;
    using CALNENIX.API.Core;
    using CALNENIX.API.CustomerInfo;
    using Milerel.Persistence;
    using Milerel.DataServices.Business.Base;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA;
    using CALNENIX.Enumerations;
    using CALNENIX.API.ApplicationInfo;
    using System.ServiceModel;

    internal class CreateIndividual : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            SaveCustomerInput objSaveCustomerRequest = (SaveCustomerInput)o;
            ICustomers customerCollectionObj = null;
            // Stays true when any of web user id, password or SSO token is given and becomes false
            // when all three are null or empty. That value sets SSOCustomerTokenNeeded on every
            // built customer and also enables the reset email below.
            bool sendValidationEmail = true;
            if (String.IsNullOrEmpty(objSaveCustomerRequest.WebUserId) && String.IsNullOrEmpty(objSaveCustomerRequest.WebPassword) && String.IsNullOrEmpty(objSaveCustomerRequest.SSOToken))
            {
                sendValidationEmail = false;
            }

            // Strength is checked only for password sign-ups: an SSO token skips the check, and so
            // does a blank or whitespace password.
            if (String.IsNullOrEmpty(objSaveCustomerRequest.SSOToken) && !String.IsNullOrWhiteSpace(objSaveCustomerRequest.WebPassword))
            {
                CustomerHelpers.checkPasswordStrength(objSaveCustomerRequest.WebPassword);
            }

            customerCollectionObj = CustomerHelpers.BuildCustomerObject(objSaveCustomerRequest, "I", null);
            foreach (ICustomer c in customerCollectionObj)
            {
                c.SSOCustomerTokenNeeded = sendValidationEmail;
            }
            
            AddModOperHelper.SetAddModOper(customerCollectionObj, objSaveCustomerRequest);
            //Handle GDPR 
            if (objSaveCustomerRequest.GDPRConsentOptInOptOuts != null && objSaveCustomerRequest.GDPRConsentOptInOptOuts.Count > 0)
            {
                foreach (GDPRConsentData gdpr in objSaveCustomerRequest.GDPRConsentOptInOptOuts)
                {
                    // Consents are attached only to the first customer in the collection, so
                    // SaveCustomer saves them together with that customer.
                    IApplicationGdprMasterConsentOptInOptOut _masterConsentData = customerCollectionObj[0].GDPRConsentOptInOptOut.AddNew();
                    _masterConsentData.DataCategoryString = gdpr.DataCategory;
                    // A null flag is stored as false. OptInDate is set to the server date only for
                    // an explicit opt-in, so an opt-out or a missing flag leaves it unset.
                    _masterConsentData.OptInOptOutFlag = gdpr.OptInOptOutFlag ?? false;
                    if (gdpr.OptInOptOutFlag == true && gdpr.OptInOptOutFlag != null)
                    {
                        _masterConsentData.OptInDate = CALNENIX.Global.ServerDateTime.Date;
                    }
                }

            }

            CustomerSaveResult CustomerSaveResult = CustomerHelpers.SaveCustomer(customerCollectionObj, objSaveCustomerRequest);

            SaveCustomerOutput objReturn = new SaveCustomerOutput();
            objReturn.operationResult = CustomerSaveResult.IsCustomerSaved;
            objReturn.MasterCustomerId = customerCollectionObj[0].MasterCustomerId;
            objReturn.SubCustomerId = customerCollectionObj[0].SubCustomerId;
            objReturn.AlreadyRegisteredWithDifferentEmail = false;
            objReturn.ShowDuplicateMessage = false;
            objReturn.ShowDuplicateMessageToContinue = false;
            // Send ResetPassword Email   
            if (CustomerSaveResult.IsCustomerSaved == true)
            {
                // The reset email goes only to a customer saved without credentials, and only when
                // the request allows it. The address is read from the primary email record after
                // the save.
                if (!sendValidationEmail)
                {
                    if (objSaveCustomerRequest.CanSendResetPasswordInfo == true)
                    {
                        try
                        {
                            SSOManager.GetSSOLoginManager().SSOResetPAssword(customerCollectionObj[0].PrimaryEmailRecord.FormattedPhoneAddress);
                        }
                        catch
                        {
                            objReturn.WarningMessage = "Error in sending Password email";
                        }
                    }
                }
                objReturn.operationResult = true;
                return objReturn;
            }
            else if (CustomerSaveResult.HasDuplicates == true && CustomerSaveResult.HasSingleDuplicate == true && CustomerSaveResult.DoesDuplicateHasSSO == true)
            {
                objReturn.ShowDuplicateMessage = true;
                objReturn.AlreadyRegisteredWithDifferentEmail = true;
                objReturn.ExistingCustomerEmail = CustomerSaveResult.EmailOfDuplicateCustomer;
                objReturn.ShowDuplicateMessageToContinue = CustomerSaveResult.AlertDuplicateCustomerToContinue;
                return objReturn;
            }
            else if (CustomerSaveResult.HasDuplicates == true && !(CustomerSaveResult.HasSingleDuplicate == true && CustomerSaveResult.DoesDuplicateHasSSO == true))
            {
                objReturn.ShowDuplicateMessage = true;
                objReturn.ShowDuplicateMessageToContinue = CustomerSaveResult.AlertDuplicateCustomerToContinue;
                return objReturn;
            }
            else
            {
                throw new BusinessException(customerCollectionObj.ValidationIssues);
            }
        }
    }

}

/*
 * Creates a company customer record and turns the save result into a SaveCustomerOutput. The input
 * is cast to SaveCustomerInput, and CustomerHelpers builds a customer object from it with the "C"
 * argument. SetAddModOper is applied from the same input, and CustomerHelpers.SaveCustomer
 * persists the object. A successful save or a duplicate match returns the output with flags set;
 * any other failure throws a BusinessException carrying the object's validation issues.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.EF.Model.Base.EFModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Create company for given input
    /// </summary>
    internal class CreateCompany : IServiceOperationManager
    {
        /// <summary>
        /// The input must be a SaveCustomerInput; any other BusinessEntity fails the cast with an
        /// InvalidCastException before anything is saved.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider stateMgr, BusinessEntity o)
        {
            SaveCustomerInput inputObject = (SaveCustomerInput)o;
       
            ICustomers milerelCompany = null;
      
                milerelCompany = CustomerHelpers.BuildCustomerObject(inputObject, "C");
           

            // SetAddModOper runs before the save, so whatever it sets from the input is already on
            // the object that SaveCustomer receives.
            milerelCompany.SetAddModOper(inputObject);

            var saveCustomerResponse = CustomerHelpers.SaveCustomer(milerelCompany, inputObject);

            // Every flag starts false, and the IDs are read from milerelCompany[0] before the save
            // result is checked, so every returned output carries those IDs, whether the save
            // succeeded or a duplicate was found.
            SaveCustomerOutput saveCustomerOutputresponse = new SaveCustomerOutput();
            saveCustomerOutputresponse.operationResult = false;
            saveCustomerOutputresponse.MasterCustomerId = milerelCompany[0].MasterCustomerId;
            saveCustomerOutputresponse.SubCustomerId = milerelCompany[0].SubCustomerId;
            saveCustomerOutputresponse.AlreadyRegisteredWithDifferentEmail = false;
            saveCustomerOutputresponse.ShowDuplicateMessage = false;
            saveCustomerOutputresponse.ShowDuplicateMessageToContinue = false;

            if (saveCustomerResponse.IsCustomerSaved)
            {
                // On success, operationResult is the only flag raised; the duplicate flags keep
                // their false defaults.
                saveCustomerOutputresponse.operationResult = true;
                return saveCustomerOutputresponse;
            }
            else
            {
                // Exactly one duplicate that has SSO is reported as already registered,
                // together with that duplicate's email.
                if (saveCustomerResponse.HasDuplicates == true && saveCustomerResponse.HasSingleDuplicate == true && saveCustomerResponse.DoesDuplicateHasSSO == true)
                {
                    saveCustomerOutputresponse.ShowDuplicateMessage = true;
                    saveCustomerOutputresponse.AlreadyRegisteredWithDifferentEmail = true;
                    saveCustomerOutputresponse.ExistingCustomerEmail = saveCustomerResponse.EmailOfDuplicateCustomer;
                    saveCustomerOutputresponse.ShowDuplicateMessageToContinue = saveCustomerResponse.AlertDuplicateCustomerToContinue;                    
                    return saveCustomerOutputresponse;
                }
                else if (saveCustomerResponse.HasDuplicates == true && (saveCustomerResponse.HasSingleDuplicate != true || saveCustomerResponse.DoesDuplicateHasSSO != true))
                {
                    saveCustomerOutputresponse.ShowDuplicateMessage = true;
                    saveCustomerOutputresponse.ShowDuplicateMessageToContinue = saveCustomerResponse.AlertDuplicateCustomerToContinue;                            
                    return saveCustomerOutputresponse;
                }
                else
                {
                    // Reached when the save failed and there were no duplicates.
                    // The validation issues are raised as a BusinessException.
                    throw new BusinessException(milerelCompany.ValidationIssues);
                }
            }

          
        }
    
      
    }
}   

/*
 * Registers a company customer. The incoming entity is cast to a save-customer request, a customer
 * collection of kind "C" is built from it, stamped through AddModOperHelper, saved through
 * CustomerHelpers, and the save result is mapped onto a SaveCustomerOutput. A save result that is
 * neither saved nor flagged as having duplicates becomes a BusinessException carrying the
 * collection's validation issues.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.Exceptions;
    using CALNENIX.API;
    using CALNENIX.API.Core;
    using CALNENIX.API.CustomerInfo;
    using Milerel.Persistence;
    using Milerel.DataServices.Business.Base;
    using Milerel.DataServices.Business.Base.Helpers;


    internal class CreateCompany : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            SaveCustomerInput objSaveCustomerRequest = (SaveCustomerInput)o;
            ICustomers customerCollectionObj = null;          
            // BuildCustomerObject has to run first because the stamping and the save below both
            // work on the collection it returns. The output later reads the customer ids from that
            // collection's first element.
            customerCollectionObj = CustomerHelpers.BuildCustomerObject(objSaveCustomerRequest, "C", null);
            AddModOperHelper.SetAddModOper(customerCollectionObj, objSaveCustomerRequest);
            CustomerSaveResult CustomerSaveResult = CustomerHelpers.SaveCustomer(customerCollectionObj, objSaveCustomerRequest);

            SaveCustomerOutput objReturn = new SaveCustomerOutput();

            // operationResult starts as the saved flag and the three duplicate flags start false,
            // so each return branch below only sets the values that differ from this baseline.
            objReturn.operationResult = CustomerSaveResult.IsCustomerSaved;
            objReturn.MasterCustomerId = customerCollectionObj[0].MasterCustomerId;
            objReturn.SubCustomerId = customerCollectionObj[0].SubCustomerId;
            objReturn.AlreadyRegisteredWithDifferentEmail = false;
            objReturn.ShowDuplicateMessage = false;
            objReturn.ShowDuplicateMessageToContinue = false;
            if (CustomerSaveResult.IsCustomerSaved == true)
            {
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

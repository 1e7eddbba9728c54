/*
 * Deletes one related document from a customer and saves the customer collection, returning
 * whether both steps succeeded. The customer is found by master and sub id through a filtered
 * fill, and the first match is used.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.ApplicationFramework.Infrastructure.ApplicationConfiguration;
using CALNENIX;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;
using CALNENIX.Server.BusinessMessages.FileUploadDownload;
using CALNENIX.ThirdPartyInterfaces;
using Milerel.Logging;
using System.Data.Services;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class DeleteCusRelatedDocument : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (DeleteCusRelatedDocumentInput)entity;

            //Run a query on Customers and related tables as your data requires
            //to get the ICustomer object           

            ICustomers pCustomers = (ICustomers)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.CustomerInfo, "Customers");
            pCustomers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            pCustomers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            pCustomers.Fill();
            ICustomer pCustomer = pCustomers[0];
         
            // isSaved starts with the delete's result and is ANDed with the save's result, so the
            // output is true only if both succeed; the save runs even when the delete returns
            // false.
            bool isSaved = pCustomer.DeleteRelatedDocument(input.CusRelatedDocumentId);
  
            AddModOperHelper.SetAddModOper(pCustomers, entity);
            isSaved &= pCustomers.Save();

            return new DeleteCusRelatedDocumentOutput { IsDocumentDeleted = isSaved };
        }
    }
}

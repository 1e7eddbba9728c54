/*
 * Deletes one related document from a customer and saves the change. The input's master and sub
 * customer ids filter the customer collection, and the match drops the document by its id. Audit
 * fields are then stamped and the collection is saved. The returned flag combines the delete
 * result with the save result.
 */
using System;
using System.Diagnostics;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX;
using Milerel.Persistence;
using CALNENIX.API.CustomerInfo;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class DeleteCusRelatedDocument : IServiceOperationManager
    {
        /// <summary>
        /// Internal method called to process the operation
        /// </summary>
        /// <param name="provider"></param>
        /// <param name="entity"></param>
        /// <returns></returns>
        public Milerel.DataServices.Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // ------------------------- Convert to One DM and One DC ---------------------------------
            DeleteCusRelatedDocumentInput input = (DeleteCusRelatedDocumentInput)entity;

            // ------------------------- Do Real Process With One DC or More ---------------------------------

            ICustomers customers = (ICustomers)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.CustomerInformation, "Customers");
            customers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            customers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            customers.Fill();
            // Debug.Assert only checks in debug builds; the next line takes the first match
            // whatever the count, and throws if the filter found none.
            Debug.Assert(customers.Count == 1, "Should be just one customer");
            ICustomer customer = customers[0];
            bool isDocumentDeleted = customer.DeleteRelatedDocument(input.CusRelatedDocumentId);

            AddModOperHelper.SetAddModOper(customers, input);

            // The non-short-circuit &= means Save runs even when the delete returned false; the
            // output is true only if both succeed, e.g. a delete of true and a save of false gives
            // false.
            isDocumentDeleted &= customers.Save();

            return new DeleteCusRelatedDocumentOutput() { IsDocumentDeleted = isDocumentDeleted };
        }
    }
}

/*
 * Returns the preferred communication methods of one customer, looked up by master and sub
 * customer id, as code and description pairs. When no customer matches, an empty list is returned
 * instead of an error.
 */
using System.Data.Objects.DataClasses;
using System.Diagnostics;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetCusCommunicationMethodList : IServiceOperationManager
    {
        
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetCusCommunicationMethodListInput)entity;

            var customers = (ICustomers)Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                NamespaceEnum.CustomerInfo, "Customers");

            customers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            // Both ids are applied as string filters, with SubCustomerId converted through
            // ToString.
            customers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            customers.Fill();
            // The assert only runs in debug builds; in release, no match gives an empty list
            // and several matches use the first.
            Debug.Assert(customers.Count == 1, "Should be just one customer");
            if (customers.Count == 0)
            {
                // An empty collection rather than null, so callers can iterate the result without
                // a check.
                return new GetCusCommunicationMethodListOutput
                {
                    CommunicationMethodList = new EntityCollection<CusCommunicationMethodInfo>()
                };
            }
            var customer = customers[0];

            var collection = new EntityCollection<CusCommunicationMethodInfo>();
            // Entries are copied in the order PreferredCommMethodCodeList yields them, and only
            // Code and Description are kept.
            foreach (CALNENIX.API.Core.CodeEntry item in customer.PreferredCommMethodCodeList)
            {
                var comMethod = new CusCommunicationMethodInfo
                {
                    Code = item.Code, 
                    Description = item.Description
                };

                collection.Add(comMethod);
            }

            var bo = new GetCusCommunicationMethodListOutput
            {
                CommunicationMethodList = collection
            };

            return bo;
        }
    }
}

/*
 * Returns the preferred communication methods of one customer as code and description pairs.
 * DoProcess loads customers filtered by master and sub customer ID and takes the first match. It
 * copies each entry of that customer's PreferredCommMethodCodeList into a new collection, which is
 * wrapped in the output.
 */
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class GetCusCommunicationMethodList : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // Throws InvalidCastException if the entity is not a
            // GetCusCommunicationMethodListInput.
            GetCusCommunicationMethodListInput input = (GetCusCommunicationMethodListInput)(entity);

            // Get customer
            ICustomers customers = (ICustomers)CALNENIX.Global.GetCollection(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.Customer,
                "Customers");
            // Filters are added before Fill so the load is limited to this customer. The sub
            // customer ID is passed as a string.
            customers.Filter.Add("MasterCustomerId", input.MasterCustomerId);
            customers.Filter.Add("SubCustomerId", input.SubCustomerId.ToString());
            customers.Fill();
            // If no customer matches, the list is empty. If several match, only the first is used.
            if (customers.Count == 0)
            {
                // An empty collection is returned rather than null, so callers can enumerate the
                // result without a null check.
                return new GetCusCommunicationMethodListOutput
                                {
                                    CommunicationMethodList = new EntityCollection<CusCommunicationMethodInfo>()
                                };
            }
            ICustomer customer = customers[0];

            // Get communication method
            EntityCollection<CusCommunicationMethodInfo> communicationMethodList = new EntityCollection<CusCommunicationMethodInfo>();

            // Entries are copied in list order, and codes are not de-duplicated, unlike in
            // GetCurrencyCodes.
            foreach (CodeEntry codeEntry in customer.PreferredCommMethodCodeList)
            {
                CusCommunicationMethodInfo communicationMethodInfo = new CusCommunicationMethodInfo
                                           {
                                               Code = codeEntry.Code,
                                               Description = codeEntry.Description
                                           };
                communicationMethodList.Add(communicationMethodInfo);
            }

            // Build output
            GetCusCommunicationMethodListOutput output = new GetCusCommunicationMethodListOutput
                                                             {
                                                                 CommunicationMethodList = communicationMethodList
                                                             };

            return output;
        }
    }
}

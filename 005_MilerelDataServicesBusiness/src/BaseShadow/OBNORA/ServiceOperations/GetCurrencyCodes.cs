/*
 * Lists the distinct currency codes that the accounting helper returns for the e-commerce batch of
 * the configured organization and unit, each with its description.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System.Linq;
    using System.Data.Objects.DataClasses;
    using Milerel.Persistence;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Business.Base.Helpers.Helpers;

    class GetCurrencyCodes :IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetCurrencyCodesOutput output = new GetCurrencyCodesOutput();
            output.CurrencyCodes = new EntityCollection<GetCurrencyCodeOutput>();

            // The helper is queried with ProductHelpers.OrgId and OrgUnitId, the same organization
            // context the other operations use.
            AccountingBatchHelper helper = new AccountingBatchHelper();
            var validCurrencyCodes = helper.GetAllCurrencyCodesForECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

            foreach (var currencyCode in validCurrencyCodes)
            {
                // Duplicates are dropped by code and the first entry's description is kept, so two
                // rows for USD yield one output item. The check scans the collection built so far.
                if (output.CurrencyCodes.FirstOrDefault(x=> x.CurrencyCode == currencyCode.CurrencyCode) == null)
                    output.CurrencyCodes.Add(new GetCurrencyCodeOutput { CurrencyCode = currencyCode.CurrencyCode, Description = currencyCode.CurrencyDescription });
            }
            return output;
        }
    }
}

/*
 * Lists the distinct currency codes used for e-commerce accounting batches of the current
 * organization and unit, each with its description.
 */
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers.Helpers;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetCurrencyCodes : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var outPut = new GetCurrencyCodesOutput();
            // The output starts with an empty collection, so callers get an empty list rather than
            // null when no codes exist.
            outPut.CurrencyCodes = new System.Data.Objects.DataClasses.EntityCollection<GetCurrencyCodeOutput>();

            var accountingBatchHelper = new AccountingBatchHelper();
            var allCurrencyCodes = accountingBatchHelper.GetAllCurrencyCodesForECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);

            foreach (var currencyCode in allCurrencyCodes)
            {
                // Duplicates are skipped by a linear search of the output, so the first
                // description seen for a code is kept. For example, USD, EUR, USD yields USD and
                // EUR in that order.
                if(outPut.CurrencyCodes.FirstOrDefault(x => x.CurrencyCode == currencyCode.CurrencyCode) != null)
                {
                    continue;
                }
                outPut.CurrencyCodes.Add(new GetCurrencyCodeOutput()
                {
                    CurrencyCode = currencyCode.CurrencyCode,
                    Description = currencyCode.CurrencyDescription
                });
            }


            return outPut;
        }
    }
}

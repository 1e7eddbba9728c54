/*
 * Looks up the e-commerce accounts receivable batch for an organization and unit, and lists the
 * currency codes that batch allows. GetAllCurrencyCodesForECommerceBatch calls GetECommerceBatch
 * and passes on its null result. Callers can therefore tell an unavailable batch (null) from a
 * batch with no currency details (empty list).
 */
using System.Text;
using CALNENIX.API.AccountingInfo;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;


namespace Milerel.DataServices.Business.Base.Helpers.Helpers
{
    public class AccountingBatchHelper
    {
        public IARBatches GetECommerceBatch(string orgId, string orgUnitId )
        {
            IApplicationOrganizationUnits orgUnits;
            IARBatches arBatch = null;

            StringBuilder ex = new StringBuilder();

            orgUnits = ApplicationDataCache.get_ApplicationOrganizationUnits(orgId, orgUnitId);

            // Only the first organization unit is used; if none is cached, the method returns null
            // without creating a batch.
            if ((orgUnits.Count > 0) && (orgUnits[0] != null))
            {
                arBatch = (IARBatches)orgUnits[0].SetCurrentECommerceBatch();

                // Any validation issue makes the method return null, even though
                // SetCurrentECommerceBatch has already been called.
                if (arBatch.ValidationIssues.Count > 0)
                {
                    for ( int j= 0; j < arBatch.ValidationIssues.Count; j++ )
                    {
                        ex.Append(arBatch.ValidationIssues[j].Message);
                        ex.Append("<br/>");
                    }

                    return null;
                }
            }

            return arBatch;
        }



        public System.Collections.Generic.List<ValidCurrencyCodes> GetAllCurrencyCodesForECommerceBatch(string orgId, string orgUnitId  )
        {
            IARBatches arBatch = null;
            System.Collections.Generic.List<ValidCurrencyCodes> validCurrencyCodesList = new System.Collections.Generic.List<ValidCurrencyCodes>();

            arBatch = GetECommerceBatch(orgId, orgUnitId);

            if (arBatch==null)
                return null;

            // Details are read from the first batch only; each detail becomes one code and
            // description pair, in detail order.
            if ((arBatch.Count > 0) && (arBatch[0] != null))
            {
                if ((arBatch[0].Details.Count > 0))
                {
                    ValidCurrencyCodes validCurrencyCodes;

                    foreach (IARBatchDetail item in arBatch[0].Details)
                    {
                        validCurrencyCodes = new ValidCurrencyCodes();
                        validCurrencyCodes.CurrencyCode = item.CurrencyCode.Code;
                        validCurrencyCodes.CurrencyDescription = item.CurrencyCode.Description;
                        validCurrencyCodesList.Add(validCurrencyCodes);
                    }
                }
            }
            return validCurrencyCodesList;
        }



        
        /// <summary>
        /// Plain holder with public fields, both copied from a batch detail's currency code.
        /// </summary>
        public class ValidCurrencyCodes
        {
            public string CurrencyCode;
            public string CurrencyDescription;
        }

    }
}

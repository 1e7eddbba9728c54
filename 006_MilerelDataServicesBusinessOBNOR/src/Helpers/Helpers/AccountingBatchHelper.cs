/*
 * Sets the current e-commerce accounting batch on an organization unit and reads the currency
 * codes from that batch's detail records. GetAllCurrencyCodesForECommerceBatch relies on
 * GetECommerceBatch and passes on its null result.
 */
using System.Collections.Generic;
using System.Linq;
using System.Text;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.AccountingInfo;

namespace Milerel.DataServices.Business.OBNORA.Helpers.Helpers
{
    public class AccountingBatchHelper
    {
        /// <summary>
        /// Plain holder for one currency code and its description.
        /// </summary>
        public class ValidCurrencyCodes
        {
            public string CurrencyCode;
            public string CurrencyDescription;
            public ValidCurrencyCodes()
            { }
        }

        /// <summary>
        /// Uses only the first organization unit returned for orgId and orgUnitId. Returns null
        /// when no unit is found, and also when the batch it sets reports any validation issue.
        /// </summary>
        public IARBatches GetECommerceBatch(string orgId, string orgUnitId)
        {
            CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnits unitcoll;
            IARBatches returnBatch = null; 
            System.Text.StringBuilder errorList = new System.Text.StringBuilder();

            unitcoll = ApplicationDataCache.get_ApplicationOrganizationUnits(orgId, orgUnitId);

            if (unitcoll.Count > 0 && unitcoll[0] != null)
            {
                returnBatch = unitcoll[0].SetCurrentECommerceBatch();

                // Any validation issue makes the method return null instead of the batch.
                if (returnBatch.ValidationIssues.Count > 0)
                {
                    for (int x = 0; x < returnBatch.ValidationIssues.Count; x++)
                    {
                        errorList.Append(returnBatch.ValidationIssues[x].Message);
                        errorList.Append("<br/>");
                    }
                    return null;
                }
            }
            return returnBatch;
        }
        /// <summary>
        /// Returns null when no batch could be set. Otherwise it returns one entry per detail of
        /// the first batch, in detail order and without removing duplicates. The list is empty when
        /// the batch or its details are empty.
        /// </summary>
        public List<ValidCurrencyCodes> GetAllCurrencyCodesForECommerceBatch(string orgId, string orgUnitId)
        {
            IARBatches returnBatch = null;
            List<ValidCurrencyCodes> currencyCodes = new List<ValidCurrencyCodes>();
            returnBatch = GetECommerceBatch(orgId, orgUnitId);

            if (returnBatch == null)
                return null;

            if (returnBatch.Count > 0)
            {
                if (returnBatch[0] != null)
                {
                    if (returnBatch[0].Details.Count > 0)
                    {
                        foreach (IARBatchDetail detailRecord in returnBatch[0].Details)
                        {
                            ValidCurrencyCodes record = new ValidCurrencyCodes();
                            record.CurrencyCode = detailRecord.CurrencyCode.Code;
                            record.CurrencyDescription = detailRecord.CurrencyCode.Description;
                            currencyCodes.Add(record);
                        }
                    }
                }
            }

            return currencyCodes;
        }
    }
}

/*
 * Converts a list of amounts and returns one output entry for each amount that has a value,
 * holding the converted and formatted amount, the base value and code passed through, and the
 * target currency's code, symbol and precision. One conversion helper in a field is reused across
 * entries and rebuilt only when an entry's currency code changes.
 */
using System;
namespace Milerel.DataServices.Business.BaseShadow.Base.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers.Helpers;
    using Milerel.DataServices.Common.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.Persistence;
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Diagnostics.CodeAnalysis;
    using System.ServiceModel;
    using System.Web;
    internal class ConvertCurrencyAmountList : IServiceOperationManager
    {
        /// <summary>
        /// Null until the first entry is processed, and kept across loop iterations and across
        /// calls on the same instance.
        /// </summary>
        private WebCurrencyConversionHelper currencyConverter;

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ConvertCurrencyAmountListInput input = o as ConvertCurrencyAmountListInput;
            ConvertCurrencyAmountListOutput output = new ConvertCurrencyAmountListOutput();
            output.AmountList = new EntityCollection<ConvertCurrencyAmountOutput>();
    
    
            foreach (var amt in input.AmountList)
            {
                // For example, entries coded EUR, eur, USD build a helper for EUR, reuse it for
                // eur because the comparison ignores case, then build a new one for USD.
                if (currencyConverter == null || string.Compare(currencyConverter.UserCurrencyCode, amt.CurrencyCode, StringComparison.OrdinalIgnoreCase)  != 0)
                {
                    //input numbers are in base currency so create a conversion for them
                    currencyConverter = new WebCurrencyConversionHelper(amt.CurrencyCode);
                }
    
                // Entries without an AmountValue add nothing, so the output list can be shorter
                // than the input list.
                if (amt.AmountValue != null)
                {
                    decimal cnvtAmount = currencyConverter.ConvertToUserCurrency((decimal)amt.AmountValue, amt.BaseCurrencyCode);
    
                    output.AmountList.Add(new ConvertCurrencyAmountOutput()
                    {
                        AmountValue = cnvtAmount,
                        //pass thru base amount value
                        BaseAmountValue = amt.AmountValue,
                        BaseCurrencyCode = amt.BaseCurrencyCode,
                        //new currency
                        CurrencyCode = currencyConverter.CurrencyCode,
                        CurrencySymbol = currencyConverter.CurrencySymbol,
                        CurrencyPrecision = currencyConverter.CurrencyPrecision,
                        AmountFormattedValue = currencyConverter.FormatAmountValue(cnvtAmount)
                    });
                }
            }
    
            // An empty input list yields an output with an empty AmountList.
            return output;
        }
    }
}

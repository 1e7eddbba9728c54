/*
 * Converts, names and formats prices for one user's chosen currency against the organization's
 * base currency. The helper lazily creates its accounting batch helper and MultiCurrency objects
 * and decides once whether conversion from base applies. That decision needs the user code to be
 * non-empty, to differ from the base currency, and to be among the e-commerce batch's currency
 * codes. CurrencyCode, CurrencySymbol, CurrencyPrecision and the conversion methods all branch on
 * that cached decision. As a result, an instance keeps answering as it did on first use.
 */
using System;
using System.Linq;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Base.WebInfo;

namespace Milerel.DataServices.Business.Base.Helpers.Helpers
{
    public class WebCurrencyConversionHelper
    {
        private AccountingBatchHelper _accountingBatchHelper = null;
        private MultiCurrency _multyCurrency = null;
        private IApplicationCurrency _userCurrency = null;
        /// <summary>
        /// Null until the first read of ConvertFromBaseIsNeeded; the result is then computed once
        /// and reused.
        /// </summary>
        private bool? _convertFromBaseIsNeeded = null;
        private readonly string _userCurrencyCode = null;

        public WebCurrencyConversionHelper(string userCurrencyCode)
        {
            _userCurrencyCode = userCurrencyCode;
        }

        protected bool ConvertFromBaseIsNeeded
        {
            get
            {
                // Example: user code "EUR" with base "USD" gives true when EUR is in the batch's
                // codes. An empty user code, a code equal to the base, or a code missing from the
                // batch gives false, and every member then answers in base currency.
                if (!_convertFromBaseIsNeeded.HasValue)
                    _convertFromBaseIsNeeded = !String.IsNullOrEmpty(UserCurrencyCode)
                                                && (String.Compare(UserCurrencyCode, MultyCurrency.BaseCurrency, StringComparison.OrdinalIgnoreCase) != 0)
                                                && IsUserCanUseCurrency(UserCurrencyCode);
                return _convertFromBaseIsNeeded.Value;
            }
        }

        protected bool IsUserCanUseCurrency(string currencyCode)
        {
            // The valid codes come from the e-commerce batch for the organization and unit in
            // ProductHelpers; matching ignores case.
            var validCodes = this.AccountingBatchHelper.GetAllCurrencyCodesForECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
            var currency = validCodes.FirstOrDefault(x => String.Compare(x.CurrencyCode, currencyCode, StringComparison.OrdinalIgnoreCase) == 0);
            return currency != null;
        }

        protected AccountingBatchHelper AccountingBatchHelper
        {
            get 
            {
                // Created on first use; the e-commerce batch is requested at that point, before
                // any currency codes are read from it.
                if (_accountingBatchHelper == null)
                {
                    _accountingBatchHelper = new AccountingBatchHelper();
                    _accountingBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
                }
                return _accountingBatchHelper;
            }
        }

        public MultiCurrency MultyCurrency
        {
            get
            {
                if (_multyCurrency == null)
                {
                    // Goes through the AccountingBatchHelper property, so the batch helper exists
                    // before MultiCurrency is built.
                    this.AccountingBatchHelper.GetECommerceBatch(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
                    _multyCurrency = new MultiCurrency(ProductHelpers.OrgId, ProductHelpers.OrgUnitId);
                }
                return _multyCurrency;
            }
        }

        public string CurrencyCode
        {
            get
            {
                // Without conversion, the base currency is the display currency.
                if (!ConvertFromBaseIsNeeded)
                    return MultyCurrency.BaseCurrency;

                if (_userCurrency != null)
                    return _userCurrency.CurrencyCode;

                // The looked-up currency is cached in _userCurrency, which CurrencySymbol shares.
                // An unknown code leaves it null, so the lookup is retried on the next read and an
                // empty string is returned each time.
                _userCurrency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.Currency(UserCurrencyCode);
                if (_userCurrency != null)
                    return _userCurrency.CurrencyCode;
                return string.Empty;
            }
        }

        public string CurrencySymbol
        {
            get
            {
                if (!ConvertFromBaseIsNeeded)
                    return MultyCurrency.BaseCurrencySymbol;

                if (_userCurrency != null)
                    return _userCurrency.CurrencySymbol;

                _userCurrency = CALNENIX.API.CachedApplicationData.ApplicationDataCache.Currency(UserCurrencyCode);
                if (_userCurrency != null)
                    return _userCurrency.CurrencySymbol;
                return string.Empty;
            }
        }

        public int CurrencyPrecision
        {
            get
            {
                var currencyCode = UserCurrencyCode;
                if (!ConvertFromBaseIsNeeded)
                    currencyCode = MultyCurrency.BaseCurrency;

                // Only the exact, case-sensitive code "JPY" gets zero decimals; all other
                // currencies get two.
                if (currencyCode == "JPY")
                    return 0;

                return 2;
            }
        }

        public string UserCurrencyCode
        {
            get
            {
                return _userCurrencyCode;
            }
        }

        public decimal ConvertToUserCurrency(decimal price, string priceCurrencyCode)
        {
            // A price already in the display currency is returned as is.
            if (String.Compare(priceCurrencyCode, CurrencyCode, StringComparison.OrdinalIgnoreCase) == 0)
                return price;
            // A price in a third currency goes to base first, then to the user currency. Example
            // with base USD and display EUR: a GBP price becomes USD, then EUR.
            if (String.Compare(priceCurrencyCode, MultyCurrency.BaseCurrency, StringComparison.OrdinalIgnoreCase) != 0)
                price = ConvertToBaseCurrency(price, priceCurrencyCode);

            return ConvertToUserCurrency(price);
        }

        public decimal ConvertToBaseCurrency(decimal price, string priceCurrencyCode)
        {
            if (String.IsNullOrEmpty(priceCurrencyCode) || String.Compare(priceCurrencyCode, MultyCurrency.BaseCurrency, StringComparison.OrdinalIgnoreCase) == 0)
                return price;

            // The rate is taken from base to the price currency for the server's current date. If
            // no rate is found, the price is returned unconverted.
            var exchangeRate = CALNENIX.API.CachedApplicationData.ApplicationDataCache.ExchangeRate(MultyCurrency.BaseCurrency, priceCurrencyCode, CALNENIX.Global.App.ServerDateTime.Date);
            if (exchangeRate == null)
            {
                return price;
            }
            // Dividing by the rate gives base currency; for example, 80 at a rate of 0.8 gives
            // 100, rounded by the base currency's rules.
            return CALNENIX.Common.Currency.Round(price / exchangeRate.Xrate, MultyCurrency.BaseCurrency);
        }

        public decimal ConvertToUserCurrency(decimal price)
        {
            // When no conversion applies, the base amount is already the display amount.
            if (!ConvertFromBaseIsNeeded) return price;
            return MultyCurrency.ConvertBaseAmount(price, this.UserCurrencyCode);
        }

        public string FormatAmountValue(decimal amountValue)
        {
            // Example in an en-US culture with symbol "$", precision 2 and code "USD": 1234.5
            // becomes "$1,234.50 USD". With an empty code, the trailing space is left out.
            return this.CurrencySymbol + amountValue.ToString(string.Format("n{0}", this.CurrencyPrecision)) + (!String.IsNullOrEmpty(this.CurrencyCode) ? " " : string.Empty) + this.CurrencyCode;
        }

        public bool IsBaseCurrencyPreferred()
        {
            // True whenever no conversion applies, since CurrencyCode then returns the base
            // currency itself.
            return string.Compare(this.CurrencyCode, this.MultyCurrency.BaseCurrency, StringComparison.OrdinalIgnoreCase) == 0;
        }
    }
}

/*
 * Converts each amount in an input list to a target currency and returns the converted, formatted
 * results as a new list. One conversion helper is cached and rebuilt only when an item's currency
 * code differs, ignoring case, from the cached helper's UserCurrencyCode.
 */
using System;
using System.Web;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
	internal class ConvertCurrencyAmountList : IServiceOperationManager
	{
		#region Variables
		/// <summary>
		/// Instance field, so a later DoProcess call reuses the last helper when the currency
		/// matches.
		/// </summary>
		WebCurrencyConversionHelper currencyConverter;
		#endregion

		#region IServiceOperationManager Members

		public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
		{
			// o must be a ConvertCurrencyAmountListInput, since the as cast yields null otherwise.
			var input = o as ConvertCurrencyAmountListInput;
			var output = new ConvertCurrencyAmountListOutput();
			output.AmountList = new System.Data.Objects.DataClasses.EntityCollection<ConvertCurrencyAmountOutput>();

			foreach (var item in input.AmountList)
			{
				// For items in EUR, eur, USD, one helper serves the first two and a new one is
				// built for the third.
				if (this.currencyConverter == null || string.Compare(this.currencyConverter.UserCurrencyCode, item.CurrencyCode, StringComparison.OrdinalIgnoreCase) != 0)
					this.currencyConverter = new WebCurrencyConversionHelper(item.CurrencyCode);

				// Items without a value add no entry, so the output list can be shorter than the
				// input.
				if (item.AmountValue.HasValue)
				{
					var amt1 = currencyConverter.ConvertToUserCurrency(item.AmountValue.Value, item.BaseCurrencyCode);
					output.AmountList.Add(new ConvertCurrencyAmountOutput()
					{
						AmountValue = amt1,
						BaseAmountValue = item.AmountValue,
						BaseCurrencyCode = item.BaseCurrencyCode,
						CurrencyCode = currencyConverter.CurrencyCode,
						CurrencySymbol = currencyConverter.CurrencySymbol,
						CurrencyPrecision = currencyConverter.CurrencyPrecision,
						AmountFormattedValue = currencyConverter.FormatAmountValue(amt1)
					});
				}
			}
			return output;
		}
		#endregion
	}
}

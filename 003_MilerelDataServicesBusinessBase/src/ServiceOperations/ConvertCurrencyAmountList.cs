using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class ConvertCurrencyAmountList : IServiceOperationManager
    {
        #region Service Operation Manager

        private Helpers.Helpers.WebCurrencyConversionHelper currencyConverter = null;

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            //initialize the input and output parameters
            var input = o as ConvertCurrencyAmountListInput;
            var output = new ConvertCurrencyAmountListOutput();
            output.AmountList = new EntityCollection<ConvertCurrencyAmountOutput>();

            //loop throught he passed input Amount objects
            foreach (var amountObj in input.AmountList)
            {
                //check if currency conversion helper is pointing to the currency code of this obj
                if (currencyConverter == null || String.Compare(currencyConverter.UserCurrencyCode, amountObj.CurrencyCode, StringComparison.OrdinalIgnoreCase) != 0)
                    //use a new helper that points to the currency of the object
                    currencyConverter = new Helpers.Helpers.WebCurrencyConversionHelper(amountObj.CurrencyCode);

                //if no input value then there is nothing to convert nor format, skip the object.
                if (amountObj.AmountValue.HasValue == false)
                    continue;

                //convert the input currency to the user currency
                var convertedVal = currencyConverter.ConvertToUserCurrency(amountObj.AmountValue.Value, amountObj.BaseCurrencyCode);

                //add a new converted object to the output list.
                output.AmountList.Add(new ConvertCurrencyAmountOutput()
                {
                    AmountValue = convertedVal,
                    BaseAmountValue = amountObj.AmountValue,
                    BaseCurrencyCode = amountObj.BaseCurrencyCode,
                    CurrencyCode = currencyConverter.CurrencyCode,
                    CurrencySymbol = currencyConverter.CurrencySymbol,
                    CurrencyPrecision = currencyConverter.CurrencyPrecision,
                    AmountFormattedValue = currencyConverter.FormatAmountValue(convertedVal),
                });
            }

            return output;
        }

        #endregion
    }
}

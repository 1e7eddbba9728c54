/*
 * Runs the historical orders stored procedure for a customer and returns the rows as product
 * marketing output. Sorting is optional: by date through a procedure parameter, or by price
 * through ProductHelpers.GenerateProductMarketing. Rate structures and currency fall back to
 * ProductHelpers defaults when empty.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.Persistence;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using CALNENIX.SqlObjects;
    using System.Data;

    class GetCusHistoricalOrder : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetCusHistoricalOrderInput input = (GetCusHistoricalOrderInput)o;

            IStoredProcedureRequest spRequest = ProductHelpers.GetDefaultProductMarketingSPRequest("OLS_GET_CUS_HISTORICAL_ORDERS", input.MasterCustomerID, input.SubCustomerID, input.TopCount);

            // SortBy is normalized: null becomes empty, then the value is lowercased and trimmed,
            // so " Date " matches date. Values other than date and price request no sort.
            string sortBy = (input.SortBy ?? string.Empty).ToLower().Trim();
            if (sortBy == "date")
            { 
                // SORT_RESULTS is added only for date sorting. Without it the procedure receives
                // no sort parameter.
                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("SORT_RESULTS", 1, ParameterDirection.Input)); 
            }

            //get rate structures
            string rateStructures;
            if (!string.IsNullOrEmpty(input.RateStructures))
            {
                rateStructures = input.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            //get currency
            string currencyCode;
            if (!string.IsNullOrEmpty(input.CurrencyCode))
            {
                currencyCode = input.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            // The final GenerateProductMarketing argument below is true only when SortBy
            // normalizes to price.
            QueryRequest queryRequest = new QueryRequest(spRequest, null);

            //execute query request
            Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput output = ProductHelpers.GenerateProductMarketing(queryRequest, currencyCode, rateStructures, (sortBy == "price" ? true : false));
            return output;
        }
    }
}

/*
 * Runs the customer historical-order stored procedure through the shared product-marketing path
 * and returns its ProductMarketingOutput. Unlike the related-product operation, no product id is
 * added. A sort of "date" sets SORT_RESULTS to 1, "price" instead turns on the price flag passed
 * to GenerateProductMarketing, and an empty currency or rate structure list falls back to the
 * ProductHelpers defaults.
 */
using CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetCusHistoricalOrder WebServiceOperation
    /// </summary>
    class GetCusHistoricalOrder : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput oOutput;
            GetCusHistoricalOrderInput input = (GetCusHistoricalOrderInput)o;
            IStoredProcedureRequest req = ProductHelpers.GetDefaultProductMarketingSPRequest(
                "OLS_GET_CUS_HISTORICAL_ORDERS", input.MasterCustomerID, input.SubCustomerID, input.TopCount);
            // Normalising first means "Date " or "DATE" still selects the procedure-side sort;
            // null is treated as no sort.
            string sortBy = (input.SortBy ?? string.Empty).ToLower().Trim();
            if (sortBy == "date")
            {
                req.InvocationParameters.Add(new StoredProcedureParameterItem("SORT_RESULTS", 1, System.Data.ParameterDirection.Input));
            }
            string rateStructure = string.IsNullOrEmpty(input.RateStructures) ?
                ProductHelpers.DefaultRateStructures : input.RateStructures;
            string currencyCode = string.IsNullOrEmpty(input.CurrencyCode) ?
                ProductHelpers.BaseCurrency : input.CurrencyCode;
            oOutput = ProductHelpers.GenerateProductMarketing(new QueryRequest(req), currencyCode, rateStructure, sortBy == "price");
            return oOutput;
        }
    }
}

/*
 * Fetches products related to one product through the shared product-marketing stored-procedure
 * path and returns them as a ProductMarketingOutput. ProductHelpers builds the default request
 * from the customer ids and top count. The product id and an optional procedure-side sort flag are
 * added to it, and GenerateProductMarketing then runs it with the resolved currency and rate
 * structures.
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
    /// Business class for GetBoughtThisBoughtThat WebServiceOperation
    /// </summary>
    class GetBoughtThisBoughtThat : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput oOutput;
            GetBoughtThisBoughtThatInput input = (GetBoughtThisBoughtThatInput)o;
            string spName = "OLS_GET_BOUGHT_THIS_BOUGHT_THAT";
            string masterCustomerId = input.MasterCustomerID;
            IStoredProcedureRequest req = ProductHelpers.GetDefaultProductMarketingSPRequest(spName,
                masterCustomerId, input.SubCustomerID, input.TopCount);
            req.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", input.ProductID, System.Data.ParameterDirection.Input));
            // Null becomes empty, and the value is lowercased and trimmed, so " Count " and
            // "COUNT" both match; any other value adds no SORT_RESULTS parameter.
            string sortBy = (input.SortBy ?? string.Empty).ToLower().Trim();
            if (sortBy == "count")
            {
                req.InvocationParameters.Add(new StoredProcedureParameterItem("SORT_RESULTS", 1, System.Data.ParameterDirection.Input));
            }
            string rateStructure = string.IsNullOrEmpty(input.RateStructures) ? 
                ProductHelpers.DefaultRateStructures : input.RateStructures;
            string currencyCode = string.IsNullOrEmpty(input.CurrencyCode) ?
                ProductHelpers.BaseCurrency : input.CurrencyCode;
            // The last argument is true only when sortBy is "price", so "count" and "price" cannot
            // both be in effect for one call.
            oOutput = ProductHelpers.GenerateProductMarketing(new QueryRequest(req), currencyCode, rateStructure, sortBy == "price");
            return oOutput;
        }
    }
}

/*
 * Returns "bought this, bought that" product marketing for one product. It builds the default
 * marketing stored-procedure request for OLS_GET_BOUGHT_THIS_BOUGHT_THAT, adds the product and
 * sort options, and passes the request to ProductHelpers.GenerateProductMarketing with a resolved
 * currency and rate-structure list.
 */
using System;
using CALNENIX.Enumerations;
using CALNENIX.SqlObjects;
using static CALNENIX.Global;
using System.Data;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.ServiceOperations.Common;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.OrderInfo;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetBoughtThisBoughtThat : IServiceOperationManager
    {
        #region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = (GetBoughtThisBoughtThatInput)o;
            string spName = "OLS_GET_BOUGHT_THIS_BOUGHT_THAT";
            // The customer's master id goes into the access-token argument of the default request
            // helper.
            string accessToken = input.MasterCustomerID;
            IStoredProcedureRequest request = ProductHelpers.GetDefaultProductMarketingSPRequest(spName, accessToken, input.SubCustomerID, input.TopCount);

            // Specific input parameters
            request.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", input.ProductID, ParameterDirection.Input));

            // Normalised so that " Count " and "COUNT" both match; a null SortBy becomes empty and
            // selects neither sort.
            string sortBy = (input.SortBy ?? string.Empty).ToLower().Trim();
            if (sortBy == "count")
            {
                // Only "count" adds SORT_RESULTS to the procedure call; "price" is instead passed
                // as the last argument of GenerateProductMarketing below.
                request.InvocationParameters.Add(new StoredProcedureParameterItem("SORT_RESULTS", 1, ParameterDirection.Input));
            }

            string rateStructures;
            string currencyCode;

            // When rate structures or currency are null or empty, the ProductHelpers defaults are
            // used instead.
            if (!string.IsNullOrEmpty(input.RateStructures))
            {
                rateStructures = input.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            if (!string.IsNullOrEmpty(input.CurrencyCode))
            {
                currencyCode = input.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            var output = ProductHelpers.GenerateProductMarketing(new QueryRequest(request, null), currencyCode, rateStructures, sortBy == "price");

            return output;
        }

        #endregion
    }
}

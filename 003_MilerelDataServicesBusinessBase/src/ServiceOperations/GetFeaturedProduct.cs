/*
 * Returns featured products by running the featured-products stored procedure with only the
 * default customer and top-count parameters from ProductHelpers. An empty RateStructures or
 * CurrencyCode is replaced by the helper defaults, and GenerateProductMarketing runs the query
 * with the price-sort flag off.
 */
using CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetFeaturedProduct WebServiceOperation
    /// </summary>
    class GetFeaturedProduct : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput oOutput;
            GetFeaturedProductInput input = (GetFeaturedProductInput)o;
            string spName = "OLS_GET_FEATURED_PRODUCTS";
            string masterCustomerId = input.MasterCustomerID;
            IStoredProcedureRequest req = ProductHelpers.GetDefaultProductMarketingSPRequest(spName,
                masterCustomerId, input.SubCustomerID, input.TopCount);
            // string.IsNullOrEmpty treats both null and "" as missing, so either selects
            // ProductHelpers.DefaultRateStructures; a whitespace-only string is passed through
            // unchanged.
            string rateStructure = string.IsNullOrEmpty(input.RateStructures) ?
                ProductHelpers.DefaultRateStructures : input.RateStructures;
            string currencyCode = string.IsNullOrEmpty(input.CurrencyCode) ?
                ProductHelpers.BaseCurrency : input.CurrencyCode;
            oOutput = ProductHelpers.GenerateProductMarketing(new QueryRequest(req), currencyCode, rateStructure, false);
            return oOutput;
        }
    }
}

/*
 * Returns content suggestions for a page by running a marketing stored procedure with the page's
 * tags as an extra input. The default request from ProductHelpers carries the customer and
 * top-count parameters, and PageTags is added under COMMA_DELIMITED_LIST_OF_PAGE_TAGS.
 * GenerateProductMarketing then builds the output with the resolved currency and rate structures
 * and with price sorting off.
 */
using CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetPageContentSuggested WebServiceOperation
    /// </summary>
    class GetPageContentSuggested : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput oOutput;
            GetPageContentSuggestedInput input = (GetPageContentSuggestedInput)o;
            string spName = "OLS_GET_PAGE_CONTENT_SUGGESTED";
            string masterCustomerId = input.MasterCustomerID;
            IStoredProcedureRequest req = ProductHelpers.GetDefaultProductMarketingSPRequest(spName,
                masterCustomerId, input.SubCustomerID, input.TopCount);
            // PageTags is sent as one string; the parameter name indicates tags joined by commas,
            // and no splitting or checking happens here.
            req.InvocationParameters.Add(new StoredProcedureParameterItem("COMMA_DELIMITED_LIST_OF_PAGE_TAGS", input.PageTags, System.Data.ParameterDirection.Input));
            string rateStructure = string.IsNullOrEmpty(input.RateStructures) ?
                ProductHelpers.DefaultRateStructures : input.RateStructures;
            string currencyCode = string.IsNullOrEmpty(input.CurrencyCode) ?
                ProductHelpers.BaseCurrency : input.CurrencyCode;
            oOutput = ProductHelpers.GenerateProductMarketing(new QueryRequest(req), currencyCode, rateStructure, false);
            return oOutput;
        }
    }
}

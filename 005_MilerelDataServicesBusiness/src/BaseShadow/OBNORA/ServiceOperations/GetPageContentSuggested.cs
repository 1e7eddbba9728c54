/*
 * Returns suggested marketing content for a set of page tags. A default product marketing stored
 * procedure request is built for the customer and top count, and a comma delimited page tag
 * parameter is added to it. Rate structures and currency fall back to ProductHelpers defaults when
 * the input leaves them null or empty. GenerateProductMarketing runs the request, and its result
 * entity is returned unchanged.
 */
using System.Web;
using System.Data;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Services;
using Milerel.Persistence;
using CALNENIX.SqlObjects;
using CALNENIX.Enumerations;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using ProductMarketingOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput; // 003's helpers answer with the Base model's entity
using CALNENIX.API.CommonInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// This is a service operation Implementation Class for GetPageContentSuggested Service operation
    /// </summary>
    internal class GetPageContentSuggested : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            const string SP_NAME = "OLS_GET_PAGE_CONTENT_SUGGESTED";
            var input = (GetPageContentSuggestedInput)o;
            // Supplies the customer ids and the top count; the page tags are added afterwards as
            // an extra input parameter.
            var optimizedInput = Business.Base.Helpers.ProductHelpers
                                .GetDefaultProductMarketingSPRequest(SP_NAME, input.MasterCustomerID, input.SubCustomerID, input.TopCount);
            optimizedInput.InvocationParameters.Add(
                new StoredProcedureParameterItem("COMMA_DELIMITED_LIST_OF_PAGE_TAGS",input.PageTags, ParameterDirection.Input));
            string rateStructures;
            // A null or empty value falls back to ProductHelpers.DefaultRateStructures, and
            // currency below follows the same rule with BaseCurrency.
            if (!string.IsNullOrEmpty(input.RateStructures))
                rateStructures = input.RateStructures;
            else
            {
                rateStructures = Business.Base.Helpers.ProductHelpers.DefaultRateStructures;
            }
            string currencyCode;
            if (!string.IsNullOrEmpty(input.CurrencyCode))
                currencyCode = input.CurrencyCode;
            else
            {
                currencyCode = Business.Base.Helpers.ProductHelpers.BaseCurrency;
            }
            // Currency and rate structures are passed to the helper separately rather than as
            // stored procedure parameters.
            ProductMarketingOutput outputTemp = Business.Base.Helpers.ProductHelpers.
                GenerateProductMarketing(new QueryRequest(optimizedInput), currencyCode, rateStructures,false);
            return outputTemp;
        }
    }
}

/*
 * Runs the OLS_GET_PROFILE_SUGGESTED stored procedure for a customer and turns its rows into
 * product marketing output. ProductHelpers builds the default marketing request from the customer
 * ids and top count, and this operation adds the roles list. GenerateProductMarketing then
 * executes the request with the chosen currency and rate structures. There is no try/catch, so
 * helper exceptions reach the caller unchanged.
 */
using System;
using System.Data;
using Milerel.Logging;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using ProductMarketingOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput; // 003's helpers answer with the Base model's entity
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetProfileSuggested : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput output;
            GetProfileSuggestedInput input = (GetProfileSuggestedInput)o;
            String QUERY = "OLS_GET_PROFILE_SUGGESTED";
            IStoredProcedureRequest request = ProductHelpers.GetDefaultProductMarketingSPRequest(QUERY, input.MasterCustomerID, input.SubCustomerID, input.TopCount);

            // Roles are passed exactly as the input holds them, null included, under the parameter
            // name COMMA_DELIMITED_LIST_OF_ROLES.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("COMMA_DELIMITED_LIST_OF_ROLES", input.Roles, ParameterDirection.Input));
            string rateStructures;
            string currencyCode;
            // Empty strings count as missing, so both "" and null fall back to the ProductHelpers
            // defaults for rate structures and currency.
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
            output = ProductHelpers.GenerateProductMarketing(new QueryRequest(request), currencyCode, rateStructures, false);
            return output;
        }
    }

}

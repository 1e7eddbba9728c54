/*
 * Fetches suggested products for a customer's roles by running the OLS_GET_PROFILE_SUGGESTED
 * stored procedure. The input is a GetProfileSuggestedInput rather than a product-based input. Its
 * Roles value is added to the default request that ProductHelpers builds from the customer IDs and
 * TopCount. Missing rate structures and currency take helper defaults, and
 * GenerateProductMarketing turns the query into the ProductMarketingOutput.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.EF.Model.Base.EFModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.API.Core;
using CALNENIX.API.Interfaces;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetProfileSuggested : IServiceOperationManager
    {
        #region Public/Internal Methods
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput returnObject;
            var inputObject = (GetProfileSuggestedInput)o;
            string procname = "OLS_GET_PROFILE_SUGGESTED";
            string masterCutomerId = inputObject.MasterCustomerID;
            IStoredProcedureRequest request;
            short? tempSubCustomerId = inputObject.SubCustomerID;
            // SubCustomerID is widened from short? to int?, and a null is kept as null rather than
            // becoming zero.
            int? subCustomerId = ((tempSubCustomerId == null) ? (int?)null : (int?)tempSubCustomerId);
            request = ProductHelpers.GetDefaultProductMarketingSPRequest(procname, masterCutomerId, subCustomerId, inputObject.TopCount);
            // Roles is passed through unchanged as the COMMA_DELIMITED_LIST_OF_ROLES parameter; it
            // is not split or checked here.
            request.InvocationParameters.Add(new StoredProcedureParameterItem("COMMA_DELIMITED_LIST_OF_ROLES", inputObject.Roles));
            string rateStructures;
            // When RateStructures is null or "", ProductHelpers.DefaultRateStructures is used;
            // CurrencyCode below falls back to BaseCurrency by the same test.
            if (!string.IsNullOrEmpty(inputObject.RateStructures))
            {
                rateStructures = inputObject.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            string currencyCode;
            if (!string.IsNullOrEmpty(inputObject.CurrencyCode))
            {
                currencyCode = inputObject.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            // The resolved currency and rate structures go to GenerateProductMarketing with the
            // wrapped request and a false flag, and the result is returned as is.
            returnObject = ProductHelpers.GenerateProductMarketing(new QueryRequest(request), currencyCode, rateStructures, false);
            return returnObject;
        }
        #endregion
    }
}

/*
 * Fetches up-sell product marketing for a customer and a product through the OLS_GET_UP_SELL
 * stored procedure. ProductHelpers supplies the base request from the customer IDs and TopCount,
 * and PRODUCT_ID is appended to it. Absent rate structures and currency are filled from helper
 * defaults before GenerateProductMarketing runs the query and builds the output.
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
    internal class GetUpSell : IServiceOperationManager
    {
        #region Public/Internal Methods
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput returnObject;
            var inputObject = (GetProductsByIDInput)o;
            string procname = "OLS_GET_UP_SELL";
            string masterCutomerId = inputObject.MasterCustomerID;
            IStoredProcedureRequest request;
            short? tempSubCustomerId = inputObject.SubCustomerID;
            // The short? SubCustomerID becomes an int? with null preserved; for example, 5 is
            // passed as 5 and a missing value as null.
            int? subCustomerId = ((tempSubCustomerId == null) ? (int?)null : (int?)tempSubCustomerId);
            request = ProductHelpers.GetDefaultProductMarketingSPRequest(procname, masterCutomerId, subCustomerId, inputObject.TopCount);
            request.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", inputObject.ProductID));
            string rateStructures;
            // A null or empty RateStructures value is replaced by
            // ProductHelpers.DefaultRateStructures, so the procedure output is never priced with a
            // blank structure list.
            if (!string.IsNullOrEmpty(inputObject.RateStructures ))
            {
                rateStructures = inputObject.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            string currencyCode;
            // An empty or null CurrencyCode likewise falls back to ProductHelpers.BaseCurrency.
            if (!string.IsNullOrEmpty(inputObject.CurrencyCode))
            {
                currencyCode = inputObject.CurrencyCode;
            } else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            // The request is wrapped in a QueryRequest and passed with the resolved currency, rate
            // structures and a false flag, and the helper's ProductMarketingOutput is returned.
            returnObject = ProductHelpers.GenerateProductMarketing(new QueryRequest(request), currencyCode, rateStructures,false);
            return returnObject;
        }
        #endregion
    }
}

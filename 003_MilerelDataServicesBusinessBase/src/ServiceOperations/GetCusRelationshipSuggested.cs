/*
 * Fetches suggested related products for a customer and a product through the
 * OLS_GET_CUS_RELATIONSHIP_SUGGESTED stored procedure. The default marketing request is built from
 * the customer IDs and TopCount, and PRODUCT_ID is then added as an extra parameter. Blank rate
 * structures and currency are replaced by ProductHelpers defaults before GenerateProductMarketing
 * runs the query.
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
    internal class GetCusRelationshipSuggested : IServiceOperationManager
    {
        #region Public/Internal Methods
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput returnObject;
            var inputObject = (GetProductsByIDInput)o;
            string procname = "OLS_GET_CUS_RELATIONSHIP_SUGGESTED";
            string masterCutomerId = inputObject.MasterCustomerID;
            IStoredProcedureRequest request;
            short? tempSubCustomerId = inputObject.SubCustomerID;
            // The nullable short is converted to a nullable int without losing null; for example,
            // 12 stays 12 and null stays null.
            int? subCustomerId = ((tempSubCustomerId == null) ? (int?)null : (int?)tempSubCustomerId);
            request = ProductHelpers.GetDefaultProductMarketingSPRequest(procname, masterCutomerId, subCustomerId, inputObject.TopCount);
            request.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", inputObject.ProductID));
            string rateStructures;
            // Both null and the empty string count as absent here, so the default rate structures
            // are used in either case.
            if (!string.IsNullOrEmpty(inputObject.RateStructures))
            {
                rateStructures = inputObject.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            string currencyCode;
            // The currency falls back to ProductHelpers.BaseCurrency in the same way when
            // CurrencyCode is null or empty.
            if (!string.IsNullOrEmpty(inputObject.CurrencyCode))
            {
                currencyCode = inputObject.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            // GenerateProductMarketing receives the request wrapped in a QueryRequest together
            // with the resolved currency and rate structures, and its result is returned directly.
            returnObject = ProductHelpers.GenerateProductMarketing(new QueryRequest(request), currencyCode, rateStructures, false);
            return returnObject;
        }
        
        #endregion
    }
}

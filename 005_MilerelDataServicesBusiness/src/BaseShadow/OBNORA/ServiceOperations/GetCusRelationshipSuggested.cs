/*
 * Fetches suggested related products for a customer and product by running the
 * OLS_GET_CUS_RELATIONSHIP_SUGGESTED stored procedure. The procedure's rows are priced and shaped
 * by ProductHelpers.GenerateProductMarketing.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System.Web;

    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Business.Base;
    using CALNENIX.API.ApplicationInfo;
    using CALNENIX.API.BusinessObjects;
    using CALNENIX.SqlObjects;
    using CALNENIX.Common;
    using System.Data;
    using CALNENIX.API.CartOrder;
    using System.Data.SqlClient;
    using CALNENIX.API.Core;
    using CALNENIX.API.WebInfo;
    using System.Data.Objects.DataClasses;
    using CALNENIX.API.CachedApplicationData;

    
    internal class GetCusRelationshipSuggested : IServiceOperationManager
    {
        #region Execute
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // This is a direct cast, so an entity of another type throws InvalidCastException
            // rather than returning null.
            GetProductsByIDInput input = (GetProductsByIDInput)o;
            string procedureName = "OLS_GET_CUS_RELATIONSHIP_SUGGESTED";
            string masterCustomerId = input.MasterCustomerID;
            // The default marketing request carries the customer ids and TopCount. The product id
            // is added to it next.
            IStoredProcedureRequest spRequest = ProductHelpers.GetDefaultProductMarketingSPRequest(procedureName, masterCustomerId,
                                                                                     input.SubCustomerID != null ?(int?)input.SubCustomerID:null, input.TopCount);
            spRequest.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("PRODUCT_ID", input.ProductID, ParameterDirection.Input));
            // An empty or null rate structure list falls back to
            // ProductHelpers.DefaultRateStructures.
            string RS = string.IsNullOrEmpty(input.RateStructures) ? ProductHelpers.DefaultRateStructures : input.RateStructures; ;
            // An empty currency falls back to the base currency.
            string CurrencyCode = string.IsNullOrEmpty(input.CurrencyCode) ? ProductHelpers.BaseCurrency : input.CurrencyCode;

            // The request is wrapped in a QueryRequest with a null second argument. The false flag
            // is passed through unchanged.
            var output = ProductHelpers.GenerateProductMarketing(new QueryRequest(spRequest,null), CurrencyCode,
                                                                    RS, false);
            return output;
        }



        #endregion
    }
}

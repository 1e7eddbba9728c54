/*
 * Runs the cross-sell stored procedure for one product and customer and turns its rows into a
 * product marketing result. A default marketing request comes from ProductHelpers and gets the
 * product ID added. Rate structures and currency fall back to defaults when empty. The request is
 * wrapped in a QueryRequest and passed to ProductHelpers.GenerateProductMarketing, whose output is
 * returned unchanged.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.Persistence;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using ProductMarketingOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput; // 003's helpers answer with the Base model's entity
    using CALNENIX.SqlObjects;
    using System.Data;
    class  GetCrossSell : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            string acsProc = "OLS_GET_CROSS_SELL";
            // The cast throws InvalidCastException if the entity is not a GetProductsByIDInput.
            GetProductsByIDInput input = (GetProductsByIDInput)o;
            string masterCustomerid = input.MasterCustomerID;
            int products = input.ProductID;
            int? topCount = input.TopCount;

            //get SPRequest
            IStoredProcedureRequest spRequest = ProductHelpers.GetDefaultProductMarketingSPRequest(acsProc, masterCustomerid, input.SubCustomerID, topCount);

            //add product(-s), or category(-ies)
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("PRODUCT_ID", products, ParameterDirection.Input));

            // get rate structures
            string rateStructures;
            // A null or empty RateStructures falls back to ProductHelpers.DefaultRateStructures;
            // any other string is passed on as given.
            if (!string.IsNullOrEmpty(input.RateStructures))
            {
                rateStructures = input.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            // get currency
            string currencyCode;
            // Currency uses the same fallback: null or empty means ProductHelpers.BaseCurrency.
            if (!string.IsNullOrEmpty(input.CurrencyCode))
            {
                currencyCode = input.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            // The last argument to GenerateProductMarketing below is always false here.
            // GetCusHistoricalOrder sets the same argument to true only when sorting by price.
            QueryRequest queryRequest = new QueryRequest(spRequest, null);

            //execute query request
            ProductMarketingOutput output = ProductHelpers.GenerateProductMarketing(queryRequest, currencyCode, rateStructures, false);
            return output;
        }
    }
}

/*
 * Returns featured products as product marketing output through OLS_GET_FEATURED_PRODUCTS. It
 * follows the same steps as the category lookup, without the category parameters. The default
 * product marketing request is built from the customer ids and top count, and
 * GenerateProductMarketing then runs it with the chosen currency and rate structures.
 */
using System;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using ProductMarketingOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput; // 003's helpers answer with the Base model's entity
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetFeaturedProduct : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput productMarketingOutput;

            GetFeaturedProductInput input = (GetFeaturedProductInput)o;

            string spName = "OLS_GET_FEATURED_PRODUCTS";
            var masterCustomerId = input.MasterCustomerID;
            // A null SubCustomerID is passed as null; otherwise the value is cast to int.
            var subCustomerId = input.SubCustomerID == null ? (int?)null : (int)input.SubCustomerID;
            var topCount = input.TopCount;
            IStoredProcedureRequest spReq = ProductHelpers.GetDefaultProductMarketingSPRequest(spName, masterCustomerId, subCustomerId, topCount);
            // Null or empty rate structures and currency fall back to the ProductHelpers defaults.
            var rateStructures = String.IsNullOrEmpty(input.RateStructures) ? ProductHelpers.DefaultRateStructures : input.RateStructures;
            var currencyCode = String.IsNullOrEmpty(input.CurrencyCode) ? ProductHelpers.BaseCurrency : input.CurrencyCode;

            productMarketingOutput = ProductHelpers.GenerateProductMarketing(new QueryRequest(spReq), currencyCode, rateStructures, false);

            return productMarketingOutput;
        }
    }
}

/*
 * Returns featured products for a category and sub-category as product marketing output. DoProcess
 * builds the default product marketing request for OLS_GET_FEATURED_CATEGORY from the customer ids
 * and top count, then adds the CATEGORY and SUB_CATEGORY parameters. It fills in default rate
 * structures and currency when the input leaves them empty and passes everything to
 * ProductHelpers.GenerateProductMarketing.
 */
using System;
using System.Data;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using ProductMarketingOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutput; // 003's helpers answer with the Base model's entity
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetFeaturedCategory : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductMarketingOutput productMarketingOutput;

            GetFeaturedCategoryInput input = (GetFeaturedCategoryInput)o;

            string spName = "OLS_GET_FEATURED_CATEGORY";
            var masterCustomerId = input.MasterCustomerID;
            // A null SubCustomerID stays null; any other value is cast to int before being passed
            // on.
            var subCustomerId = input.SubCustomerID == null ? (int?)null : (int)input.SubCustomerID;
            var topCount = input.TopCount;
            IStoredProcedureRequest spReq = ProductHelpers.GetDefaultProductMarketingSPRequest(spName, masterCustomerId, subCustomerId, topCount);
            // Category and sub-category are added after the default parameters and are passed as
            // given, whatever their value.
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("CATEGORY", input.Category, ParameterDirection.Input));
            spReq.InvocationParameters.Add(new StoredProcedureParameterItem("SUB_CATEGORY", input.SubCategory, ParameterDirection.Input));
            // Null or empty values fall back to ProductHelpers.DefaultRateStructures and
            // BaseCurrency. For example, a CurrencyCode of "" uses BaseCurrency.
            var rateStructures = String.IsNullOrEmpty(input.RateStructures) ? ProductHelpers.DefaultRateStructures : input.RateStructures;
            var currencyCode = String.IsNullOrEmpty(input.CurrencyCode) ? ProductHelpers.BaseCurrency : input.CurrencyCode;

            productMarketingOutput = ProductHelpers.GenerateProductMarketing(new QueryRequest(spReq), currencyCode, rateStructures, false);

            return productMarketingOutput;
        }
    }
}

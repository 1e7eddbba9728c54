/*
 * Fetches the products related to one product. DoProcess requires a ProductId, copies it to the
 * output, and passes it as a string to ProductHelpers.UpdateRelatedProducts with the input's rate
 * structures and base currency, falling back to ProductHelpers defaults when either is null. Any
 * exception, including the one thrown for a missing ProductId, is caught and rethrown through
 * ValidationHelpers.CreateException with the original exception text appended.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using System;
using System.Diagnostics;
using Milerel.Persistence;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Common.OperationContracts.UiCustomization;
using CALNENIX.Shared.MilerelCommon.Conversion;
using CALNENIX.Shared.MilerelCommon.Pricing;
using Milerel.DataServices.Business.Base.DataBaseHandler.Store;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetRelatedProductDetails : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr,
        BusinessEntity o)
        {
            _logger.Trace("Inside DoProcess - GetRelatedProductDetails :");
            var inputObj = (ProductRelationsInput)o;
            ProductRelationsOutput outputObj = new ProductRelationsOutput();
            try
            {
                if (inputObj.ProductId.HasValue)
                {
                    _logger.Trace("DoProcess - GetRelatedProductDetails : ProductId - {0}", inputObj.ProductId.GetValueOrDefault());
                    outputObj.ProductId = inputObj.ProductId;
                    _logger.Trace("DoProcess - GetRelatedProductDetails : Calling ProductHelpers.UpdateRelatedProducts()...");
                    outputObj.RelatedProducts = ProductHelpers.UpdateRelatedProducts(Convert.ToString(inputObj.ProductId.GetValueOrDefault()), inputObj.RateStructures ?? ProductHelpers.DefaultRateStructures, inputObj.BaseCurrency ?? ProductHelpers.BaseCurrency);
                }
                else
                {
                    throw ValidationHelpers.CreateException("DoProcess - GetRelatedProductDetails : Invalid input product id");
                }
            }
            catch (Exception ex)
            {
                // The message is the fixed prefix followed directly by ex.ToString(), with no
                // separator, so the original type, message and stack trace all end up in it.
                throw ValidationHelpers.CreateException("DoProcess - GetRelatedProductDetails : Error encountered while fetching related product details" + ex.ToString());                
            }
            return outputObj;
        }
        /// <summary>
        /// One static logger serves every instance; the Trace calls above record entry, the product
        /// id and the helper call.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
    }
}

/*
 * Returns the products related to one product, priced with the requested or default rate
 * structures and currency. DoProcess requires a product id, echoes it on the output and passes it
 * as a string to ProductHelpers.UpdateRelatedProducts. Every error, including a missing id, leaves
 * as a validation exception with the full exception text appended.
 */
using System;
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common;
using Milerel.Persistence;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using ProductRelationsOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationsOutput; // 003's helpers answer with the Base model's entity
using Milerel.DataServices.Business.Base.Helpers;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetRelatedProductDetails : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Inside DoProcess - GetRelatedProductDetails :");
            ProductRelationsInput ProductRelationsInput = (ProductRelationsInput)o;
            ProductRelationsOutput ProductRelationsOutput = new ProductRelationsOutput();

            try
            {
                if (ProductRelationsInput.ProductId.HasValue)
                {
                    _logger.Trace("DoProcess - GetRelatedProductDetails : ProductId - {0}", ProductRelationsInput.ProductId.GetValueOrDefault());
                    ProductRelationsOutput.ProductId = ProductRelationsInput.ProductId;

                    // The ?? fallbacks replace only null. An empty RateStructures or BaseCurrency
                    // string is passed through as is, unlike operations that test with
                    // IsNullOrEmpty.
                    _logger.Trace("DoProcess - GetRelatedProductDetails : Calling ProductHelpers.UpdateRelatedProducts()...");

                    //Call product marketing stored procedure
                    ProductRelationsOutput.RelatedProducts = ProductHelpers.UpdateRelatedProducts(Convert.ToString(ProductRelationsInput.ProductId.GetValueOrDefault()), ProductRelationsInput.RateStructures ?? ProductHelpers.DefaultRateStructures, ProductRelationsInput.BaseCurrency ?? ProductHelpers.BaseCurrency);

                }
                else
                {
                    // This throw is inside the try, so the catch below wraps it again and the
                    // caller sees it behind the "Error encountered" prefix.
                    throw ValidationHelpers.CreateException("DoProcess - GetRelatedProductDetails : Invalid input product id");
                }

                

            }
            catch (Exception ex)
            {
                string strException = "DoProcess - GetRelatedProductDetails : Error encountered while fetching related product details" + ex.ToString();
                throw ValidationHelpers.CreateException(strException);

            }
            return ProductRelationsOutput;
        }
    }

}

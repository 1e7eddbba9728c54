/*
 * Gets a product's listing details through ProductHelpers. The rate structures and currency code
 * fall back to helper defaults when the input leaves them empty. If the first lookup reports that
 * the product is redirected, the lookup runs once more for the redirect target. The result from
 * the target must succeed, and it is then returned marked as redirected with the target id.
 */
using Milerel.DataServices.Business.OBNORA.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.EF.Model.OBNORA.EntityModel;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation to process ProductDetail input and return ProductDetailOutput
    /// </summary>
    internal class GetProductListingDetail : IServiceOperationManager
    {
        /// <summary>
        /// Implements DoProcess interface of IServiceOperationManager
        /// </summary>
        /// <param name="StateMgr">IBocStateProvider</param>
        /// <param name="o">Input Entity (ProductListingDetailInput)</param>
        /// <returns>Output Entity (ProductListingDetailOutput)</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductListingDetailOutput productListingDetail = null;
            // A direct cast; any other entity type throws InvalidCastException.
            ProductListingDetailInput productListingDetailInput = (ProductListingDetailInput)o;
            string rateStructures;
            string currencyCode;

            // Both null and empty strings select the default, so an input of "" uses
            // ProductHelpers.DefaultRateStructures.
            if (!string.IsNullOrEmpty(productListingDetailInput.RateStructures))
            {
                rateStructures = productListingDetailInput.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            // An empty currency code likewise falls back to ProductHelpers.BaseCurrency.
            if (!string.IsNullOrEmpty(productListingDetailInput.CurrencyCode))
            {
                currencyCode = productListingDetailInput.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            // The same rate structures and currency are reused for the redirect lookup, so both
            // calls price the product in the same way.
            productListingDetail = ProductHelpers.GenerateProductListingDetail(
                                                    productListingDetailInput.ProductId, 
                                                    rateStructures, 
                                                    currencyCode);

            // IN Order to support faster routing, we would use SP for checking routing. Following code would just get the product Details information after routing.
            if (productListingDetail != null && productListingDetail.OperationResult == (int)ProductDetailOutputOperationResultCode.ProductRedirected)
            {
                // CHECK routing for product ID.        
                int productId = productListingDetail.RedirectProductID.Value;
                
                // Only one hop is made: if the target itself redirects, its result is not Success
                // and the check below throws.
                productListingDetail = ProductHelpers.GenerateProductListingDetail(
                                                       productId, 
                                                       rateStructures, 
                                                       currencyCode);

                // Any non-success result from the redirect target, including a further redirect,
                // is treated as a setup error.
                if (productListingDetail.OperationResult != (int)ProductDetailOutputOperationResultCode.Success)
                {
                    throw new BusinessException("Invalid redirect setup");
                }

                // Overrides the target's Success code so the caller sees that a redirect happened,
                // and puts back the target id read from the first result.
                productListingDetail.OperationResult = (int)ProductDetailOutputOperationResultCode.ProductRedirected;
                productListingDetail.RedirectProductID = productId;
            }

            return productListingDetail;
        }
    }
}

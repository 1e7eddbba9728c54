/*
 * Fetches the detail view of one product, defaulting rate structures and currency the same way the
 * listing operation does, and follows one level of redirect. When the first lookup answers 301
 * Moved Permanently, the redirect target is fetched instead and must answer 200 OK. Its result is
 * then marked 301 with the redirect id set, so the caller gets the target product and can tell
 * that a redirect happened.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Common.Exceptions;
    using Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using ProductListingDetailOutput = Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutput; // 003's helpers answer with the Base model's entity
    using Persistence;
    using System.Net;

    internal class GetProductListingDetail : IServiceOperationManager
    {
        /// <summary>
        /// This method perform ProductListingDetail service operation
        /// </summary>
        /// <param name="StateMgr">Represents the CALNENIX layer service state provider</param>
        /// <param name="o">Represents the product listing detail request</param>
        /// <returns>Returns the product listing detail response</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductListingDetailOutput result = null;
            var input = (ProductListingDetailInput)o;
            var rateStructures = string.Empty;
            var currencyCode = string.Empty;

            // A null or empty input value falls back to the helper's default rate structures.
            if (!string.IsNullOrEmpty(input.RateStructures))
            {
                rateStructures = input.RateStructures;
            }
            else
            {
                rateStructures = ProductHelpers.DefaultRateStructures;
            }

            // A null or empty currency code falls back to the helper's base currency.
            if (!string.IsNullOrEmpty(input.CurrencyCode))
            {
                currencyCode = input.CurrencyCode;
            }
            else
            {
                currencyCode = ProductHelpers.BaseCurrency;
            }

            // A null result from the helper skips the redirect handling and is returned as null.
            result = ProductHelpers.GenerateProductListingDetail(input.ProductId, rateStructures, currencyCode);

            if (result != null)
            {
                //Check if redirect is available
                if (result.OperationResult == (int)HttpStatusCode.MovedPermanently)
                {
                    // Reading Value throws if a 301 result carries no redirect product id.
                    var redirectProductId = result.RedirectProductID.Value;

                    //Get redirected product information
                    result = ProductHelpers.GenerateProductListingDetail(redirectProductId, rateStructures, currencyCode);

                    if (result.OperationResult != (int)HttpStatusCode.OK)
                    {
                        throw new BusinessException("Invalid redirect setup");
                    }

                    //Update result message
                    result.OperationResult = (int)HttpStatusCode.MovedPermanently;
                    result.RedirectProductID = redirectProductId;
                }

            }

            return result;
        }
    }
}

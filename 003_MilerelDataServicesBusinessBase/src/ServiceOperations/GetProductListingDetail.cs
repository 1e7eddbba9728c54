/*
 * Returns the detail for one product and follows a single redirect when that product points to
 * another. The first GenerateProductListingDetail call uses the requested id. If its
 * OperationResult is 301, the target product is loaded with the same rate structures and currency
 * and must come back as 200. It is then returned marked 301 with RedirectProductID set, so the
 * caller sees both the redirect and the target's data.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.ClassSupport.Business.ProductModule;
using CALNENIX.DataAccess;
using CALNENIX.DbUtility;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using System.Net;
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Business class for GetProductListingDetail WebServiceOperation
    /// </summary>
    class GetProductListingDetail : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            ProductListingDetailOutput oOutput = null;

            ProductListingDetailInput input = (ProductListingDetailInput)o;
            //stored list of rate structures.
            string rateStructure = string.IsNullOrEmpty(input.RateStructures) ? 
                ProductHelpers.DefaultRateStructures : input.RateStructures;
            string currencyCode = string.IsNullOrEmpty(input.CurrencyCode) ?
                ProductHelpers.BaseCurrency : input.CurrencyCode;

            oOutput = ProductHelpers.GenerateProductListingDetail(input.ProductId, rateStructure, currencyCode);

            // Only one hop is followed: if the target itself redirects, its 301 result fails the
            // OK check below and a BusinessException is thrown.
            if (oOutput != null && oOutput.OperationResult == (int)HttpStatusCode.MovedPermanently)
            {
                //Product has redirection URL
                int productId = oOutput.RedirectProductID.Value;
                oOutput = ProductHelpers.GenerateProductListingDetail(productId, rateStructure, currencyCode);
                if (oOutput.OperationResult != (int)HttpStatusCode.OK)
                {
                    throw new BusinessException("Invalid redirect setup");
                }
                // The target's own OK result is overwritten so the output reports the redirect
                // while carrying the target's data.
                oOutput.OperationResult = (int)HttpStatusCode.MovedPermanently;
                oOutput.RedirectProductID = productId;
            }
            return oOutput;
        }
    }
}

/*
 * Returns the links related to a product. DoProcess fetches them through ProductHelpers only when
 * the input has a ProductId and a non-empty SubsystemCode; otherwise the output has no links set.
 * An exception during the fetch is rethrown as a validation exception carrying the original
 * exception's full text.
 */
#region Using Directives
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;

    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.Persistence;
    using Milerel.Logging;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.DataServices.EF.Model;
 #endregion Using Directives

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetProductRelatedLinks : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Inside DoProcess - GetProductRelatedLinks : ");
            // This cast sits outside the try block, so a wrong input type throws
            // InvalidCastException without being wrapped.
            GetProductRelatedLinksInput input = (GetProductRelatedLinksInput)o;
            GetProductRelatedLinksOutput returnValue = new GetProductRelatedLinksOutput();

            try
            {
                if (input.ProductId.HasValue && !string.IsNullOrEmpty(input.SubsystemCode))
                {
                    _logger.Trace("Do Process - GetProductRelatedLinks : ProductId - {0}", input.ProductId.GetValueOrDefault());
                    // Unlike the related-files lookup, this lookup also receives SubsystemCode
                    // along with the product id.
                    returnValue.ProductRelatedLinks = ProductHelpers.GetRelatedLinksList(input.ProductId.Value, input.SubsystemCode);
                }
            }
            catch (Exception ex)
            {
                throw ValidationHelpers.CreateException("DoProcess - GetProductRelatedLinks : Error encountered while fetching product related links : " + ex.ToString());
            }
            return returnValue;
        }
    }
}

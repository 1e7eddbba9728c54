/*
 * Returns the files related to a product. DoProcess fetches the list through ProductHelpers only
 * when the input has a ProductId and a non-empty SubsystemCode; otherwise the output comes back
 * with no files set. An exception during the fetch is rethrown as a validation exception whose
 * message includes the original exception's full text.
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
    internal class GetProductRelatedFiles : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Inside DoProcess - GetProductRelatedFiles : ");
            // This cast sits outside the try block, so a wrong input type throws
            // InvalidCastException unwrapped.
            GetProductRelatedFilesInput input = (GetProductRelatedFilesInput)o;
            GetProductRelatedFilesOutput returnValue = new GetProductRelatedFilesOutput();

            try
            {
                if (input.ProductId.HasValue && !string.IsNullOrEmpty(input.SubsystemCode))
                {
                    _logger.Trace("Do Process - GetProductRelatedFiles : ProductId - {0}", input.ProductId.GetValueOrDefault());
                    // Only the product id is passed on; SubsystemCode just decides whether the
                    // call happens.
                    returnValue.ProductRelatedFiles = ProductHelpers.GetRelatedFilesList(input.ProductId.Value);
                }
            }
            catch (Exception ex)
            {
                throw ValidationHelpers.CreateException("DoProcess - GetProductRelatedFiles : Error encountered while fetching product related files : " + ex.ToString());
            }
            return returnValue;
        }
    }
}

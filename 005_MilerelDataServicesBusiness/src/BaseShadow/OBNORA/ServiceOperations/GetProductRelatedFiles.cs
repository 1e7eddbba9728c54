/*
 * Looks up the related files for one product and returns them in a Base-model output entity.
 * DoProcess casts the incoming entity to the OBNORA input and queries ProductHelpers only when a
 * product id is present and the subsystem code is non-empty. Otherwise it returns an output whose
 * ProductRelatedFiles is left unset. Any failure in the lookup is rethrown as a validation
 * exception carrying the full exception text.
 */
using System;
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using GetProductRelatedFilesOutput = Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedFilesOutput; // 003's helpers answer with the Base model's entity
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetProductRelatedFiles : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Inside DoProcess - GetProductRelatedFiles : ");
            GetProductRelatedFilesInput getProductRelatedFilesInput = (GetProductRelatedFilesInput)o;
            GetProductRelatedFilesOutput getProductRelatedFilesOutput = new GetProductRelatedFilesOutput();

            try
            {
                // Both values gate the lookup, but only the product id is passed to
                // GetRelatedFilesList; the subsystem code just has to be non-empty.
                if ((getProductRelatedFilesInput.ProductId.HasValue) && (!string.IsNullOrEmpty(getProductRelatedFilesInput.SubsystemCode)))
                {
                    _logger.Trace("Do Process - GetProductRelatedFiles : ProductId - {0}", getProductRelatedFilesInput.ProductId.GetValueOrDefault());
                    getProductRelatedFilesOutput.ProductRelatedFiles = ProductHelpers.GetRelatedFilesList(getProductRelatedFilesInput.ProductId.Value);
                }

            }
            catch (Exception ex)
            {
                string strException = "DoProcess - GetProductRelatedFiles : Error encountered while fetching product related files : " + ex.ToString();
                throw ValidationHelpers.CreateException(strException);

            }
            return getProductRelatedFilesOutput;
        }
    }

}

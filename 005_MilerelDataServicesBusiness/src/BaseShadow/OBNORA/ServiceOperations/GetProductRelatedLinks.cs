/*
 * Looks up the related links for one product, keyed by product id and subsystem code, and returns
 * them in a Base-model output entity. The lookup runs only when the id has a value and the code is
 * non-empty; otherwise the output comes back with ProductRelatedLinks unset. Errors from the
 * helper are turned into a validation exception whose message embeds the caught exception.
 */
using System;
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using GetProductRelatedLinksOutput = Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedLinksOutput; // 003's helpers answer with the Base model's entity
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetProductRelatedLinks : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Trace("Inside DoProcess - GetProductRelatedLinks : ");
            GetProductRelatedLinksInput getProductRelatedLinksInput = (GetProductRelatedLinksInput)o;
            GetProductRelatedLinksOutput getProductRelatedLinksOutput = new GetProductRelatedLinksOutput();

            try
            {
                // Unlike the related-files operation, the subsystem code is used twice here: it
                // gates the call and is also handed to GetRelatedLinksList.
                if ((getProductRelatedLinksInput.ProductId.HasValue) && (!string.IsNullOrEmpty(getProductRelatedLinksInput.SubsystemCode)))
                {
                    _logger.Trace("Do Process - GetProductRelatedLinks : ProductId - {0}", getProductRelatedLinksInput.ProductId.GetValueOrDefault());
                    getProductRelatedLinksOutput.ProductRelatedLinks = ProductHelpers.GetRelatedLinksList(getProductRelatedLinksInput.ProductId.Value, getProductRelatedLinksInput.SubsystemCode);
                }
            }
            catch (Exception ex)
            {
                // ex.ToString() includes the exception type, message and stack trace, so the
                // rethrown message carries all of them after the fixed prefix.
                string strException = "DoProcess - GetProductRelatedLinks : Error encountered while fetching product related links : " + ex.ToString();
                throw ValidationHelpers.CreateException(strException);

            }
            return getProductRelatedLinksOutput;
        }
    }

}

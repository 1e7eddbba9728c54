/*
 * Produces session-product details for a customer's selected products in a non-JSON serialized
 * form. It refuses JSON requests, builds a stored-procedure request from the selected products,
 * qualified rate structures, customer and daily-product flag, runs it through MeetingHelper, and
 * wraps a non-null result in MtgRegCustomerSessionProductListOutputSerializer.
 */
using System;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using Milerel.Logging;

namespace Milerel.DataServices.Business.BaseShadow.Base.ServiceOperations
{
    /// <summary>
    /// Implementation class for MtgRegCustomerSessionProductList
    /// </summary>
    internal class MtgRegCustomerSessionProductList : IServiceOperationManager
    {
        #region Private Fields

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion

        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider provider, BusinessEntity entity)
        {
            // The content type is read from the current HTTP request, and any value containing
            // application/json, in any letter case, is refused.
            var contentType = System.Web.HttpContext.Current.Request.ContentType;
            if (!string.IsNullOrEmpty(contentType) && contentType.ToLower().Contains("application/json"))
                throw new BusinessException("JSON format is not supported for the Service Operation and Entity output");

            MtgRegCustomerSessionProductListOutput output = null;
            _logger.Trace("MtgRegCustomerSessionProductList called");

            MtgRegCustomerSessionProductListInput input = (MtgRegCustomerSessionProductListInput)entity;

            output = null;
            // IsDailyProductSelected must hold a value, because reading Value from a null nullable
            // throws InvalidOperationException.
            IStoredProcedureRequest sp = MeetingHelper.GetSesionDetailsForCustomerRequest(input.CustomerSelectedProducts, input.QualifiedRateStructures, input.MasterCustomerID, input.SubCustomerID, input.IsDailyProductSelected.Value);
            output = MeetingHelper.GetSesionDetailsForCustomer(new QueryRequest(sp, null), input.QualifiedRateStructures, input.CurrencyCode);
            // A null result is passed back as null rather than as an empty serializer.
            if (output == null)
            {
                _logger.Trace("MtgRegCustomerSessionProductList returned no result");
                return null;
            }

            return new Milerel.DataServices.Business.Base.DTOs.MtgRegCustomerSessionProductListOutputSerializer(output);
        }

    }
}

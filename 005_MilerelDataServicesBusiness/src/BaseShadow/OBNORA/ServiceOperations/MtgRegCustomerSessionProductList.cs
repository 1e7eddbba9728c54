/*
 * Returns the session product details of a meeting registration and rejects any request sent with
 * a JSON content type. The input's selected products, qualified rate structures, customer ids and
 * daily-selection flag build a stored-procedure request. Its result is read, together with the
 * qualified structures and the currency, into an output entity. A null result returns null;
 * otherwise the entity is converted to the base data-model type and wrapped in a serializer DTO.
 */
using System;
using System.Linq;
using System.Web;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using Milerel.DataServices.Common.Exceptions;
using Milerel.Logging;
using CALNENIX.DataAccess;
using CALNENIX.API.ApplicationInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class MtgRegCustomerSessionProductList : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {

            // Needs a current HTTP request. Lowercasing and a substring test reject variants such
            // as "Application/JSON; charset=utf-8".
            string contentType = HttpContext.Current.Request.ContentType;
            if (!string.IsNullOrEmpty(contentType) && contentType.ToLower().Contains("application/json"))
            {
                throw new BusinessException("JSON format is not supported for the Service Operation and Entity output");
            }

            MtgRegCustomerSessionProductListOutput output = null;
            _logger.Trace("MtgRegCustomerSessionProductList called");
            MtgRegCustomerSessionProductListInput request = (MtgRegCustomerSessionProductListInput)entity;
            output = null;
            // Reads IsDailyProductSelected.Value, so the input must carry that flag.
            var storedProcedure = MeetingHelper.GetSesionDetailsForCustomerRequest(request.CustomerSelectedProducts, request.QualifiedRateStructures, request.MasterCustomerID, request.SubCustomerID, request.IsDailyProductSelected.Value);
            output = MeetingHelper.GetSesionDetailsForCustomer(new CALNENIX.SqlObjects.QueryRequest(storedProcedure), request.QualifiedRateStructures, request.CurrencyCode);

            if (output == null)
            {
                _logger.Trace("MtgRegCustomerSessionProductList returned no result");
                return null;
            }

            return new Business.Base.DTOs.MtgRegCustomerSessionProductListOutputSerializer(output.As<Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListOutput>());
        }

    }
}

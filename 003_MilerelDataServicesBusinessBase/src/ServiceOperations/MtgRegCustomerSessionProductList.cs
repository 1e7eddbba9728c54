/*
 * Returns session and product details for a meeting-registration customer, wrapped in a
 * serializer. DoProcess rejects JSON requests first. It then has MeetingHelper build a request
 * from the selected products, qualified rate structures and customer ids, runs it with the
 * currency code, and returns null when nothing comes back.
 */
using System;
using System.Web;
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
  internal class MtgRegCustomerSessionProductList : IServiceOperationManager
  {
    private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

    public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
    {
      string contentType = HttpContext.Current.Request.ContentType;
      // The match is case-insensitive and looks for a substring, so "Application/JSON;
      // charset=utf-8" is also rejected.
      if (!string.IsNullOrEmpty(contentType) && contentType.ToLower().Contains("application/json"))
      {
        throw new BusinessException("JSON format is not supported for the Service Operation and Entity output");
      }

      MtgRegCustomerSessionProductListOutput output = null;
      _logger.Trace("MtgRegCustomerSessionProductList called");
      MtgRegCustomerSessionProductListInput input = (MtgRegCustomerSessionProductListInput)entity;
      output = null;
      // .Value requires IsDailyProductSelected to be set; a null flag throws
      // InvalidOperationException here.
      var request = MeetingHelper.GetSesionDetailsForCustomerRequest(input.CustomerSelectedProducts, input.QualifiedRateStructures, input.MasterCustomerID, input.SubCustomerID, input.IsDailyProductSelected.Value);
      output = MeetingHelper.GetSesionDetailsForCustomer(new QueryRequest(request, null), input.QualifiedRateStructures, input.CurrencyCode);

      if (output == null)
      {
        _logger.Trace("MtgRegCustomerSessionProductList returned no result");
        // No result is reported as a null return, not as an exception.
        return null;
      }

      return new MtgRegCustomerSessionProductListOutputSerializer(output);
    }
  }
}

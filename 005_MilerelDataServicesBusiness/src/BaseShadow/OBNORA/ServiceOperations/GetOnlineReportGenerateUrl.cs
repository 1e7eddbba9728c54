/*
 * Produces a report URL from the external report interface. The input's key and value pairs are
 * copied into a NameValueCollection and logged. The ReportType string then picks one of three
 * BusinessObjectsInterface calls, each given the organisation and unit from ProductHelpers. The
 * two WEBI calls also receive the user id and user data taken from the authenticated HTTP request.
 * Only the URL is returned, and the status text the call reports is only logged.
 */
using System;
using System.Collections.Specialized;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using CALNENIX.Enumerations;

using CALNENIX.ThirdPartyInterfaces;
using CALNENIX.API.CommonAPIs;
using Milerel.DataServices.Common.Helpers;
// ReSharper disable once CheckNamespace
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
// ReSharper disable once CheckNamespace

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// This is a service operation Implementation Class for GetOnlineReportGenerateUrl Service operation
    /// </summary>
    internal class GetOnlineReportGenerateUrl : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Debug("Inside GetOnlineReportGenerateUrl");
            var input = (GetOnlineReportGenerateUrlInput)o;
            // Starts from the caller's status and is passed by ref, so the chosen report call can
            // overwrite it; it is logged afterwards but is not part of the output.
            string status = input.Status;
            string url = string.Empty;
            string psmUserId = Utils.CurrentAuthenticatedUserFromHttpRequest;
            string psmUserData = Utils.CurrentAuthenticatedDataFromHttpRequest;
            var reportParams = new NameValueCollection();
            string reportType = input.ReportType;
            _logger.Debug("Report Parameters are :");
            _logger.Debug(string.Format("Report Name: {0}", input.ReportName));
            _logger.Debug(string.Format("Report Type: {0}", input.ReportType));
            _logger.Debug(string.Format("Organisation ID: {0}", ProductHelpers.OrgId));
            _logger.Debug(string.Format("Organisation Unit ID: {0}", ProductHelpers.OrgUnitId));
            _logger.Debug(string.Format("PSM USER ID: {0}", psmUserId));
            // The user data is never written to the log; only [hidden] or an empty string appears.
            _logger.Debug(string.Format("PSM USER Data: {0}", string.IsNullOrEmpty(psmUserData) ? string.Empty : "[hidden]"));
            foreach (var param in input.Params)
            {
                _logger.Debug(string.Format("{0}: {1}", param.ParamKey, param.ParamValue));
                // NameValueCollection.Add keeps a repeated key as one entry with several values
                // rather than replacing the earlier value.
                reportParams.Add(param.ParamKey, param.ParamValue);
            }
            _logger.Debug("Calling the report...");
            // Matching is exact and case sensitive; any other ReportType skips every call, leaving
            // url empty and status as supplied.
            switch (reportType)
            {
                case "CRYSTAL":
                        url = BusinessObjectsInterface.OnlineReportGenerateURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, input.ReportName, reportParams, ref status);
                        break;
                case "WEBI-PDF":
                        // Unlike the CRYSTAL branch, both WEBI branches pass the authenticated
                        // user id and data through to the report call.
                        url = BusinessObjectsInterface.GenerateWebiReportURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, input.ReportName, reportParams, ref status, psmUserId, psmUserData);
                        break;
                case "WEBI-HTML":
                        url = BusinessObjectsInterface.GenerateWebiReportHTML(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, input.ReportName, reportParams, ref status, psmUserId, psmUserData);
                        break;
            }
            _logger.Debug(string.Format("Status return from Server:{0}", status));
            return new GetOnlineReportGenerateUrlOutput() { Url = url };
        }
    }
}

/*
 * Builds a report URL by passing the input's report name and parameters, together with the org ids
 * and the authenticated user from the HTTP request, to one of three BusinessObjectsInterface
 * methods chosen by ReportType. The input parameters are copied into a NameValueCollection. Status
 * is passed by reference, so the value logged afterwards is whatever the called method left in it.
 */
using System;
using System.Collections.Specialized;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.ThirdPartyInterfaces;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetOnlineReportGenerateUrl : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Debug("Inside GetOnlineReportGenerateUrl");

            // This is a direct cast, so a wrong entity type throws InvalidCastException.
            var inputPara = (GetOnlineReportGenerateUrlInput) o;
            var status = inputPara.Status;
            string url = string.Empty;
            var authenticatedUser = Utils.CurrentAuthenticatedUserFromHttpRequest;
            var authenticatedData = Utils.CurrentAuthenticatedDataFromHttpRequest;
            NameValueCollection inparam = new NameValueCollection();

            // Id can be CRYSTAL WEBI-HTML or WEBI-PDF. To identify BO4.1 report, select "CRYSTAL".
            var ReportType = inputPara.ReportType;
            _logger.Debug("Report Parameters are :");
            _logger.Debug(string.Format("Report Name: {0}", inputPara.ReportName));
            _logger.Debug(string.Format("Report Type: {0}", inputPara.ReportType));
            _logger.Debug(string.Format("Organisation ID: {0}", ProductHelpers.OrgId));
            _logger.Debug(string.Format("Organisation Unit ID: {0}", ProductHelpers.OrgUnitId));
            _logger.Debug(string.Format("PSM USER ID: {0}", authenticatedUser));
            // Only whether the authenticated data is present is logged, never its content.
            _logger.Debug(string.Format("PSM USER Data: {0}", string.IsNullOrEmpty(authenticatedData) ? "(none)" : "(provided)"));

            foreach (var para in inputPara.Params)
            {
                _logger.Debug(string.Format("{0}: {1}", para.ParamKey, para.ParamValue));
                // NameValueCollection.Add keeps repeated keys, combining their values under one
                // key rather than replacing the earlier one.
                inparam.Add(para.ParamKey, para.ParamValue);
            }

            
            _logger.Debug("Calling the report...");
            // The match is exact and case-sensitive. Any ReportType other than "CRYSTAL",
            // "WEBI-PDF" or "WEBI-HTML" makes no call, so the returned Url is empty and status
            // keeps its input value.
            switch (ReportType)
            {
                case "CRYSTAL":
                    // Only the "CRYSTAL" path omits the authenticated user and data arguments.
                    url = BusinessObjectsInterface.OnlineReportGenerateURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, inputPara.ReportName, inparam,
                        ref status);
                    break;
                case "WEBI-PDF":
                    url = BusinessObjectsInterface.GenerateWebiReportURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, inputPara.ReportName, inparam, ref status, authenticatedUser, authenticatedData);
                    break;
                case "WEBI-HTML":
                    url = BusinessObjectsInterface.GenerateWebiReportHTML(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, inputPara.ReportName, inparam,
                        ref status, authenticatedUser, authenticatedData);
                    break;
            }

            // The status logged here may have been changed by the report call through its ref
            // argument.
            _logger.Debug(string.Format("Status return from Server:{0}", status));

            // Only the URL is returned; the final status is logged but not included in the output.
            var result = new GetOnlineReportGenerateUrlOutput { Url = url };
            return result;
        }
    }
}

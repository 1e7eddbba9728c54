/*
 * Asks the BusinessObjectsInterface for the address of a named report. It returns that address in
 * a GetReportURLOutput, together with the interface's status and the organisation ids. A missing
 * name falls back to an empty string and a missing instance to false. There is no error handling,
 * so exceptions from the interface reach the caller.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common;
using Milerel.Persistence;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.ThirdPartyInterfaces;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetReportURL : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetReportURLInput getReportURLInput = (GetReportURLInput)o;

            string name = string.Empty;
            bool instance = false;
            string reportName = string.Empty;
            string reportPath = string.Empty;
            string status = string.Empty;
            string reportURL = string.Empty;


            if (!string.IsNullOrEmpty(getReportURLInput.Name))
            {
                name = getReportURLInput.Name;
            }
            if (getReportURLInput.Instance != null)
            {
                instance = getReportURLInput.Instance.Value;
            }

            reportURL = BusinessObjectsInterface.GenerateReportURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, name, instance, out reportName, out reportPath, out status);
            // An empty address triggers one more identical call. The out values, status included,
            // then come from that second call, and an empty address is returned if it is still
            // empty.
            if (string.IsNullOrEmpty(reportURL))
            {
                reportURL = BusinessObjectsInterface.GenerateReportURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, name, instance, out reportName, out reportPath, out status);
            }
            

            GetReportURLOutput getReportURLOutput = new GetReportURLOutput();

            // ReportURL is set twice, so the generated address is what the caller
            // receives, and Status holds the status from the interface.
            getReportURLOutput.ReportURL = reportPath;
            getReportURLOutput.Status = status;
            getReportURLOutput.ReportURL = reportURL;
            getReportURLOutput.OrgId = ProductHelpers.OrgId;
            getReportURLOutput.OrgUnitId = ProductHelpers.OrgUnitId;

            return getReportURLOutput;
        }


    }

}

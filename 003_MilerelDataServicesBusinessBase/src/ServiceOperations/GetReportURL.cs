/*
 * Asks BusinessObjectsInterface for a report URL by report name and returns it with the status
 * that call reports. If the first call gives back an empty URL, it is tried once more with the
 * same arguments. When both calls fail, the output's ReportURL carries the error message instead
 * of a URL. The organization and unit ids used for the call are echoed in the output.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Resources;
using CALNENIX.Enumerations;
using CALNENIX.ThirdPartyInterfaces;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetReportURL : IServiceOperationManager
    {
        /// <summary>
        /// Get the report URL
        /// </summary>
        /// <param name="StateMgr">BocStateProvider</param>
        /// <param name="o">The input object</param>
        /// <returns>GetReportURLOutput</returns>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetReportURLInput input = (GetReportURLInput)o;
            // Without a name or instance flag, the call is made with an empty name and false.
            string reportName = string.Empty;
            bool isInitialized = false;
            string status = string.Empty;
            string errorMessage = string.Empty;
            string resultMessage = string.Empty;
            string reportURL = string.Empty;

            if(!string.IsNullOrEmpty(input.Name))
            {
                reportName = input.Name;
            }

            if(input.Instance.HasValue)
            {
                isInitialized = input.Instance.Value;
            }

            // Status, error message and result message come back through the ref arguments.
            reportURL = BusinessObjectsInterface.GenerateReportURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, reportName, isInitialized, ref status, ref errorMessage, ref resultMessage);

            // If it is not successful, try it out one more time.
            if (string.IsNullOrEmpty(reportURL))
            {
                // The second call overwrites the status and messages from the first, so the output
                // reflects only the latest attempt.
                reportURL = BusinessObjectsInterface.GenerateReportURL(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, reportName, isInitialized, ref status, ref errorMessage, ref resultMessage);
            }

            GetReportURLOutput output = new GetReportURLOutput();

            output.ReportURL = reportURL;
            output.Status = status;
            // This assignment replaces the one two lines above, so ReportURL ends up as the URL
            // when one exists and otherwise as the error message.
            output.ReportURL = string.IsNullOrEmpty(reportURL) ? errorMessage : reportURL;
            output.OrgId = ProductHelpers.OrgId;
            output.OrgUnitId = ProductHelpers.OrgUnitId;

            return output;
        }
    }
}

/*
 * Fetches the calendar text for an ICS id by running the USP_ICS_FILE_CREATION stored procedure
 * and reading the CALENDAR_DATA column from the first returned row.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class DownloadICSFile
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public string GenerateICSFile(string icsid)
        {
            string icsData = string.Empty;
            _logger.Trace("Setting up SP Request for GenerateICSFile");
            IStoredProcedureRequest spRequest = new StoredProcedureRequest("USP_ICS_FILE_CREATION");
            spRequest.AddInputParam("IP_ICSID", icsid);
            _logger.Trace("End added all input params for SP");
            var request = new QueryRequest(spRequest);
            var queryResults = App.Execute(request);
            // A failed call, a missing data set or a result with no rows leaves the result as an
            // empty string instead of raising an error, and only the first row is read.
            if (queryResults.Success)
            {
                if (null != queryResults.DataSet && queryResults.DataSet.Tables.Count > 0 && queryResults.DataSet.Tables[0].Rows.Count > 0)
                    icsData = queryResults.DataSet.Tables[0].Rows[0]["CALENDAR_DATA"].GetNullAsEmptyString();
            }
            return icsData;
        }
    }
}

/*
 * Runs the USP_ICS_FILE_CREATION stored procedure for one ICS id and returns the CALENDAR_DATA
 * column of the first row of the first result table as a string. A failed call or an empty result
 * returns string.Empty.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System.Data;
using CALNENIX;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    public class DownloadICSFile
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        //Below adapter method will return output string 
        public string GenerateICSFile(string icsid)
        {
            string ICS = string.Empty;
                    _logger.Trace("Setting up SP Request for GenerateICSFile");

                var spRequest = new StoredProcedureRequest("USP_ICS_FILE_CREATION");
                
                
                    spRequest.AddInputParam("IP_ICSID", icsid);
               
               
                _logger.Trace("End added all input params for SP");
            var request = new QueryRequest(spRequest);
            var result = CALNENIX.Global.App.Execute(request);
            // Each check guards the next one, so a missing data set, table or row falls through to
            // the empty default.
            if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
            {
                ICS = ModExtensions.GetNullAsEmptyString(result.DataSet.Tables[0].Rows[0]["CALENDAR_DATA"]);
            }
            return ICS;
        }
    }
}

/*
 * Looks up the exhibitor product linked to a meeting product by running
 * usp_GetExhibitionProductForMeeting with the meeting product id. DoProcess reads only the first
 * row of the first result table. When the call fails or returns no rows, it returns an output with
 * no fields set.
 */
using System;
using System.Data;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.Enumerations;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    public class GetExhibitorProductForMeeting : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetExhibitorForMeetingProductInput entity = (GetExhibitorForMeetingProductInput)o;

            GetExhibitorForMeetingProductOutput output = new GetExhibitorForMeetingProductOutput();

            string SPName = @"usp_GetExhibitionProductForMeeting";
            IStoredProcedureRequest sp = GetSPRequest(SPName, entity.MeetingProductId);

            IQueryResult queryResult = CALNENIX.Global.App.Execute(sp);

            if (queryResult.Success && queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
            {
                var dataTable = queryResult.DataSet.Tables[0];
                var row = dataTable.Rows[0];

                // ProductID may be null in the row and then maps to a null ExhibitorProductId;
                // otherwise it is converted to int.
                output.ExhibitorProductId = row.IsNull("ProductID") ? (int?)null : Convert.ToInt32(row["ProductID"]);
                output.ParentProduct = (string)row["ParentProduct"];
                output.ProductCode = (string)row["ProductCode"];
            }

            return output;
        }

        /// <summary>
        /// Builds the request with a single input parameter, and a null meetingProductId is sent as
        /// 0.
        /// </summary>
        internal IStoredProcedureRequest GetSPRequest(string spName, long? meetingProductId)
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(
               new StoredProcedureParameterItem(
                       @"@MEETING_PRODUCT_ID",
                       (meetingProductId.HasValue ? meetingProductId.Value : 0),
                       ParameterDirection.Input));

            return spRequest;
        }
    }
}

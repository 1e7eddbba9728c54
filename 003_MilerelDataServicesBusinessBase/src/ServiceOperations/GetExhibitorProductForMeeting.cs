/*
 * Reads the exhibitor product linked to a meeting product by running the
 * usp_GetExhibitionProductForMeeting stored procedure. It copies the product id, parent product
 * and product code from the first row of the first table into the output. When the call fails or
 * returns no rows, an output with default values is returned instead of an error.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using CALNENIX;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.WebInfo;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.Enumerations;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class GetExhibitorProductForMeeting : IServiceOperationManager
    {
        #region Service Operation Manager

        static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetExhibitorForMeetingProductInput input = (GetExhibitorForMeetingProductInput)o;
            GetExhibitorForMeetingProductOutput output = new GetExhibitorForMeetingProductOutput();

            string sProcName = "usp_GetExhibitionProductForMeeting";
            IStoredProcedureRequest request;
            request = GetSPRequest(sProcName, input.MeetingProductId);
            var res = CALNENIX.Global.App.Execute(request);
            if (res.Success && res.DataSet.Tables.Count > 0 && res.DataSet.Tables[0].Rows.Count > 0)
            {
                DataTable oTable = res.DataSet.Tables[0];
                DataRow oRow = oTable.Rows[0];

                // ProductID may come back as a database null, which becomes a null id, while the
                // two string columns are cast directly.
                output.ExhibitorProductId = oRow.IsNull("ProductID") ? (int?)null : Convert.ToInt32(oRow["ProductID"]);
                output.ParentProduct = (String)oRow["ParentProduct"];
                output.ProductCode = (String)oRow["ProductCode"];
            }

            return output;
        }

        /// <summary>
        /// Builds a stored procedure request with one input parameter and leaves running it to the
        /// caller.
        /// </summary>
        internal IStoredProcedureRequest GetSPRequest(string spName, long? meetingProductId)
        {
            CALNENIX.SqlObjects.IStoredProcedureRequest spi =
                new CALNENIX.SqlObjects.StoredProcedureRequest(spName);
            spi.InvocationParameters.Add(
               new StoredProcedureParameterItem("@MEETING_PRODUCT_ID", meetingProductId.HasValue ? meetingProductId.Value : 0, ParameterDirection.Input));

            return spi;
        }
        #endregion

    }
}

/*
 * Fetches meeting session tracks by running the stored procedure usp_GetMeetingSessionTracks with
 * no parameters and turning each row of its first result table into a MeetingSessionTracks
 * contract. The provider and incoming entity are not read, so every call returns the same list for
 * the same database state.
 */
using System.Data;
using DataContracts = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Logging;
using Milerel.Persistence;
using Milerel.Persistence.Util;
using CALNENIX.Common.SearchSpec;
using static CALNENIX.Global;
using CALNENIX.Interfaces;
using CALNENIX.Shared;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    public class GetMeetingSessionTracks : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
           
            DataContracts.GetMeetingSessionTracksOutput sessionOutput = new DataContracts.GetMeetingSessionTracksOutput();
            
            IStoredProcedureRequest req = GetSPRequest("usp_GetMeetingSessionTracks");
            IQueryResult result = App.Execute(req);

            // If the call fails, or returns no tables or no rows, SessionTracks is never assigned
            // and the output goes back as the contract's constructor left it.
            if (result.Success && result.DataSet.Tables.Count > 0)
            {
                if (result.DataSet.Tables[0].Rows.Count > 0)
                {
                    DataTable dt = result.DataSet.Tables[0];                                

                    sessionOutput.SessionTracks = BuildSessionDatesList(dt);
                    
                }
            }
            return sessionOutput;

        }
        /// <summary>
        /// Builds a request that carries only the procedure name; no parameters are added.
        /// </summary>
        internal IStoredProcedureRequest GetSPRequest(string spName)
        {
            IStoredProcedureRequest req = new StoredProcedureRequest(spName);

            return req;
        }
        /// <summary>
        /// Maps rows in table order, one contract per row, reading only the Code and Description
        /// columns.
        /// </summary>
        internal System.Data.Objects.DataClasses.EntityCollection<DataContracts.MeetingSessionTracks> BuildSessionDatesList(DataTable dt)
        {
            System.Data.Objects.DataClasses.EntityCollection<DataContracts.MeetingSessionTracks> sessionDateList = new System.Data.Objects.DataClasses.EntityCollection<DataContracts.MeetingSessionTracks>();

            DataContracts.MeetingSessionTracks dataContract;

            foreach (DataRow dr in dt.Rows)
            {
                dataContract = new DataContracts.MeetingSessionTracks();
                // These are direct casts, so a DBNull Code or Description throws
                // InvalidCastException instead of yielding null.
                dataContract.TrackCode = (string)dr["Code"];
                dataContract.TrackName = (string)dr["Description"];               
                sessionDateList.Add(dataContract);
            }

            return sessionDateList;
        }
        
    }
}

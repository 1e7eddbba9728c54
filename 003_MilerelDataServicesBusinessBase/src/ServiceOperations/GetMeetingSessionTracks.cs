/*
 * Loads the list of session tracks as MeetingSessionTracks entities. DoProcess calls
 * usp_GetMeetingSessionTracks, and BuildSessionDatesList turns each row of the first result table
 * into an entity holding its code and name. SessionTracks is assigned only when the call succeeds
 * and that table has rows.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.OperationContracts.UiCustomization;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System.Data;
using System.Data.Objects.DataClasses;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class GetMeetingSessionTracks : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetMeetingSessionTracksOutput outputDataObject = new GetMeetingSessionTracksOutput();
            IStoredProcedureRequest storedProcedureRequest = GetSPRequest("usp_GetMeetingSessionTracks");
            var storedProcedureData = App.Execute(storedProcedureRequest);
            if (storedProcedureData.Success && storedProcedureData.DataSet.Tables.Count > 0 && storedProcedureData.DataSet.Tables[0].Rows.Count > 0)
            {
                DataTable dt = storedProcedureData.DataSet.Tables[0];
                outputDataObject.SessionTracks = BuildSessionDatesList(dt);
            }
            return outputDataObject;
        }

        internal IStoredProcedureRequest GetSPRequest(string spName)
        {
            // No parameters are added, so the procedure is invoked without any.
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);
            return request;
        }
        internal EntityCollection<MeetingSessionTracks> BuildSessionDatesList(DataTable dt)
        {
            EntityCollection<MeetingSessionTracks> x = new EntityCollection<MeetingSessionTracks>();
            MeetingSessionTracks tmpiSessionTracks = null;
            foreach (DataRow dr in dt.Rows)
            {
                tmpiSessionTracks = new MeetingSessionTracks();
                // Code maps to TrackCode and Description to TrackName; both are cast straight to
                // string, so a DBNull in either column throws InvalidCastException.
                tmpiSessionTracks.TrackCode = (string)dr["Code"];
                tmpiSessionTracks.TrackName = (string)dr["Description"];
                x.Add(tmpiSessionTracks);
            }
            return x;
        }
    }
}

/*
 * Lists a meeting's sessions for one search date, together with their tracks and presenters.
 * DoProcess sends the meeting product id and the date to usp_GetMeetingSessions, reads the session
 * count from the second result table, and builds sessions from the first table and tracks from the
 * third only when that count is positive. BuildSessionList maps each session row, turning flag
 * columns into booleans and formatting a start–end time string. It calls BuildSessionPresenterList
 * to attach the presenters from the fifth table whose ProductId matches; their names also feed the
 * SessionPresenters text and the search tags.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.OperationContracts.UiCustomization;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    public class GetMeetingSessions : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var inputDataObject = (GetMeetingSessionsInput)entity;
            // Both MeetingProductId and DateToSearch are read with .Value, so the input must carry
            // both.
            IStoredProcedureRequest storedProcedureRequest = this.GetStoredProcedureRequest("usp_GetMeetingSessions", inputDataObject.MeetingProductId.Value, inputDataObject.DateToSearch.Value);
            var storedProcedureData = App.Execute(storedProcedureRequest);
            var outputDataObject = new GetMeetingSessionsOutput();

            // The count comes from the RowsSelected column of the second table's first row; a
            // failed call, a missing data set or too few tables sets it to 0 instead.
            if (storedProcedureData.Success && storedProcedureData.DataSet != null && storedProcedureData.DataSet.Tables.Count > 2)
            {
                // First Table is query results
                // Thrid Table is track list
                // Fifth Table is presenters
                outputDataObject.SessionCount = (int)storedProcedureData.DataSet.Tables[1].Rows[0]["RowsSelected"];
            }
            else
            {
                outputDataObject.SessionCount = 0;
            }
            // Sessions and Tracks stay unset when the count is 0.
            if (outputDataObject.SessionCount > 0)
            {
                outputDataObject.Sessions = BuildSessionList(storedProcedureData.DataSet.Tables[0], storedProcedureData.DataSet.Tables[4], inputDataObject.MeetingProductId.Value);
                outputDataObject.Tracks = BuildTrackList(storedProcedureData.DataSet.Tables[2]);
            }

            return outputDataObject;
        }

        private IStoredProcedureRequest GetStoredProcedureRequest(string procedureName, long productId, DateTime dateToSearch)
        {
            IStoredProcedureRequest storedProcRequest = new StoredProcedureRequest(procedureName);
            storedProcRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_PRODUCT_ID", productId, ParameterDirection.Input));
            storedProcRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@DATETOSEARCH", dateToSearch, ParameterDirection.Input));
            return storedProcRequest;
        }
        private EntityCollection<MeetingSessionDates> BuildMeetingSessionDates(DataTable dtInput)
        {
            EntityCollection<MeetingSessionDates> x = new EntityCollection<MeetingSessionDates>();
            MeetingSessionDates tmpiSessionDates = null;
            foreach (DataRow dr in dtInput.Rows)
            {
                tmpiSessionDates = new MeetingSessionDates();
                tmpiSessionDates.SessionDate = (DateTime)dr["StartDate"];
                x.Add(tmpiSessionDates);
            }
            return x;
        }
        /// <summary>
        /// Turns each track row into a GetMeetingSessionTrackList, with Code as TrackCode and
        /// Description as TrackDescription, in row order.
        /// </summary>
        private EntityCollection<GetMeetingSessionTrackList> BuildTrackList(DataTable dtInput)
        {
            EntityCollection<GetMeetingSessionTrackList> x = new EntityCollection<GetMeetingSessionTrackList>();
            GetMeetingSessionTrackList tmpTrackList = null;
            foreach (DataRow dr in dtInput.Rows)
            {
                tmpTrackList = new GetMeetingSessionTrackList();
                tmpTrackList.TrackCode = (string)dr["Code"];
                tmpTrackList.TrackDescription = (string)dr["Description"];
                x.Add(tmpTrackList);
            }
            return x;
        }
        /// <summary>
        /// Builds one GetMeetingSessionsList per session row; meetingProductId is copied into each
        /// entry's MeetingId, and presenters are looked up per row by its own ProductId.
        /// </summary>
        private EntityCollection<GetMeetingSessionsList> BuildSessionList(DataTable dtInput, DataTable dtPresenters, long meetingProductId)
        {
            EntityCollection<GetMeetingSessionsList> x = new EntityCollection<GetMeetingSessionsList>();
            GetMeetingSessionsList tmpMeetingsList = null;
            // Flag columns are compared with the exact string "Y", so "y" or any other value reads
            // as false.
            String y = 'Y'.ToString();
            decimal tmpWaitListRemainingSpotsAvailable;
            DateTime sessionStartDateTime;
            DateTime sessionEndDateTime;
            string sessionStartTime;
            string sessionEndTime;
            System.Text.StringBuilder PresenterAsString;
            foreach (DataRow dr in dtInput.Rows)
            {
                tmpMeetingsList = new GetMeetingSessionsList();
                tmpMeetingsList.ProductId = (long)dr["ProductId"];
                tmpMeetingsList.SessionName = (string)dr["SessionName"];
                // CreateSessionDetailPage is false only for an exact "N"; any other value,
                // including "n", makes it true.
                if ((string)dr["CreateSessionDetailPage"] == "N")
                {
                    tmpMeetingsList.CreateSessionDetailPage = false;
                }
                else
                {
                    tmpMeetingsList.CreateSessionDetailPage = true;
                }
                sessionStartDateTime = (DateTime)dr["StartDateTime"];
                sessionEndDateTime = (DateTime)dr["EndDateTime"];
                tmpMeetingsList.SessionStartDateTime = sessionStartDateTime;
                tmpMeetingsList.SessionEndDateTime = sessionEndDateTime;
                tmpMeetingsList.MembersOnly = (string)dr["MembersOnly"] == y;
                // A null Track becomes an empty string instead of failing the cast.
                if (dr["Track"] != DBNull.Value)
                    tmpMeetingsList.SessionTrack = (string)dr["Track"];
                else
                    tmpMeetingsList.SessionTrack = string.Empty;
                tmpMeetingsList.SoldOut = (string)dr["SoldOut"] == y;
                tmpWaitListRemainingSpotsAvailable = (decimal)dr["WaitListRemaining"];
                // The explicit decimal-to-int cast truncates toward zero, so 3.7 remaining spots
                // become 3.
                tmpMeetingsList.WaitListRemaining = (int)tmpWaitListRemainingSpotsAvailable;
                tmpMeetingsList.Cancelled = (string)dr["Cancelled"] == y;
                tmpMeetingsList.AvailableForWaitList = (string)dr["AvailableForWaitList"] == y;
                tmpMeetingsList.SessionLocation = (string)dr["Location"];
                // LocationDesc is optional: the description is set only when the column exists and
                // holds a value, otherwise the property keeps its default.
                if (dr.Table.Columns.Contains("LocationDesc") && dr["LocationDesc"].IsDBNull() == false)
                {
                    tmpMeetingsList.SessionLocationDescription = (string)dr["LocationDesc"];
                }
                // "hh:mm tt" gives a zero-padded 12-hour time with the culture's AM/PM designator;
                // 9:05 and 14:30 under an English culture produce "09:05 AM - 02:30 PM".
                sessionStartTime = string.Format("{0:hh:mm tt}", sessionStartDateTime);
                sessionEndTime = string.Format("{0:hh:mm tt}", sessionEndDateTime);
                tmpMeetingsList.SessionStartEndTime = string.Format("{0} - {1}", sessionStartTime, sessionEndTime);
                PresenterAsString = new System.Text.StringBuilder();
                // A fresh builder per row collects only this session's presenter names, each with
                // a leading space, so presenters P1 and P2 give " P1 P2".
                BuildSessionPresenterList(tmpMeetingsList.SessionPresenterList, (long) dr["ProductId"], dtPresenters, ref PresenterAsString);
                tmpMeetingsList.SessionPresenters = PresenterAsString.ToString();
                // Tags are joined to the presenter text with no separator beyond that leading
                // space: tags "keynote" and presenters " P1" give "keynote P1". When SearchTags is
                // null the result is empty, even if there are presenters.
                tmpMeetingsList.SearchTags = dr.IsNull("SearchTags") ? "" : ((string)(dr["SearchTags"])) + (string.IsNullOrEmpty(tmpMeetingsList.SessionPresenters) ? string.Empty : tmpMeetingsList.SessionPresenters);
                tmpMeetingsList.RegistrationOpenDate = (DateTime)dr["RegistrationOpenDate"];
                tmpMeetingsList.RegistrationCloseDate = (DateTime)dr["RegistrationCloseDate"];
                // Like LocationDesc, PAGE_URL_MASK is read only when the column is present and not
                // null.
                if (dr.Table.Columns.Contains("PAGE_URL_MASK") && dr["PAGE_URL_MASK"].IsDBNull() == false)
                {
                    tmpMeetingsList.PageURLMask = (string)dr["PAGE_URL_MASK"];
                }
                tmpMeetingsList.MeetingId = meetingProductId;
                x.Add(tmpMeetingsList);
            }
            return x;
        }
        /// <summary>
        /// To Build Session Presenters List for a given Session
        /// </summary>
        private void BuildSessionPresenterList(EntityCollection<GetMeetingSessionPresenter> lstPresenter,
            long productid, DataTable dtPresenter, ref System.Text.StringBuilder PresenterAsString)
        {
            // Only presenter rows whose ProductId equals productid are kept, and nothing is added
            // when the presenter table is null or empty. Each match adds an entity to lstPresenter
            // and appends its name to the caller's builder.
            GetMeetingSessionPresenter tmpPresenter = null;
            if (dtPresenter != null && dtPresenter.Rows.Count > 0)
            {
                DataTable tempDtPresenter = dtPresenter.AsEnumerable()
                               .Where(p => p.Field<long>("ProductId") == productid)
                               .CopyToDataTableHandleNoRows();
                for (int i = 0; i <= tempDtPresenter.Rows.Count - 1; i++)
                {
                    var row = tempDtPresenter.Rows[i];
                    tmpPresenter = new GetMeetingSessionPresenter();
                    tmpPresenter.LabelName = Convert.ToString(row["PresenterName"]);
                    tmpPresenter.ProductId = productid;
                    tmpPresenter.MasterCustomerId = Convert.ToString(row["MASTER_CUSTOMER_ID"]);
                    tmpPresenter.SubCustomerId = Convert.ToInt16(row["SUB_CUSTOMER_ID"]);
                    // Unlike the session flags, this one is compared to "Y" ignoring case.
                    tmpPresenter.WebMobileDirectoryFlag = string.Equals(Convert.ToString(row["INCLUDE_IN_WEB_MOBILE_DIRECTORY_FLAG"]), "Y", StringComparison.InvariantCultureIgnoreCase);
                    lstPresenter.Add(tmpPresenter);
                    PresenterAsString.Append(" " + Convert.ToString(row["PresenterName"]));
                }
            }
        }
    }
}

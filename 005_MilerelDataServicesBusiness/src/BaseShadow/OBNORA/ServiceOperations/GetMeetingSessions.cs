/*
 * Returns the sessions of a meeting on a searched date, along with the meeting's tracks.
 * usp_GetMeetingSessions is run with the product id and the date. Sessions are built from table 0
 * with presenters drawn from table 4, the session count comes from table 1, and tracks come from
 * table 2. Each session row is mapped onto a GetMeetingSessionsList entity. Its presenters are
 * matched by product id, and their names are joined into a display string that is also appended to
 * the search tags.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Linq;
    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.EFGenerator;
    using CALNENIX.SqlObjects;
    using StoredProcedureRequest = CALNENIX.SqlObjects.StoredProcedureRequest;
    using Milerel.Persistence;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Business.Base.Helpers;
    using CALNENIX.API.WebInfo;
    using CALNENIX.API.CachedApplicationData;		
	using static CALNENIX.Global;
    using System.Data;
    using System.Text;
	using CALNENIX.API.CoreData;

    public class GetMeetingSessions : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetMeetingSessionsInput getMeetingSessionsInput = (GetMeetingSessionsInput)entity;
            var spName = "usp_GetMeetingSessions";
            // MeetingProductId and DateToSearch are read through .Value, so both must be supplied.
            var spRequest = this.GetStoredProcedureRequest(spName, getMeetingSessionsInput.MeetingProductId.Value,
                                                           getMeetingSessionsInput.DateToSearch.Value);
            IQueryResult result = App.Execute(spRequest);
            var getMeetingSessionsOutput = new GetMeetingSessionsOutput();

            // The count comes from the RowsSelected column of table 1's first row. A failed query,
            // a null DataSet or three or fewer tables all give a count of 0.
            if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 2)
            {
                getMeetingSessionsOutput.SessionCount = (int)result.DataSet.Tables[1].Rows[0]["RowsSelected"];
            }
            else
                getMeetingSessionsOutput.SessionCount = 0;
            // Sessions and Tracks are only filled when the count is positive; otherwise both are
            // left unset.
            if (getMeetingSessionsOutput.SessionCount > 0)
            {
                getMeetingSessionsOutput.Sessions = this.BuildSessionList(result.DataSet.Tables[0], result.DataSet.Tables[4],
                                                                          (long)getMeetingSessionsInput.MeetingProductId);

                    getMeetingSessionsOutput.Tracks = this.BuildTrackList(result.DataSet.Tables[2]);
            }

            return getMeetingSessionsOutput;
        }

        private IStoredProcedureRequest GetStoredProcedureRequest(string procedureName, long productId, DateTime dateToSearch)
        {
            IStoredProcedureRequest spr = new StoredProcedureRequest(procedureName);
            spr.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_PRODUCT_ID", productId, ParameterDirection.Input));
            // Both values go to the procedure as the input parameters @MEETING_PRODUCT_ID and
            // @DATETOSEARCH.
            spr.InvocationParameters.Add(new StoredProcedureParameterItem("@DATETOSEARCH", dateToSearch, ParameterDirection.Input));
            return spr;
        }
        /// <summary>
        /// One entity is made per row, keeping the full StartDate including its time, with no
        /// deduplication.
        /// </summary>
        private EntityCollection<MeetingSessionDates> BuildMeetingSessionDates(DataTable dtInput)
        {
            EntityCollection<MeetingSessionDates> lstTable = new EntityCollection<MeetingSessionDates>();
            MeetingSessionDates obj = null;
            foreach (DataRow item in dtInput.Rows)
            {
                obj = new MeetingSessionDates();
                obj.SessionDate = (DateTime)item["StartDate"];
                lstTable.Add(obj);
            }
            return lstTable;
        }
        /// <summary>
        /// Each track row's Code and Description columns become TrackCode and TrackDescription.
        /// </summary>
        private EntityCollection<GetMeetingSessionTrackList> BuildTrackList(DataTable dtInput)
        {
            EntityCollection<GetMeetingSessionTrackList> lstTrack = new EntityCollection<GetMeetingSessionTrackList>();
            GetMeetingSessionTrackList objTrack = null;
            foreach (DataRow item in dtInput.Rows)
            {
                objTrack = new GetMeetingSessionTrackList();
                objTrack.TrackCode = (string)item["Code"];
                objTrack.TrackDescription = (string)item["Description"];
                lstTrack.Add(objTrack);
            }
            return lstTrack;
        }
        /// <summary>
        /// Flag columns are compared exactly: "Y" flags are true only for uppercase Y, while
        /// CreateSessionDetailPage is true for anything but exactly "N".
        /// </summary>
        private EntityCollection<GetMeetingSessionsList> BuildSessionList(DataTable dtInput, DataTable dtPresenters, long meetingProductId)
        {
            EntityCollection<GetMeetingSessionsList> lstSessionList = new EntityCollection<GetMeetingSessionsList>();
            GetMeetingSessionsList obj = null;
            // msgYESFlag is "Y"; the comparisons below are case-sensitive, so "y" counts as false.
            string msgYESFlag = 'Y'.ToString();
            foreach (DataRow item in dtInput.Rows)
            {
                obj = new GetMeetingSessionsList();
                obj.ProductId = (long)item["ProductId"];
                obj.SessionName = (string)item["SessionName"];
                if ((string)item["CreateSessionDetailPage"] == "N")
                    obj.CreateSessionDetailPage = false;
                else
                    obj.CreateSessionDetailPage = true;
                DateTime rsStartDateTime = (DateTime)item["StartDateTime"];
                DateTime rsEndDateTime = (DateTime)item["EndDateTime"];
                obj.SessionStartDateTime = rsStartDateTime;
                obj.SessionEndDateTime = rsEndDateTime;

                obj.MembersOnly = ((string)item["MembersOnly"] == msgYESFlag ? true : false);
                if (item["Track"] != DBNull.Value)
                {
                    obj.SessionTrack = (string)item["Track"];
                }
                else
                {
                    obj.SessionTrack = string.Empty;

                }
                obj.SoldOut = ((string)item["SoldOut"] == msgYESFlag ? true : false);
                // The column is read as a decimal and truncated toward zero into an int, so 3.0
                // becomes 3 and 2.9 becomes 2.
                decimal waitListRemaining = (decimal)item["WaitListRemaining"];
                obj.WaitListRemaining = (int)waitListRemaining;
                obj.Cancelled = ((string)item["Cancelled"] == msgYESFlag ? true : false);
                obj.AvailableForWaitList = ((string)item["AvailableForWaitList"] == msgYESFlag ? true : false);
                obj.SessionLocation = (string)item["Location"];
                // LocationDesc is optional. When the column is absent or null,
                // SessionLocationDescription is not assigned.
                if (item.Table.Columns.Contains("LocationDesc") && !item["LocationDesc"].IsDBNull())
                {
                    obj.SessionLocationDescription = (string)item["LocationDesc"];
                }
                // The "hh:mm tt" format gives 12-hour times with the current culture's AM/PM
                // marker. Example: start 09:30 and end 14:00 give "09:30 AM - 02:00 PM".
                string strRsStartDateTime = string.Format("{0:hh:mm tt}", rsStartDateTime);
                string strResEndDateTime = string.Format("{0:hh:mm tt}", rsEndDateTime);
                obj.SessionStartEndTime = string.Format("{0} - {1}", strRsStartDateTime, strResEndDateTime);
                StringBuilder sbPresenter = new StringBuilder();
                // This fills obj.SessionPresenterList in place and appends each presenter name,
                // each preceded by a space, to sbPresenter.
                this.BuildSessionPresenterList(obj.SessionPresenterList, (long)item["ProductId"], dtPresenters, ref sbPresenter);
                obj.SessionPresenters = sbPresenter.ToString();
                // The conditional covers the whole concatenation: when SearchTags is null the
                // result is "", and presenters are not added. Otherwise the tags are followed by
                // the space-led presenter string, so "keynote" with presenters " P1 P2" gives
                // "keynote P1 P2".
                obj.SearchTags = item.IsNull("SearchTags") ? "" : (string) item["SearchTags"] + (string.IsNullOrEmpty(obj.SessionPresenters)?String.Empty:obj.SessionPresenters);
                obj.RegistrationOpenDate = (DateTime)item["RegistrationOpenDate"];
                obj.RegistrationCloseDate = (DateTime)item["RegistrationCloseDate"];
                // PAGE_URL_MASK is read only when the column exists and is non-null; otherwise
                // PageURLMask keeps its default.
                if (item.Table.Columns.Contains("PAGE_URL_MASK") && !item["PAGE_URL_MASK"].IsDBNull())
                {
                    obj.PageURLMask = (string)item["PAGE_URL_MASK"];
                }
                // MeetingId holds the meeting product that was requested, while ProductId holds
                // the session's own product.
                obj.MeetingId = meetingProductId;
                lstSessionList.Add(obj);
            }
            return lstSessionList;
        }

        /// <summary>
        /// Presenter rows are filtered to those whose ProductId equals the session's. Each match
        /// adds one GetMeetingSessionPresenter to the caller's collection and one space-prefixed
        /// name to PresenterAsString. Nothing is added when the table is null or has no rows.
        /// </summary>
        private void BuildSessionPresenterList(EntityCollection<GetMeetingSessionPresenter> lstPresenter, long productid, DataTable dtPresenter, ref StringBuilder PresenterAsString)
        {
            GetMeetingSessionPresenter objPresenter = null;
            if (dtPresenter != null && dtPresenter.Rows.Count > 0)
            {
                DataTable dtPresenterFiltered = dtPresenter.AsEnumerable().Where(p => p.Field<long>("ProductId") == productid).AsEnumerable().CopyToDataTableHandleNoRows();
                for (int i = 0; i <= dtPresenterFiltered.Rows.Count - 1; i++)
                {
                    DataRow dr = dtPresenterFiltered.Rows[i];
                    objPresenter = new GetMeetingSessionPresenter();
                    objPresenter.LabelName = Convert.ToString(dr["PresenterName"]);
                    objPresenter.ProductId = productid;
                    objPresenter.MasterCustomerId = Convert.ToString(dr["MASTER_CUSTOMER_ID"]);
                    objPresenter.SubCustomerId = Convert.ToInt16(dr["SUB_CUSTOMER_ID"]);
                    // Unlike the session flags, this "Y" test ignores case.
                    objPresenter.WebMobileDirectoryFlag = string.Equals(Convert.ToString(dr["INCLUDE_IN_WEB_MOBILE_DIRECTORY_FLAG"]), "Y", StringComparison.InvariantCultureIgnoreCase);
                    lstPresenter.Add(objPresenter);
                    PresenterAsString.Append(" " + Convert.ToString(dr["PresenterName"]));
                }
            }
        }
    }
}

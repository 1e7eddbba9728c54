/*
 * Returns a customer's agenda for one meeting by running a stored procedure that is expected to
 * return two tables. The first table lists appointments and the second holds current event
 * information. BuildResponse turns each appointment row into an agenda entry. For entries that are
 * not personal, it replaces the dates and location with values from the event table when a
 * matching row exists. Nothing is cached, and any failure is logged and rethrown.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class MobileGetMeetingAgenda : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// NoDataFound is set from the shape of the result alone. A successful call that returns
        /// two empty tables still gives an empty AgendaList with NoDataFound false.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var meetingAgendaOutput = new MobileGetMeetingAgendaOutput();
            var input = (MobileGetMeetingAgendaInput)o;
            try
            {
                IStoredProcedureRequest spRequest =
                            GetSPRequest("MOBILE2_GET_MEETING_AGENDA_LIST", input.MeetingID, input.MasterCustomerID, input.SubCustomerID);

                IQueryResult qRes = CALNENIX.Global.App.Execute(spRequest);

                // The second table is required as well, because BuildResponse reads event details
                // from it.
                if (qRes.Success && qRes.DataSet != null && qRes.DataSet.Tables.Count > 1)
                {
                    meetingAgendaOutput.AgendaList = BuildResponse(qRes.DataSet.Tables[0], qRes.DataSet.Tables[1]);
                    meetingAgendaOutput.NoDataFound = false;
                }
                else
                {
                    meetingAgendaOutput.NoDataFound = true;
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetMeetingAgenda' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetMeetingAgenda' Service Operation are :{1}=============================", Environment.NewLine, input.ToSerializedXml()));
                // The catch also covers conversion errors raised inside BuildResponse, which are
                // reported here together with the serialized input.
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            return meetingAgendaOutput;
        }

        /// <summary>
        /// A null meeting ID or sub customer ID is sent as 0, and the master customer ID is passed
        /// through unchanged.
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(string spName, long? meetingID,
                                                            string masterCustomerID, int? subCustomerID)
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MTG_ID",
                                                                                meetingID.HasValue ? meetingID.Value : 0,
                                                                                ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID",
                                                                              masterCustomerID,
                                                                              ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID",
                                                                               subCustomerID.HasValue ? subCustomerID.Value : 0,
                                                                               ParameterDirection.Input));
            return spRequest;
        }

        /// <summary>
        /// Creates exactly one agenda entry per appointment row, in row order, and uses the event
        /// table only to look up overrides.
        /// </summary>
        public EntityCollection<MobileMeetingAgenda> BuildResponse(DataTable dtMain, DataTable dtCurrentEventInfo)
        {
            EntityCollection<MobileMeetingAgenda> mobileMeetingAgendaList = new EntityCollection<MobileMeetingAgenda>();
            MobileMeetingAgenda agenda = null;
            DateTime startTime;
            long meetingPID;
            long sessionPID;

            foreach (DataRow row in dtMain.Rows)
            {
                agenda = new MobileMeetingAgenda();
                // The start time goes through its string form. A null or unparsable value makes
                // Convert.ToDateTime throw, which ends the whole call through DoProcess's catch.
                startTime = Convert.ToDateTime(row["APPOINTMENT_START_DATE_TIME"].ToString());

                agenda.ID = row["APPOINTMENT_ID"] != null ? Convert.ToString(row["APPOINTMENT_ID"]) : string.Empty;
                agenda.StartDate = startTime;
                // A null end time stays null instead of throwing, unlike the start time.
                agenda.EndDate = row["APPOINTMENT_END_DATE_TIME"] != DBNull.Value ? Convert.ToDateTime(row["APPOINTMENT_END_DATE_TIME"].ToString()) : (DateTime?) null;
                agenda.Description = row["APPOINTMENT_DESCRIPTION"].GetNullAsEmptyString();
                agenda.Location = row["SESSION_LOCATION"].GetNullAsEmptyString();
                agenda.SpeakerName = row["SPEAKER_NAME"].GetNullAsEmptyString();
                agenda.Title = row["APPOINTMENT_TITLE"].GetNullAsEmptyString();
                agenda.Type = row["APPOINTMENT_TYPE_CODE"].GetNullAsEmptyString();
                agenda.MeetingId = row["MEETING_PRODUCT_ID"].GetNullAsEmptyString();
                agenda.SessionID = row["SESSION_PRODUCT_ID"].GetNullAsEmptyString();

                // Non-numeric or empty meeting and session IDs count as 0, which decides which
                // lookup runs below.
                bool isSuccessful = long.TryParse(agenda.MeetingId, out meetingPID);
                if (!isSuccessful) meetingPID = 0;

                isSuccessful = long.TryParse(agenda.SessionID, out sessionPID);
                if (!isSuccessful) sessionPID = 0;
                

                // Personal appointments keep the values from their own row and never consult the
                // event table.
                if (agenda.Type != "PERSONAL")//Personal
                {
                    if (meetingPID > 0 && sessionPID > 0)
                    {
                        // Both IDs parsed as positive longs, so the filter holds plain numbers.
                        // Only the first matching row is used, and it supplies session dates and
                        // session location.
                        var row1 = dtCurrentEventInfo.Select(string.Format("MeetingPID={0} and SessionPID={1}", agenda.MeetingId, agenda.SessionID));
                        if (row1.Length > 0)
                        {
                            agenda.StartDate = row1[0]["SessionStartDate"] != DBNull.Value ? Convert.ToDateTime(row1[0]["SessionStartDate"].ToString()) : agenda.StartDate;
                            agenda.EndDate = row1[0]["SessionEndDate"] != DBNull.Value ? Convert.ToDateTime(row1[0]["SessionEndDate"].ToString()) : agenda.EndDate;
                            // Dates fall back to the values already set when the event row has
                            // nulls, but a null location clears it to an empty string.
                            agenda.Location = row1[0]["SessionLocation"] != DBNull.Value ? Convert.ToString(row1[0]["SessionLocation"]) : string.Empty;
                        }
                    }
                    else
                    {
                        // At least one ID is 0 here. For example, meeting "1001" with an empty
                        // session gives the filter "MeetingPID=1001 and SessionPID=0", and the
                        // match supplies meeting-level dates and location.
                        var row1 = dtCurrentEventInfo.Select(string.Format("MeetingPID={0} and SessionPID={1}", meetingPID, sessionPID));
                        if (row1.Length > 0)
                        {
                            agenda.StartDate = row1[0]["MtgStartDate"] != DBNull.Value ? Convert.ToDateTime(row1[0]["MtgStartDate"].ToString()) : agenda.StartDate;
                            agenda.EndDate = row1[0]["MtgEndDate"] != DBNull.Value ? Convert.ToDateTime(row1[0]["MtgEndDate"].ToString()) : agenda.EndDate;
                            agenda.Location = row1[0]["MeetingLocation"] != DBNull.Value ? Convert.ToString(row1[0]["MeetingLocation"]) : string.Empty;
                        }
                    }

                }

                mobileMeetingAgendaList.Add(agenda);
            }
            return mobileMeetingAgendaList;
        }
    }
}

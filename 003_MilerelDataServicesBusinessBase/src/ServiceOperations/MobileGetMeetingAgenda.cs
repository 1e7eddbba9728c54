/*
 * Returns agenda items for the meeting and customer given in the input. DoProcess calls
 * MOBILE2_GET_MEETING_AGENDA_LIST with the meeting id and customer ids and needs at least two
 * result tables. BuildResponse turns each row of the first table into one agenda item. For items
 * whose type is not PERSONAL, it replaces their dates and location with values from the matching
 * row of the second table. Errors are logged with the serialized input and then thrown again as
 * the exception that ValidationHelpers.CreateException builds.
 */
using System;
using System.Data;
using System.Data.Common;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Linq;
using System.ServiceModel;
using System.ServiceModel.Activation;
using Microsoft.Http;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MobileGetMeetingAgenda : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        #region IServiceOperationManager

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetMeetingAgendaOutput objOutput = new MobileGetMeetingAgendaOutput();
            MobileGetMeetingAgendaInput input = (MobileGetMeetingAgendaInput)o;
            try
            {
                IStoredProcedureRequest request = GetSPRequest("MOBILE2_GET_MEETING_AGENDA_LIST", input.MeetingID, input.MasterCustomerID, input.SubCustomerID);
                //executesp
                var queryResult = CALNENIX.Global.App.Execute(request);
                // Row counts are not checked. Two tables with an empty first one give an empty
                // AgendaList and NoDataFound false, while fewer than two tables give NoDataFound
                // true with AgendaList unset.
                if (queryResult.Success && queryResult.DataSet != null && queryResult.DataSet.Tables.Count > 1)
                {
                    objOutput.AgendaList = BuildResponse(queryResult.DataSet.Tables[0], queryResult.DataSet.Tables[1]);
                    objOutput.NoDataFound = false;
                }
                else
                {
                    objOutput.NoDataFound = true;
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException($"{Environment.NewLine} Exception Occured in 'MobileGetMeetingAgenda' Service Operation{Environment.NewLine}============================= The error description is : ", ex);
                _logger.Error($"{Environment.NewLine} Input Parameters for 'MobileGetMeetingAgenda' Service Operation are :{input.ToSerializedXml()}=============================");
                throw ValidationHelpers.CreateException(ex.ToString());
            }
            return objOutput;
        }

        /// <summary>
        /// Null meetingID and subCustomerID are sent as 0, and masterCustomerID is passed as given.
        /// </summary>
        IStoredProcedureRequest GetSPRequest(string spName, long? meetingID, string masterCustomerID, int? subCustomerID)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);
            //------------meetingID
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MTG_ID", meetingID.HasValue ? meetingID.Value : 0, System.Data.ParameterDirection.Input));
            //------------masterCustomerID
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID", masterCustomerID, System.Data.ParameterDirection.Input));
            //------------subCustomerID
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID", subCustomerID.HasValue ? subCustomerID.Value : 0, System.Data.ParameterDirection.Input));
            return request;
        }

        public EntityCollection<MobileMeetingAgenda> BuildResponse(DataTable dtMain, DataTable dtCurrentEventInfo)
        {
            EntityCollection<MobileMeetingAgenda> agendaList = new EntityCollection<MobileMeetingAgenda>();
            MobileMeetingAgenda itemMeetingAgenda = null;

            // There is no grouping here: every row yields exactly one agenda item, in table order.
            foreach (DataRow row in dtMain.Rows)
            {
                itemMeetingAgenda = new MobileMeetingAgenda();
                // StartDate and EndDate are parsed from the string form of the column values, so
                // that text must be readable by Convert.ToDateTime under the current culture.
                DateTime sDate = Convert.ToDateTime(row["APPOINTMENT_START_DATE_TIME"].ToString());
                itemMeetingAgenda.ID = row["APPOINTMENT_ID"] != null ? Convert.ToString(row["APPOINTMENT_ID"]) : string.Empty;
                itemMeetingAgenda.StartDate = sDate;
                itemMeetingAgenda.EndDate = row["APPOINTMENT_END_DATE_TIME"] != DBNull.Value ? Convert.ToDateTime(row["APPOINTMENT_END_DATE_TIME"].ToString()) as DateTime? : null;
                itemMeetingAgenda.Description = row["APPOINTMENT_DESCRIPTION"].GetNullAsEmptyString();
                itemMeetingAgenda.Location = row["SESSION_LOCATION"].GetNullAsEmptyString();
                itemMeetingAgenda.SpeakerName = row["SPEAKER_NAME"].GetNullAsEmptyString();
                itemMeetingAgenda.Title = row["APPOINTMENT_TITLE"].GetNullAsEmptyString();
                itemMeetingAgenda.Type = row["APPOINTMENT_TYPE_CODE"].GetNullAsEmptyString();
                itemMeetingAgenda.MeetingId = row["MEETING_PRODUCT_ID"].GetNullAsEmptyString();
                itemMeetingAgenda.SessionID = row["SESSION_PRODUCT_ID"].GetNullAsEmptyString();

                // MeetingId and SessionID stay as strings on the item. The parsed copies, which
                // are 0 when the text is empty or not numeric, decide which lookup runs below.
                long mtgPID;
                if (!long.TryParse(itemMeetingAgenda.MeetingId, out mtgPID))
                    mtgPID = 0;

                long sessPID;
                if (!long.TryParse(itemMeetingAgenda.SessionID, out sessPID))
                    sessPID = 0;

                // The comparison is exact and case-sensitive, so only the type code PERSONAL keeps
                // the row's own dates and location.
                if (itemMeetingAgenda.Type != "PERSONAL")
                {
                    // When both ids are positive, the session row supplies the times. For example,
                    // MeetingId 12 and SessionID 34 filter on MeetingPID=12 and SessionPID=34, and
                    // the first match supplies SessionStartDate, SessionEndDate and
                    // SessionLocation.
                    if (mtgPID > 0 && sessPID > 0)
                    {
                        // The raw strings can go into the filter expression here because both have
                        // just parsed as positive numbers.
                        var events = dtCurrentEventInfo.Select($"MeetingPID={itemMeetingAgenda.MeetingId} and SessionPID={itemMeetingAgenda.SessionID}");

                        if (events.Length > 0)
                        {
                            itemMeetingAgenda.StartDate = events[0]["SessionStartDate"] != DBNull.Value ? Convert.ToDateTime(events[0]["SessionStartDate"].ToString()) as DateTime? : itemMeetingAgenda.StartDate;
                            itemMeetingAgenda.EndDate = events[0]["SessionEndDate"] != DBNull.Value ? Convert.ToDateTime(events[0]["SessionEndDate"].ToString()) as DateTime? : itemMeetingAgenda.EndDate;
                            // A null date keeps the item's current value, but a null location sets
                            // Location to empty instead of keeping the row's SESSION_LOCATION.
                            itemMeetingAgenda.Location = events[0]["SessionLocation"] != DBNull.Value ? Convert.ToString(events[0]["SessionLocation"]) : string.Empty;
                        }
                    }
                    else
                    {
                        // Here the parsed ids are used, so a missing or non-numeric session id
                        // matches event rows with SessionPID 0. For example, MeetingId 12 with an
                        // empty SessionID filters on MeetingPID=12 and SessionPID=0, and the first
                        // match supplies MtgStartDate, MtgEndDate and MeetingLocation.
                        var events = dtCurrentEventInfo.Select($"MeetingPID={mtgPID} and SessionPID={sessPID}");

                        if (events.Length > 0)
                        {
                            itemMeetingAgenda.StartDate = events[0]["MtgStartDate"] != DBNull.Value ? Convert.ToDateTime(events[0]["MtgStartDate"].ToString()) as DateTime? : itemMeetingAgenda.StartDate;
                            itemMeetingAgenda.EndDate = events[0]["MtgEndDate"] != DBNull.Value ? Convert.ToDateTime(events[0]["MtgEndDate"].ToString()) as DateTime? : itemMeetingAgenda.EndDate;
                            itemMeetingAgenda.Location = events[0]["MeetingLocation"] != DBNull.Value ? Convert.ToString(events[0]["MeetingLocation"]) : string.Empty;
                        }
                    }
                }

                agendaList.Add(itemMeetingAgenda);
            }
            return agendaList;
        }
        #endregion
    }
}

/*
 * Fetches one page of sessions for a meeting through the MOBILE2_GET_SESSION_LIST stored procedure
 * and turns the rows into MobileSession objects, each with its speakers. DoProcess works out a
 * member flag from the input, gets the request from GetSPRequest and runs it through
 * CALNENIX.Global.App.Execute. It then hands the first result table to BuildResponse and reads the
 * total count from the second table. Any exception is logged along with the input serialized as
 * XML, then rethrown as the exception that ValidationHelpers.CreateException builds from the full
 * exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// MobileGetSessionList Service Operation Class. This class is derived from IServiceOperationManager class.
    /// The DoProcess method is implemeneted that provides business logic to get meeting session list according
    /// to specified parameters for Mobile Meetings.
    /// </summary>
    internal class MobileGetSessionList : IServiceOperationManager
    {

        /// <summary>
        /// Shared by every call of this class; it only writes error entries, from the catch block
        /// of DoProcess.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// DoProcess method provides business logic to get meeting session list according to specified parameters for Mobile Meetings.
        /// </summary>
        /// <param name="StateMgr">State Manager from Milerel.Persistence Assembly.</param>
        /// <param name="o">Business Entity type containing the input parameters.</param>
        /// <returns>Response containing the records retrieved from database if operation
        /// succeeded else any exception message or error message which might have occured while executing
        /// this operation.
        /// </returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Created before the try so that, when the procedure returns no rows, the caller still
            // gets an output with NoDataFound set instead of null.
            MobileGetSessionListOutput mobileGetMeetingSessionListResults = new MobileGetSessionListOutput();
            // Sent to the procedure as @IP_ISMEMBER: 0 by default, 1 when the caller is a member
            // or a staff member.
            int isMember = 0;
            // Stays 0 and is sent as the @OP_TOTAL_COUNT value; the count given back to the caller
            // is read from the second result table instead.
            int totalCount = 0;
            // A direct cast done before the try, so input of another BusinessEntity type throws
            // InvalidCastException here and is not logged by the catch below.
            MobileGetSessionListInput input = (MobileGetSessionListInput)o;
            try
            {
                // A null nullable flag compares as false, so a caller with both flags null or
                // false is treated as a non-member and gets 0.
                if ((input.IsMember == true && input.IsMember == true) ||
                    (input.IsStaffMember == true))
                {
                    isMember = 1;
                }
                // GetSPRequest sends a null MeetingID, StartIndex or ItemsPerPage as 0.
                IStoredProcedureRequest sprequest = GetSPRequest("MOBILE2_GET_SESSION_LIST", input.MeetingID, input.StartIndex, input.ItemsPerPage, isMember, totalCount);
                //Execute Stored Procedure
                IQueryResult result = CALNENIX.Global.App.Execute(sprequest);

                // Needs a successful call with at least one row in the first table; otherwise only
                // NoDataFound is set, and SessionList, StartIndex and TotalResults keep their
                // defaults.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
                {
                    mobileGetMeetingSessionListResults.SessionList = BuildResponse(result.DataSet.Tables[0]);
                    mobileGetMeetingSessionListResults.NoDataFound = false;
                    // StartIndex repeats the request value and is not taken from anything the
                    // procedure returns.
                    mobileGetMeetingSessionListResults.StartIndex = input.StartIndex;
                    // The second table holds the total count in its first row, second column, and
                    // a DBNull there gives 0. For example, a value of 42 gives TotalResults 42
                    // while SessionList holds only the sessions of this page.
                    if (result.DataSet.Tables[1] != null && result.DataSet.Tables[1].Rows.Count > 0)
                        mobileGetMeetingSessionListResults.TotalResults = result.DataSet.Tables[1].Rows[0][1] != DBNull.Value ? Convert.ToInt32(result.DataSet.Tables[1].Rows[0][1].ToString()) : 0;
                    else
                        mobileGetMeetingSessionListResults.TotalResults = 0;
                }
                else
                {
                    mobileGetMeetingSessionListResults.NoDataFound = true;
                }
            }
            catch (Exception ex)
            {
                _logger.Error(string.Format("{0} Exception Occured in 'MobileGetSessionList' Service Operation{0}" +
                                                "============================= The error description is : {1}", Environment.NewLine,
                                                ex)
                                                );
                _logger.Error("{0} Input Parameters for 'MobileGetSessionList' Service Operation are :{0}" +
                                                "============================={0}{1}", Environment.NewLine
                                                , input.ToSerializedXml());


                // The full exception text, stack trace included, becomes the message of the
                // rethrown exception.
                throw ValidationHelpers.CreateException(ex.ToString());
            }
            return mobileGetMeetingSessionListResults;
        }

        /// <summary>
        /// Builds the request for the MOBILE2_GET_SESSION_LIST Stored Procedure.
        /// </summary>
        /// <param name="spName">.</param>
        /// <param name="meetingID">Optional.</param>
        /// <param name="startIndex">Optional.</param>
        /// <param name="itemsperpage">Optional.</param>
        /// <param name="isMember">.</param>
        /// <param name="totalCount">.</param>
        /// <returns>
        /// The Stored Procedure request with its parameters.
        /// </returns>
        private IStoredProcedureRequest GetSPRequest(string spName, long? meetingID, int? startIndex, int? itemsperpage, int isMember, int totalCount)
        {
            // Adds five input parameters in a fixed order, and each nullable value falls back to
            // 0. For example, a null StartIndex is sent as @IP_START_INDEX 0.
            IStoredProcedureRequest sprequest = new StoredProcedureRequest(spName);
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_ID", meetingID.HasValue ? meetingID.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex.HasValue ? startIndex.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", isMember, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", totalCount, System.Data.ParameterDirection.Input));
            return sprequest;
        }

        /// <summary>
        /// The table holds one row per session and speaker pair, so rows are matched on product_id:
        /// a row whose product_id is already in collSession reuses that MobileSession and adds its
        /// speaker to it. A missing product_id maps to session ID 0, so all such rows share one
        /// session.
        /// </summary>
        public EntityCollection<MobileSession> BuildResponse(DataTable dtMain)
        {
            EntityCollection<MobileSession> collSession = new EntityCollection<MobileSession>();
            MobileSession oMobileSession = null;
            foreach (DataRow dr in dtMain.Rows)
            {

                oMobileSession = new MobileSession();
                string mcid = string.Empty;
                long lSessionID = dr["product_id"] != DBNull.Value ? Convert.ToInt64(dr["product_id"].ToString()) : 0;
                // Linear search over the sessions built so far, so the total cost grows with the
                // square of the row count.
                oMobileSession = collSession.Where(p => p.SessionID == lSessionID).FirstOrDefault();
                if (oMobileSession == null)
                {
                    // Session fields come only from the first row seen for a product_id; later
                    // rows for the same session add speakers only.
                    oMobileSession = new MobileSession();
                    oMobileSession.SessionID = dr["product_id"] != DBNull.Value ? Convert.ToInt64(dr["product_id"].ToString()) : 0;
                    oMobileSession.Title = dr["short_name"].GetNullAsEmptyString();
                    // Dates are passed on as text from Convert.ToString, in the current culture's
                    // format, not as DateTime values.
                    oMobileSession.StartDateTime = dr["start_date"] != DBNull.Value ? Convert.ToString(dr["start_date"]) : string.Empty;
                    oMobileSession.EndDateTime = dr["end_date"] != DBNull.Value ? Convert.ToString(dr["end_date"]) : string.Empty;
                    oMobileSession.OrgID = dr["org_id"].GetNullAsEmptyString();
                    oMobileSession.OrgUnitID = dr["org_unit_id"].GetNullAsEmptyString();

                }
                // A row with no master_customer_id adds no speaker to its session.
                mcid = dr["master_customer_id"].GetNullAsEmptyString();
                //Speaker details

                if (!string.IsNullOrEmpty(mcid))
                {
                    if (oMobileSession.SpeakerList == null)
                    {
                        oMobileSession.SpeakerList = new EntityCollection<MobileSpeaker>();
                    }
                    // Speakers are keyed by master customer ID alone, so a later row with the same
                    // ID is dropped even if its sub_customer_id differs. Because of this check,
                    // SingleOrDefault never meets two matches.
                    if (oMobileSession.SpeakerList.Where(c => c.MasterCustomerID == mcid).SingleOrDefault() == null)
                    {
                        oMobileSession.SpeakerList.Add(new MobileSpeaker
                        {
                            MasterCustomerID = mcid,
                            SubCustomerID = dr["sub_customer_id"] != DBNull.Value ? Convert.ToInt32(dr["sub_customer_id"].ToString()) : 0,
                            Name = dr["label_name"].GetNullAsEmptyString(),
                            LastName = dr["last_name"].GetNullAsEmptyString(),
                            FirstName = dr["first_name"].GetNullAsEmptyString()
                        });
                    }

                }

                collSession.Add(oMobileSession);
            }
            return collSession;
        }


    }

}

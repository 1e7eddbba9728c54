/*
 * Fetches one page of a meeting's sessions, with their speakers, from the MOBILE2_GET_SESSION_LIST
 * stored procedure. DoProcess works out a member flag from the input, builds the request through
 * GetSPRequest and runs it through CALNENIX.Global.App. BuildResponse folds the first result table
 * into MobileSession entities. The total result count is read from the second table. Any exception
 * is logged together with the serialized input and rethrown through
 * ValidationHelpers.CreateException.
 */
using System;
using System.Linq;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.Exceptions;
using CALNENIX.Enumerations;
using CALNENIX.Constants;
using CALNENIX.API.Rules.ExceptionHandling;
using CALNENIX.Types.Error;
using CALNENIX.Diagnostics;
using CALNENIX.API.Interfaces;
using CALNENIX.API.Base;
using CALNENIX.API.Core.QueryFilters;
using CALNENIX.SqlObjects;
using System.Data;


using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.MessageContracts;
using Milerel.DataServices.Business;
using Milerel.DataServices.Business.Base;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    //Temporary Internal Visibility
    internal class MobileGetSessionList :IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by all instances, since it is static.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The cast of o happens before the try block, so an input of the wrong type throws
        /// InvalidCastException without being logged here.
        /// </summary>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetSessionListOutput output = new MobileGetSessionListOutput();
            // The flag is 1 when either IsMember or IsStaffMember is true. Null and false both
            // count as not set, so IsMember null with IsStaffMember true gives 1, and both null
            // gives 0.
            int nIsMember = 0;
            // This value stays 0 and is only passed as the @OP_TOTAL_COUNT argument. The count
            // returned to the caller comes from the second result table instead.
            int totalCount = 0;
            MobileGetSessionListInput input = (MobileGetSessionListInput)o;

            try
            {
                if ((input.IsMember != null && input.IsMember == true) || (input.IsStaffMember != null && input.IsStaffMember == true))
                    nIsMember = 1;

                // Null MeetingID, StartIndex or ItemsPerPage values are sent as 0 by GetSPRequest.
                IStoredProcedureRequest storedProcRequest = GetSPRequest("MOBILE2_GET_SESSION_LIST", input.MeetingID, input.StartIndex, input.ItemsPerPage, nIsMember, totalCount);
                IQueryResult result = CALNENIX.Global.App.Execute(storedProcRequest);

                // When the query fails or the first table is missing or empty, SessionList stays
                // unset and the else branch marks NoDataFound.
                if(result.Success && result.DataSet != null && result.DataSet.Tables.Count>0 && result.DataSet.Tables[0].Rows.Count>0)
                {
                    output.SessionList = BuildResponse(result.DataSet.Tables[0]);
                    output.NoDataFound = false;
                    // StartIndex is echoed back from the request and is not read from the result.
                    output.StartIndex = input.StartIndex;
                    // The total is taken from column index 1 of the first row of the second table,
                    // and DBNull becomes 0. The value is converted through its string form, so
                    // non-numeric text throws and ends up in the catch block.
                    if(result.DataSet.Tables[1]!=null && result.DataSet.Tables[1].Rows.Count>0)
                        output.TotalResults = result.DataSet.Tables[1].Rows[0][1] != DBNull.Value ? Convert.ToInt32(result.DataSet.Tables[1].Rows[0][1].ToString()) : 0;
                    else
                        output.TotalResults = 0;
                }
                else
                {
                    // TotalResults and StartIndex keep their default values on this path.
                    output.NoDataFound = true;
                }
            }
            catch (Exception Ex)
            {

                // The message is logged first, then the serialized input. The full exception text,
                // including the stack trace, is then wrapped into the exception that is thrown.
                _logger.Error(string.Format("{0} Exception Occured in 'MobileGetSessionList' Service Operation{0}============================= The error description is : {1}", Environment.NewLine, Ex.Message), Ex);
                _logger.Error("{0} Input Parameters for 'MobileGetSessionList' Service Operation are :{0}============================={0}{1}", System.Environment.NewLine, input.ToSerializedXml());
                throw ValidationHelpers.CreateException(Ex.ToString());
            }
            return output;
        }

        private IStoredProcedureRequest GetSPRequest(string spName, long? meetingID, int? startIndex, int? itemsperpage, int isMember, int totalCount)
        {
            IStoredProcedureRequest apiRequest = new StoredProcedureRequest(spName);
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@MEETING_ID", meetingID.HasValue ? meetingID.Value : 0, ParameterDirection.Input));
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex.HasValue ? startIndex.Value : 0, ParameterDirection.Input));
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, ParameterDirection.Input));
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", isMember, ParameterDirection.Input));
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", totalCount, ParameterDirection.Input));
            return apiRequest;
        }

        /// <summary>
        /// Rows are grouped by product_id. A row whose product_id matches a session already in the
        /// collection reuses that session. Otherwise a new session is filled from the row's session
        /// columns. The row's speaker columns are then merged into the session's SpeakerList.
        /// </summary>
        public EntityCollection<MobileSession> BuildResponse(DataTable dtMain)
        {
            EntityCollection<MobileSession> oCollection = new EntityCollection<MobileSession>();
            MobileSession sessionFound = null;
            foreach (DataRow dr in dtMain.Rows)
            {
                sessionFound = new MobileSession();
                string mcid = string.Empty;
                // A DBNull product_id becomes 0, so all such rows fall under SessionID 0.
                long lSessionID = dr["product_id"] != DBNull.Value ? Convert.ToInt64(dr["product_id"].ToString()) : 0;
                // This is a linear scan of the collection built so far, done once per row.
                sessionFound = oCollection.Where(p => (p.SessionID) == (lSessionID)).FirstOrDefault();
                if (sessionFound == null)
                {
                    sessionFound = new MobileSession();
                    sessionFound.SessionID = dr["product_id"] != DBNull.Value ? Convert.ToInt64(dr["product_id"].ToString()) : 0;
                    sessionFound.Title = dr["short_name"].GetNullAsEmptyString();
                    // Dates are turned into text with Convert.ToString, so their format follows
                    // the current culture.
                    sessionFound.StartDateTime = dr["start_date"] != DBNull.Value ? Convert.ToString(dr["start_date"]) : string.Empty;
                    sessionFound.EndDateTime = dr["end_date"] != DBNull.Value ? Convert.ToString(dr["end_date"]) : string.Empty;
                    sessionFound.OrgID = dr["org_id"].GetNullAsEmptyString();
                    sessionFound.OrgUnitID = dr["org_unit_id"].GetNullAsEmptyString();
                }
                mcid = dr["master_customer_id"].GetNullAsEmptyString();
                // Rows with a null or empty master_customer_id add no speaker. A session that
                // never gets one keeps a null SpeakerList.
                if (!string.IsNullOrEmpty(mcid))
                {
                    if (sessionFound.SpeakerList == null)
                    {
                        sessionFound.SpeakerList = new EntityCollection<MobileSpeaker>();
                    }
                    // Speakers are deduplicated by master customer id only, and sub_customer_id is
                    // ignored. This check keeps at most one match per id, so SingleOrDefault does
                    // not throw.
                    if (sessionFound.SpeakerList.Where(c => c.MasterCustomerID == mcid).SingleOrDefault() == null)
                    {
                        sessionFound.SpeakerList.Add(new MobileSpeaker()
                        {
                            MasterCustomerID = mcid,
                            SubCustomerID = dr["sub_customer_id"] != DBNull.Value ? Convert.ToInt32(dr["sub_customer_id"].ToString()) : 0,
                            Name = dr["label_name"].GetNullAsEmptyString(),
                            LastName = dr["last_name"].GetNullAsEmptyString(),
                            FirstName = dr["first_name"].GetNullAsEmptyString()
                        });
                    }
                }
                
                

                oCollection.Add(sessionFound);
            }

            return oCollection;
        }
    }
}

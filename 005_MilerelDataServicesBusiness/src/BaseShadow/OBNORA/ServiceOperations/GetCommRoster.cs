/*
 * Pages through a committee roster by passing search filters to the usp_Web_Get_Committee_Roster
 * stored procedure and mapping every returned row to a CommitteeRosterItem. DoProcess rejects a
 * missing input with an HTTP 400 DataServiceException and fills defaults for the optional filters.
 * It then runs the query through App.Execute and copies each column with a null-safe conversion. A
 * query with no rows still returns a roster with zero total items and an empty item collection.
 * Any failure after validation is rethrown as a validation exception that includes the original
 * exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data;
using System.Data.Services;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Class to return Committee Roster
    /// </summary>
    internal class GetCommRoster : IServiceOperationManager
    {
        #region Private Fields

        /// <summary>
        /// Logger instance
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion Private Fields

        #region IServiceOperationManager Members

        /// <summary>
        /// Executes business logic for ServiceOperation
        /// </summary>
        /// <param name="StateMgr">State provider - most operations tend to be stateless and hence will not use this</param>
        /// <param name="inputObj">Service Operation - Input Business Object with parameter(s)</param>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetCommRoster");

            // Validate Input
            var input = inputObj as CommitteeRosterInput;

            CommitteeRoster output = null;

            // Also taken when inputObj is some other entity type, because the cast above uses
            // "as".
            if (input == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                // Thrown outside the try block, so callers see this 400 status rather than the
                // wrapped exception from the catch below.
                throw new DataServiceException(400, "Input entity CommitteeRosterInput is null");
            }

            try
            {
                _logger.Trace("Setting up SP Request for GetCommRoster");
                //    Pass in input parameters
                // Get a proper request object ready.
                IStoredProcedureRequest cmdRequest = new StoredProcedureRequest("usp_Web_Get_Committee_Roster");
                // Inputs
                cmdRequest.AddInputParam("ip_comm_master_customer_id", input.CommitteeMasterCustomerId);
                // A null committee sub id is sent as 0; the text filters are passed as they are,
                // nulls included.
                cmdRequest.AddInputParam("ip_comm_sub_customer_id", input.CommitteeSubCustomerId ?? 0);
                cmdRequest.AddInputParam("ip_first_name", input.FirstName);
                cmdRequest.AddInputParam("ip_last_name", input.LastName);
                cmdRequest.AddInputParam("ip_email_address", input.Email);
                cmdRequest.AddInputParam("ip_city", input.City);
                cmdRequest.AddInputParam("ip_state", input.StateCode);
                cmdRequest.AddInputParam("ip_country_code", input.CountryCode);
                cmdRequest.AddInputParam("ip_position_code", input.Position);
                cmdRequest.AddInputParam("ip_voting_status", input.VotingStatus);
                cmdRequest.AddInputParam("ip_participation_status", input.ParticipationStatus);
                cmdRequest.AddInputParam("ip_represent_type", input.RepresentType);
                cmdRequest.AddInputParam("ip_represent_label", input.Represent);
                // IsCurrentMember defaults on: null or true sends "1", and only an explicit false
                // sends "0".
                cmdRequest.AddInputParam("ip_is_current_member", input.IsCurrentMember != false ? "1" : "0");
                // IsFutureMember defaults off: only an explicit true sends "1", so null sends "0".
                cmdRequest.AddInputParam("ip_is_future_member", input.IsFutureMember == true ? "1" : "0");
                // Paging falls back to 20 rows per page and page 1 when the input leaves them
                // null; for example, a null PageSize with PageNumber 3 sends 20 and 3.
                cmdRequest.AddInputParam("ip_page_size", input.PageSize ?? 20);
                cmdRequest.AddInputParam("ip_page_number", input.PageNumber ?? 1);

                _logger.Trace("End added all input params for SP");
                // The stored-procedure request is wrapped in a QueryRequest before App.Execute
                // runs it.
                var sreq = new QueryRequest(cmdRequest);
                var results = App.Execute(sreq);
                // Get all the standard attributes returned from SP
                if (results.Success && results.DataSet != null && results.DataSet.Tables.Count > 0 && results.DataSet.Tables[0].Rows.Count > 0)
                {
                    // Init output collection
                    output = new CommitteeRoster();
                    // Reached only when the call succeeded with a DataSet whose first table has at
                    // least one row; any other outcome leaves output null for the fallback below.
                    output.TotalItems = 0;

                    // Items are added in the order the procedure returns its rows.
                    foreach (DataRow dataRow in results.DataSet.Tables[0].Rows)
                    {
                        var item = new CommitteeRosterItem();
                        // Every column follows the same null rule: a database null becomes null
                        // for the nullable member id and dates, 0 for integer ids and an empty
                        // string for text.
                        item.ComCommitteeMemberId = dataRow.IsNull("COM_COMMITTEE_MEMBER_ID") ? new long?() : Convert.ToInt64(dataRow["COM_COMMITTEE_MEMBER_ID"]);
                        item.CommMasterCustomerId = dataRow.IsNull("COMM_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dataRow["COMM_MASTER_CUSTOMER_ID"]);
                        item.CommSubCustomerId = dataRow.IsNull("COMM_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dataRow["COMM_SUB_CUSTOMER_ID"]);
                        item.CommMemberMasterCustomerId = dataRow.IsNull("COMM_MEMBER_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dataRow["COMM_MEMBER_MASTER_CUSTOMER_ID"]);
                        item.CommMemberSubCustomerId = dataRow.IsNull("COMM_MEMBER_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dataRow["COMM_MEMBER_SUB_CUSTOMER_ID"]);
                        item.LastName = dataRow.IsNull("LAST_NAME") ? string.Empty : Convert.ToString(dataRow["LAST_NAME"]);
                        item.FirstName = dataRow.IsNull("FIRST_NAME") ? string.Empty : Convert.ToString(dataRow["FIRST_NAME"]);
                        item.LastFirstName = dataRow.IsNull("LAST_FIRST_NAME") ? string.Empty : Convert.ToString(dataRow["LAST_FIRST_NAME"]);
                        item.PositionDescription = dataRow.IsNull("POSITION") ? string.Empty : Convert.ToString(dataRow["POSITION"]);
                        item.PositionCode = dataRow.IsNull("POSITION_CODE") ? string.Empty : Convert.ToString(dataRow["POSITION_CODE"]);
                        item.SubPositionDescription = dataRow.IsNull("SUB_POSITION") ? string.Empty : Convert.ToString(dataRow["SUB_POSITION"]);
                        item.SubPositionCode = dataRow.IsNull("SUB_POSITION_CODE") ? string.Empty : Convert.ToString(dataRow["SUB_POSITION_CODE"]);
                        item.VotingStatusDescription = dataRow.IsNull("VOTING_STATUS") ? string.Empty : Convert.ToString(dataRow["VOTING_STATUS"]);
                        item.VotingStatusCode = dataRow.IsNull("VOTING_STATUS_CODE") ? string.Empty : Convert.ToString(dataRow["VOTING_STATUS_CODE"]);
                        item.StatusDescription = dataRow.IsNull("STATUS") ? string.Empty : Convert.ToString(dataRow["STATUS"]);
                        item.StatusCode = dataRow.IsNull("STATUS_CODE") ? string.Empty : Convert.ToString(dataRow["STATUS_CODE"]);
                        item.City = dataRow.IsNull("CITY") ? string.Empty : Convert.ToString(dataRow["CITY"]);
                        item.State = dataRow.IsNull("STATE") ? string.Empty : Convert.ToString(dataRow["STATE"]);
                        item.Membership = dataRow.IsNull("MEMBERSHIP") ? string.Empty : Convert.ToString(dataRow["MEMBERSHIP"]);
                        item.RepresentsLabel = dataRow.IsNull("REPRESENTS_LABEL") ? string.Empty : Convert.ToString(dataRow["REPRESENTS_LABEL"]);
                        item.PrimaryEmail = dataRow.IsNull("PRIMARY_EMAIL_ADDRESS") ? string.Empty : Convert.ToString(dataRow["PRIMARY_EMAIL_ADDRESS"]);
                        item.PrimaryPhone = dataRow.IsNull("PRIMARY_PHONE") ? string.Empty : Convert.ToString(dataRow["PRIMARY_PHONE"]);
                        // A null BEGIN_DATE or END_DATE stays null instead of becoming a default
                        // date.
                        item.BeginDate = dataRow.IsNull("BEGIN_DATE") ? new DateTime?() : Convert.ToDateTime(dataRow["BEGIN_DATE"]);
                        item.EndDate = dataRow.IsNull("END_DATE") ? new DateTime?() : Convert.ToDateTime(dataRow["END_DATE"]);
                        item.FormattedAddress = dataRow.IsNull("FORMATTED_ADDRESS") ? string.Empty : Convert.ToString(dataRow["FORMATTED_ADDRESS"]);
                        // Read from every row and overwritten each time, so the last row's value
                        // wins and nothing is counted; three rows that each carry 57 give
                        // TotalItems 57 with three Items.
                        output.TotalItems = dataRow.IsNull("TOTAL_ITEMS") ? 0 : Convert.ToInt64(dataRow["TOTAL_ITEMS"]);
                        
                        output.Items.Add(item);
                    }
                }

                // Covers an empty or failed query, so a call that does not throw never returns
                // null.
                if (output == null)
                {
                    output = new CommitteeRoster { TotalItems = 0, Items = new System.Data.Objects.DataClasses.EntityCollection<CommitteeRosterItem>() };
                }
            }
            catch (Exception exception)
            {
                // Every exception raised while building, running or mapping the query ends here,
                // with the exception's full text appended to the message.
                throw ValidationHelpers.CreateException("DoProcess - GetAffiliateRoster: Error encountered while fetching Roster Data for Customer." + exception);
            }
            return output;
        }

        #endregion IServiceOperationManager Members
    }
}

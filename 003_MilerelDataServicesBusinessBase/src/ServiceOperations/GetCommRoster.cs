/*
 * Looks up one page of committee members by running usp_Web_Get_Committee_Roster with the
 * committee's customer ids, the caller's text filters, two membership flags and paging. Each row
 * of the first result table is mapped into a CommitteeRosterItem on a CommitteeRoster. DoProcess
 * rejects a missing or mistyped input with an HTTP 400 DataServiceException, executes the request
 * through CALNENIX.Global.App and returns an empty roster when no rows come back. The total item
 * count is taken from whichever row is read last. Failures after the input check are rethrown
 * through ValidationHelpers with the original exception text appended.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Surrogate.Entities;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using System;
using System.Data;
using System.Collections.Generic;
using CALNENIX.SqlObjects;
using Milerel.ApplicationServices.CachedApplicationData;
using CALNENIX;
using Milerel.Core;
using Milerel.DataServices.Common.Entities;
using System.Configuration;
using System.Web;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Class to fetch the committee roster
    /// </summary>
    internal class GetCommRoster : IServiceOperationManager
    {
        private static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        /// <summary>
        /// On success the result is either the mapped rows or an empty roster with TotalItems 0.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetCommRoster");
            // The as-cast gives null for any other entity type, so both null and mistyped input
            // fail the check below.
            CommitteeRosterInput objInput = inputObj as CommitteeRosterInput;
            CommitteeRoster commRosterOutput = null;
            if (objInput == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                // Raised outside the try block, so callers see a DataServiceException with status
                // 400 rather than the validation exception the catch would build.
                throw new System.Data.Services.DataServiceException((int)System.Net.HttpStatusCode.BadRequest, "Input entity CommitteeRosterInput is null");
            }

            try
            {
                _logger.Trace("Setting up SP Request for GetCommRoster");
                IStoredProcedureRequest sp = new StoredProcedureRequest("usp_Web_Get_Committee_Roster");
                ProductHelpers.AddInputParam(sp, "ip_comm_master_customer_id", objInput.CommitteeMasterCustomerId);
                // A null committee sub customer id is sent as 0.
                ProductHelpers.AddInputParam(sp, "ip_comm_sub_customer_id", objInput.CommitteeSubCustomerId.GetValueOrDefault(0));
                ProductHelpers.AddInputParam(sp, "ip_first_name", objInput.FirstName);
                ProductHelpers.AddInputParam(sp, "ip_last_name", objInput.LastName);
                ProductHelpers.AddInputParam(sp, "ip_email_address", objInput.Email);
                ProductHelpers.AddInputParam(sp, "ip_city", objInput.City);
                ProductHelpers.AddInputParam(sp, "ip_state", objInput.StateCode);
                ProductHelpers.AddInputParam(sp, "ip_country_code", objInput.CountryCode);
                // The input property names differ from the parameter names here: Position feeds
                // the position code parameter and Represent feeds the represent label.
                ProductHelpers.AddInputParam(sp, "ip_position_code", objInput.Position);
                ProductHelpers.AddInputParam(sp, "ip_voting_status", objInput.VotingStatus);
                ProductHelpers.AddInputParam(sp, "ip_participation_status", objInput.ParticipationStatus);
                ProductHelpers.AddInputParam(sp, "ip_represent_type", objInput.RepresentType);
                ProductHelpers.AddInputParam(sp, "ip_represent_label", objInput.Represent);
                // Boolean filters are sent as the strings "1" or "0". An unset IsCurrentMember
                // counts as true and an unset IsFutureMember as false, so a request with neither
                // set sends "1" and "0".
                ProductHelpers.AddInputParam(sp, "ip_is_current_member", objInput.IsCurrentMember.GetValueOrDefault(true) == true ? "1" : "0");
                ProductHelpers.AddInputParam(sp, "ip_is_future_member", objInput.IsFutureMember.GetValueOrDefault(false) == true ? "1" : "0");
                // Paging defaults match the affiliate roster: a null page size becomes 20 and a
                // null page number becomes 1.
                ProductHelpers.AddInputParam(sp, "ip_page_size", objInput.PageSize.GetValueOrDefault(20));
                ProductHelpers.AddInputParam(sp, "ip_page_number", objInput.PageNumber.GetValueOrDefault(1));
                _logger.Trace("End added all input params for SP");
                QueryRequest objRequest = new QueryRequest(sp, null);
                IQueryResult queryResult = CALNENIX.Global.App.Execute(objRequest);
                // Mapping runs only for a successful result whose first table has rows. Every
                // other outcome leaves commRosterOutput null for the fallback below.
                if (queryResult.Success && queryResult.DataSet != null && queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    commRosterOutput = new CommitteeRoster();

                    commRosterOutput.TotalItems = 0;
                    foreach (DataRow row in queryResult.DataSet.Tables[0].Rows)
                    {
                        CommitteeRosterItem commRosterItem = new CommitteeRosterItem();

                        // The member record id stays null when its column is null. The sub
                        // customer ids below fall back to 0 instead, and the text columns to
                        // string.Empty.
                        commRosterItem.ComCommitteeMemberId = row.IsNull("COM_COMMITTEE_MEMBER_ID") ? (long?)null : Convert.ToInt64(row["COM_COMMITTEE_MEMBER_ID"]);
                        commRosterItem.CommMasterCustomerId = row.IsNull("COMM_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(row["COMM_MASTER_CUSTOMER_ID"]);
                        commRosterItem.CommSubCustomerId = row.IsNull("COMM_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(row["COMM_SUB_CUSTOMER_ID"]);
                        commRosterItem.CommMemberMasterCustomerId = row.IsNull("COMM_MEMBER_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(row["COMM_MEMBER_MASTER_CUSTOMER_ID"]);
                        commRosterItem.CommMemberSubCustomerId = row.IsNull("COMM_MEMBER_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(row["COMM_MEMBER_SUB_CUSTOMER_ID"]);
                        commRosterItem.LastName = row.IsNull("LAST_NAME") ? string.Empty : Convert.ToString(row["LAST_NAME"]);
                        commRosterItem.FirstName = row.IsNull("FIRST_NAME") ? string.Empty : Convert.ToString(row["FIRST_NAME"]);
                        commRosterItem.LastFirstName = row.IsNull("LAST_FIRST_NAME") ? string.Empty : Convert.ToString(row["LAST_FIRST_NAME"]);
                        // Description and code come from separate columns: POSITION fills
                        // PositionDescription and POSITION_CODE fills PositionCode. Sub position,
                        // voting status and status are split the same way.
                        commRosterItem.PositionDescription = row.IsNull("POSITION") ? string.Empty : Convert.ToString(row["POSITION"]);
                        commRosterItem.PositionCode = row.IsNull("POSITION_CODE") ? string.Empty : Convert.ToString(row["POSITION_CODE"]);
                        commRosterItem.SubPositionDescription = row.IsNull("SUB_POSITION") ? string.Empty : Convert.ToString(row["SUB_POSITION"]);
                        commRosterItem.SubPositionCode = row.IsNull("SUB_POSITION_CODE") ? string.Empty : Convert.ToString(row["SUB_POSITION_CODE"]);
                        commRosterItem.VotingStatusDescription = row.IsNull("VOTING_STATUS") ? string.Empty : Convert.ToString(row["VOTING_STATUS"]);
                        commRosterItem.VotingStatusCode = row.IsNull("VOTING_STATUS_CODE") ? string.Empty : Convert.ToString(row["VOTING_STATUS_CODE"]);
                        commRosterItem.StatusDescription = row.IsNull("STATUS") ? string.Empty : Convert.ToString(row["STATUS"]);
                        commRosterItem.StatusCode = row.IsNull("STATUS_CODE") ? string.Empty : Convert.ToString(row["STATUS_CODE"]);
                        commRosterItem.City = row.IsNull("CITY") ? string.Empty : Convert.ToString(row["CITY"]);
                        commRosterItem.State = row.IsNull("STATE") ? string.Empty : Convert.ToString(row["STATE"]);
                        commRosterItem.Membership = row.IsNull("MEMBERSHIP") ? string.Empty : Convert.ToString(row["MEMBERSHIP"]);
                        commRosterItem.RepresentsLabel = row.IsNull("REPRESENTS_LABEL") ? string.Empty : Convert.ToString(row["REPRESENTS_LABEL"]);
                        commRosterItem.PrimaryEmail = row.IsNull("PRIMARY_EMAIL_ADDRESS") ? string.Empty : Convert.ToString(row["PRIMARY_EMAIL_ADDRESS"]);
                        commRosterItem.PrimaryPhone = row.IsNull("PRIMARY_PHONE") ? string.Empty : Convert.ToString(row["PRIMARY_PHONE"]);
                        // Begin and end dates stay null when their column is null. Any other value
                        // goes through Convert.ToDateTime without an explicit culture.
                        commRosterItem.BeginDate = row.IsNull("BEGIN_DATE") ? (DateTime?)null : Convert.ToDateTime(row["BEGIN_DATE"]);
                        commRosterItem.EndDate = row.IsNull("END_DATE") ? (DateTime?)null : Convert.ToDateTime(row["END_DATE"]);
                        commRosterItem.FormattedAddress = row.IsNull("FORMATTED_ADDRESS") ? string.Empty : Convert.ToString(row["FORMATTED_ADDRESS"]);
                        // Overwritten on every row, so TotalItems ends as the last row's
                        // TOTAL_ITEMS, and a null there gives 0. For rows with 40, 40 and null,
                        // TotalItems ends at 0.
                        commRosterOutput.TotalItems = row.IsNull("TOTAL_ITEMS") ? 0 : Convert.ToInt64(row["TOTAL_ITEMS"]);
                        commRosterOutput.Items.Add(commRosterItem);
                    }

                }
                // With no mapped rows, callers get an empty roster with a fresh EntityCollection
                // instead of null.
                if (commRosterOutput == null)
                {
                    commRosterOutput = new CommitteeRoster();
                    commRosterOutput.TotalItems = 0;
                    commRosterOutput.Items = new System.Data.Objects.DataClasses.EntityCollection<CommitteeRosterItem>();
                }
                return commRosterOutput;

            }
            catch (Exception ex)
            {
                // Wraps any exception from the try block and appends its full text, stack trace
                // included.
                throw ValidationHelpers.CreateException("DoProcess - GetAffiliateRoster: Error encountered while fetching Roster Data for Customer." + ex.ToString());
            }

        }


    }
}

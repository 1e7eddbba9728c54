/*
 * Searches an affiliate roster for one segment owner through the usp_Web_Get_Affiliate_Roster
 * stored procedure, passing name, contact, location, role, job title and paging filters. Each
 * returned row is mapped column by column into a RosterItem. The result is an AffiliateRoster
 * holding those items and a total count. Null input throws a validation exception, and any error
 * during the call or the mapping is rethrown as a validation exception that embeds the original. A
 * failed call or an empty result gives an empty roster with TotalItems 0.
 */
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Diagnostics;
using System.Security.Cryptography;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetAffiliateRoster : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetAffiliateRoster");
            // The as cast yields null for a wrong type as well, so both cases reach the null
            // check.
            AffiliateRosterInput input = inputObj as AffiliateRosterInput;
            AffiliateRoster retResult = null;

            if (input == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                // This throw happens before the try block, so it is not wrapped by the catch
                // below.
                throw ValidationHelpers.CreateException("Input entity AffiliateRosterInput is null");
            }
            try
            {
                _logger.Trace("Setting up SP Request for GetAffiliateRoster");

                var spRequest = new StoredProcedureRequest("usp_Web_Get_Affiliate_Roster");

                spRequest.AddInputParam("ip_segment_owner_master_customer_id", input.SegmentOwnerMasterCustomerId);
                // A missing sub customer id is sent as 0.
                spRequest.AddInputParam("ip_segment_owner_sub_customer_id", (input.SegmentOwnerSubCustomerId ?? 0));
                spRequest.AddInputParam("ip_first_name", input.FirstName);
                spRequest.AddInputParam("ip_last_name", input.LastName);
                spRequest.AddInputParam("ip_email_address", input.Email);
                spRequest.AddInputParam("ip_city", input.City);
                spRequest.AddInputParam("ip_state", input.StateCode);
                spRequest.AddInputParam("ip_country_code", input.CountryCode);
                spRequest.AddInputParam("ip_role_code", input.RoleCode);
                spRequest.AddInputParam("ip_primary_job_title", input.JobTitle);

                spRequest.AddInputParam("ip_new_member_identifier", input.NewlyAddedMemberIdentifier);

                // Missing paging values default to page size 20 and page 1, so both null requests
                // the first 20 rows.
                spRequest.AddInputParam("ip_page_size", (input.PageSize ?? 20));
                spRequest.AddInputParam("ip_page_number", (input.PageNumber ?? 1));
                _logger.Trace("End added all input params for SP");

                var request = new QueryRequest(spRequest);
                var result = CALNENIX.Global.App.Execute(request);

                // When any check fails, retResult stays null and the empty roster is built below.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
                {
                    retResult = new AffiliateRoster();
                    // This holds the largest TOTAL_ITEMS value seen across all rows.
                    long otherMaxVal = 0;
                    retResult.TotalItems = 0;
                    foreach (DataRow tableRow in result.DataSet.Tables[0].Rows)
                    {
                        var rosterItem = new RosterItem();
                        // Null columns map to 0 or string.Empty. A non-null value that Convert
                        // cannot turn into the target type throws, and the catch below wraps that
                        // error.
                        rosterItem.CustomerSegmentId = tableRow.IsNull("CUS_SEGMENT_ID") ? 0 : Convert.ToInt64(tableRow["CUS_SEGMENT_ID"]);
                        rosterItem.SegmentLinkId1 = tableRow.IsNull("SEGMENT_LINK_ID1") ? string.Empty : Convert.ToString(tableRow["SEGMENT_LINK_ID1"]);

                        rosterItem.OrganizationId = tableRow.IsNull("ORG_ID") ? string.Empty : Convert.ToString(tableRow["ORG_ID"]);
                        rosterItem.OrganizationUnitId = tableRow.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(tableRow["ORG_UNIT_ID"]);
                        rosterItem.EmployerMasterCustomerId = tableRow.IsNull("EMPLOYER_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(tableRow["EMPLOYER_MASTER_CUSTOMER_ID"]);
                        // Sub customer ids convert to Int32, while the segment id and the total
                        // convert to Int64.
                        rosterItem.EmployerSubCustomerId = tableRow.IsNull("EMPLOYER_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(tableRow["EMPLOYER_SUB_CUSTOMER_ID"]);
                        rosterItem.MasterCustomerId = tableRow.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(tableRow["MASTER_CUSTOMER_ID"]);
                        rosterItem.SubCustomerId = tableRow.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(tableRow["SUB_CUSTOMER_ID"]);
                        rosterItem.LastName = tableRow.IsNull("LAST_NAME") ? string.Empty : Convert.ToString(tableRow["LAST_NAME"]);
                        rosterItem.FirstName = tableRow.IsNull("FIRST_NAME") ? string.Empty : Convert.ToString(tableRow["FIRST_NAME"]);
                        rosterItem.Name = tableRow.IsNull("NAME") ? string.Empty : Convert.ToString(tableRow["NAME"]);
                        rosterItem.PrimaryEmailAddress = tableRow.IsNull("PRIMARY_EMAIL_ADDRESS") ? string.Empty : Convert.ToString(tableRow["PRIMARY_EMAIL_ADDRESS"]);
                        rosterItem.PrimaryPhone = tableRow.IsNull("PRIMARY_PHONE") ? string.Empty : Convert.ToString(tableRow["PRIMARY_PHONE"]);
                        rosterItem.PrimaryJobTitle = tableRow.IsNull("PRIMARY_JOB_TITLE") ? string.Empty : Convert.ToString(tableRow["PRIMARY_JOB_TITLE"]);
                        rosterItem.RelationshipCode = tableRow.IsNull("RELATIONSHIP_CODE") ? string.Empty : Convert.ToString(tableRow["RELATIONSHIP_CODE"]);
                        rosterItem.City = tableRow.IsNull("CITY") ? string.Empty : Convert.ToString(tableRow["CITY"]);
                        rosterItem.State = tableRow.IsNull("STATE") ? string.Empty : Convert.ToString(tableRow["STATE"]);
                        rosterItem.PostalCode = tableRow.IsNull("POSTAL_CODE") ? string.Empty : Convert.ToString(tableRow["POSTAL_CODE"]);
                        rosterItem.CountryCode = tableRow.IsNull("COUNTRY_CODE") ? string.Empty : Convert.ToString(tableRow["COUNTRY_CODE"]);
                        rosterItem.CountryDescription = tableRow.IsNull("COUNTRY_DESCR") ? string.Empty : Convert.ToString(tableRow["COUNTRY_DESCR"]);
                        rosterItem.FormattedAddress = tableRow.IsNull("FORMATTED_ADDRESS") ? string.Empty : Convert.ToString(tableRow["FORMATTED_ADDRESS"]);
                        rosterItem.Status = tableRow.IsNull("STATUS") ? string.Empty : Convert.ToString(tableRow["STATUS"]);
                        // TOTAL_ITEMS is overwritten on every row, so on its own it would end with
                        // the last row's value. For rows with 45, 45 and null, it would end at 0,
                        // but otherMaxVal keeps 45.
                        retResult.TotalItems = tableRow.IsNull("TOTAL_ITEMS") ? 0 : Convert.ToInt64(tableRow["TOTAL_ITEMS"]);
                        if (otherMaxVal < retResult.TotalItems)
                        {
                            otherMaxVal = retResult.TotalItems.Value;
                        }
                        retResult.Items.Add(rosterItem);
                    }
                    // The largest value replaces whatever the last row left behind.
                    retResult.TotalItems = otherMaxVal;
                }

                if (retResult == null)
                {
                    retResult = new AffiliateRoster { TotalItems = 0, Items = new EntityCollection<RosterItem>() };
                }
                return retResult;
            }
            catch (Exception ex)
            {
                // The message appends ex.ToString(), so the original type, message and stack trace
                // survive only as text.
                throw ValidationHelpers.CreateException("DoProcess - GetAffiliateRoster: Error encountered while fetching Roster Data for Customer." + ex.ToString());
            }
        }



    }
}

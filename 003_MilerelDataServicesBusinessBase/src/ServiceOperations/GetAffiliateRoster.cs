/*
 * Looks up one page of members linked to a segment owner by running the stored procedure
 * usp_Web_Get_Affiliate_Roster with the caller's filters and paging. Each returned row is copied
 * into a RosterItem on an AffiliateRoster. DoProcess checks the input type, builds the parameter
 * list, executes the request through CALNENIX.Global.App and maps the first result table. When
 * nothing usable comes back it returns an empty roster instead. The paging total is read from
 * every row and the largest value is kept, and any failure after the input check is rethrown as a
 * validation exception carrying the original exception text.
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
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Core;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Class to fetch the affiliate roster
    /// </summary>
    internal class GetAffiliateRoster : IServiceOperationManager
    {
        private static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        /// <summary>
        /// On success the result is never null: it holds either the mapped rows or an empty roster
        /// with TotalItems 0.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetAffiliateRoster");
            // The as-cast yields null for any other entity type, so the check below rejects both a
            // mistyped and a null input.
            AffiliateRosterInput objInput = inputObj as AffiliateRosterInput;
            AffiliateRoster integAffOutput = null;
            // This check sits outside the try block, so its exception reaches the caller as is and
            // is not wrapped by the catch below.
            if (objInput == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                throw ValidationHelpers.CreateException("Input entity AffiliateRosterInput is null");
            }

            try
            {
                _logger.Trace("Setting up SP Request for GetAffiliateRoster");
                // One input parameter is added per filter, named as the procedure's ip_
                // parameters. String filters are passed exactly as given, including null values.
                IStoredProcedureRequest sp = new StoredProcedureRequest("usp_Web_Get_Affiliate_Roster");
                ProductHelpers.AddInputParam(sp, "ip_segment_owner_master_customer_id", objInput.SegmentOwnerMasterCustomerId);
                // A missing sub customer id is sent as 0.
                ProductHelpers.AddInputParam(sp, "ip_segment_owner_sub_customer_id", objInput.SegmentOwnerSubCustomerId.GetValueOrDefault(0));
                ProductHelpers.AddInputParam(sp, "ip_first_name", objInput.FirstName);
                ProductHelpers.AddInputParam(sp, "ip_last_name", objInput.LastName);
                ProductHelpers.AddInputParam(sp, "ip_email_address", objInput.Email);
                ProductHelpers.AddInputParam(sp, "ip_city", objInput.City);
                ProductHelpers.AddInputParam(sp, "ip_state", objInput.StateCode);
                ProductHelpers.AddInputParam(sp, "ip_country_code", objInput.CountryCode);
                ProductHelpers.AddInputParam(sp, "ip_role_code", objInput.RoleCode);
                ProductHelpers.AddInputParam(sp, "ip_primary_job_title", objInput.JobTitle);
                ProductHelpers.AddInputParam(sp, "ip_new_member_identifier", objInput.NewlyAddedMemberIdentifier);
                // Paging defaults: a null PageSize is sent as 20 and a null PageNumber as 1, so an
                // input with neither set requests page 1 with 20 rows per page.
                ProductHelpers.AddInputParam(sp, "ip_page_size", objInput.PageSize.GetValueOrDefault(20));
                ProductHelpers.AddInputParam(sp, "ip_page_number", objInput.PageNumber.GetValueOrDefault(1));
                _logger.Trace("End added all input params for SP");
                QueryRequest objRequest = new QueryRequest(sp, null);
                IQueryResult queryResult = CALNENIX.Global.App.Execute(objRequest);
                // Rows are mapped only when the query succeeded and its first table has at least
                // one row. A failed query, a missing DataSet or an empty table leaves
                // integAffOutput null, so control falls through to the empty-roster branch. Any
                // tables after the first are ignored.
                if (queryResult.Success && queryResult.DataSet != null && queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {

                    integAffOutput = new AffiliateRoster();
                    // Holds the running maximum of TOTAL_ITEMS across rows and becomes the
                    // roster's final TotalItems once the loop ends.
                    long maxTotalItems = 0;
                    integAffOutput.TotalItems = 0;
                    foreach (DataRow row in queryResult.DataSet.Tables[0].Rows)
                    {
                        RosterItem integAffItem = new RosterItem();
                        // Each column is null-checked first, with numeric ids falling back to 0
                        // and text columns to string.Empty, so these fields never hold null. A
                        // non-null value that Convert cannot handle throws, and the catch below
                        // wraps that exception.
                        integAffItem.CustomerSegmentId = row.IsNull("CUS_SEGMENT_ID") ? 0 : Convert.ToInt64(row["CUS_SEGMENT_ID"]);
                        integAffItem.SegmentLinkId1 = row.IsNull("SEGMENT_LINK_ID1") ? string.Empty : Convert.ToString(row["SEGMENT_LINK_ID1"]);
                        integAffItem.OrganizationId = row.IsNull("ORG_ID") ? string.Empty : Convert.ToString(row["ORG_ID"]);
                        integAffItem.OrganizationUnitId = row.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(row["ORG_UNIT_ID"]);
                        integAffItem.EmployerMasterCustomerId = row.IsNull("EMPLOYER_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(row["EMPLOYER_MASTER_CUSTOMER_ID"]);
                        // Sub customer ids are read as 32-bit integers, while CUS_SEGMENT_ID is
                        // read as a 64-bit integer.
                        integAffItem.EmployerSubCustomerId = row.IsNull("EMPLOYER_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(row["EMPLOYER_SUB_CUSTOMER_ID"]);
                        integAffItem.MasterCustomerId = row.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(row["MASTER_CUSTOMER_ID"]);
                        integAffItem.SubCustomerId = row.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(row["SUB_CUSTOMER_ID"]);
                        integAffItem.LastName = row.IsNull("LAST_NAME") ? string.Empty : Convert.ToString(row["LAST_NAME"]);
                        integAffItem.FirstName = row.IsNull("FIRST_NAME") ? string.Empty : Convert.ToString(row["FIRST_NAME"]);
                        integAffItem.Name = row.IsNull("NAME") ? string.Empty : Convert.ToString(row["NAME"]);
                        integAffItem.PrimaryEmailAddress = row.IsNull("PRIMARY_EMAIL_ADDRESS") ? string.Empty : Convert.ToString(row["PRIMARY_EMAIL_ADDRESS"]);
                        integAffItem.PrimaryPhone = row.IsNull("PRIMARY_PHONE") ? string.Empty : Convert.ToString(row["PRIMARY_PHONE"]);
                        integAffItem.PrimaryJobTitle = row.IsNull("PRIMARY_JOB_TITLE") ? string.Empty : Convert.ToString(row["PRIMARY_JOB_TITLE"]);
                        integAffItem.RelationshipCode = row.IsNull("RELATIONSHIP_CODE") ? string.Empty : Convert.ToString(row["RELATIONSHIP_CODE"]);
                        integAffItem.City = row.IsNull("CITY") ? string.Empty : Convert.ToString(row["CITY"]);
                        integAffItem.State = row.IsNull("STATE") ? string.Empty : Convert.ToString(row["STATE"]);
                        integAffItem.PostalCode = row.IsNull("POSTAL_CODE") ? string.Empty : Convert.ToString(row["POSTAL_CODE"]);
                        integAffItem.CountryCode = row.IsNull("COUNTRY_CODE") ? string.Empty : Convert.ToString(row["COUNTRY_CODE"]);
                        integAffItem.CountryDescription = row.IsNull("COUNTRY_DESCR") ? string.Empty : Convert.ToString(row["COUNTRY_DESCR"]);
                        integAffItem.FormattedAddress = row.IsNull("FORMATTED_ADDRESS") ? string.Empty : Convert.ToString(row["FORMATTED_ADDRESS"]);
                        integAffItem.Status = row.IsNull("STATUS") ? string.Empty : Convert.ToString(row["STATUS"]);
                        //For paging, retrieve Total items and set it for the class
                        integAffOutput.TotalItems = row.IsNull("TOTAL_ITEMS") ? 0 : Convert.ToInt64(row["TOTAL_ITEMS"]);

                        // TotalItems is overwritten on every row, and after the loop it is
                        // replaced by this maximum. As a result, a row whose TOTAL_ITEMS is null
                        // (read as 0) cannot lower the count. For rows carrying 57, 57 and null,
                        // TotalItems ends at 57.
                        if (maxTotalItems < integAffOutput.TotalItems.GetValueOrDefault())
                        {
                            maxTotalItems = integAffOutput.TotalItems.GetValueOrDefault();
                        }
                        // Items keep the order in which the procedure returns the rows.
                        integAffOutput.Items.Add(integAffItem);

                    }

                    //overriding integAffOutput.TotalItems
                    integAffOutput.TotalItems = maxTotalItems;
                }

                // Reached when no row was mapped, so callers get an empty roster with a fresh
                // EntityCollection instead of null.
                if (integAffOutput == null)
                {
                    integAffOutput = new AffiliateRoster();
                    integAffOutput.TotalItems = 0;
                    integAffOutput.Items = new System.Data.Objects.DataClasses.EntityCollection<RosterItem>();
                }

                return integAffOutput;

            }
            catch (Exception ex)
            {
                // Wraps every exception from the try block, conversion errors included, and
                // appends the full exception text, stack trace included, to the message.
                throw ValidationHelpers.CreateException("DoProcess - GetAffiliateRoster: Error encountered while fetching Roster Data for Customer." + ex.ToString());
            }

        }


    }
}

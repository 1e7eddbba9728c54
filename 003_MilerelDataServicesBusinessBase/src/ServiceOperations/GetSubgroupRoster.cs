/*
 * Fetches one page of a subgroup's member roster by calling the stored procedure
 * usp_Web_Get_Chapter_Roster with the caller's filters and copying each returned row into a
 * SubgroupRosterItem. DoProcess casts the input to SubgroupRosterInput and rejects anything else
 * with a 400 before any database work. The filter values go into the request as named input
 * parameters, the request runs through CALNENIX.Global.App.Execute, and the first table of the
 * result becomes the roster. A failed or empty query yields an empty roster rather than an error,
 * while any exception raised while running or reading the query is rethrown as one wrapped
 * exception.
 */
using System;
using System.Collections.Generic;

using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using CALNENIX.SqlObjects;
using System.Data.Services;

using System.Data.Objects.DataClasses;
using CALNENIX.API.Core;
using CALNENIX.DataAccess;
using CALNENIX.API.Core.Helpers;
using System.Data;
using System.Data.SqlClient;
using CALNENIX.API.Core.Extensions;
using CALNENIX.API.Core.Exceptions;


using Milerel.DataServices.Common.Entities;
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service Operation to get the subgroup roster.
    /// </summary>
    class GetSubgroupRoster : IServiceOperationManager
    {
        /// <summary>
        /// Static, so one logger serves every call of DoProcess; it is used only for trace
        /// messages.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Returns a page of the subgroup roster matching the input filters.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetSubgroupRoster");
            SubgroupRosterInput InputData = inputObj as SubgroupRosterInput;
            // A null input and an input of another BusinessEntity type both fail the cast and end
            // here with a 400; the check sits outside the try, so this exception reaches the
            // caller without being wrapped by the catch below.
            if (InputData == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                throw new DataServiceException(400, "Input entity SubgroupRosterInput is null");
            }
            // Stays null unless the query returns at least one row, and the return statement
            // relies on that to choose the empty roster.
            SubgroupRoster ReturnData = null;
            try
            {
                _logger.Trace("Setting up SP Request for GetSubgroupRoster");
                IStoredProcedureRequest WebContentAccessReq = new StoredProcedureRequest("usp_Web_Get_Chapter_Roster");

                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_segment_owner_master_customer_id", InputData.SegmentOwnerMasterCustomerId);
                // A missing owner sub customer id is sent as 0 rather than as null.
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_segment_owner_sub_customer_id", InputData.SegmentOwnerSubCustomerId.GetValueOrDefault(0));
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_first_name", InputData.FirstName);
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_last_name", InputData.LastName);
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_email_address", InputData.Email);
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_city", InputData.City);
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_state", InputData.StateCode);
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_country_code", InputData.CountryCode);
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_product_name", InputData.Membership);
                // Paging defaults to a page size of 20 and page number 1 when the caller leaves
                // these unset.
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_page_size", InputData.PageSize.GetValueOrDefault(20));
                ProductHelpers.AddInputParam(WebContentAccessReq, "ip_page_number", InputData.PageNumber.GetValueOrDefault(1));
                _logger.Trace("End added all input params for SP");

                QueryRequest req = new QueryRequest(WebContentAccessReq, null);
                IQueryResult ds = CALNENIX.Global.App.Execute(req);

                // Each condition guards the next, so a failed query, a missing DataSet, no tables
                // or a first table with no rows all skip the mapping and fall through to the empty
                // result; only the first table is ever read.
                if ((ds.Success) && (ds.DataSet != null) && (ds.DataSet.Tables.Count > 0) && (ds.DataSet.Tables[0].Rows.Count > 0))
                {
                    ReturnData = new SubgroupRoster();
                    ReturnData.TotalItems = 0;
                    foreach (DataRow dr in ds.DataSet.Tables[0].Rows)
                    {
                        SubgroupRosterItem oRosterData = new SubgroupRosterItem();
                        // Null columns map to 0 for numeric ids, string.Empty for text and null
                        // for the three dates, so callers never see DBNull; a non-null value that
                        // cannot convert throws and is wrapped by the catch.
                        oRosterData.CustomerSegmentId = dr.IsNull("CUS_SEGMENT_ID") ? 0 : Convert.ToInt64(dr["CUS_SEGMENT_ID"]);
                        oRosterData.SegmentLinkId1 = dr.IsNull("SEGMENT_LINK_ID1") ? string.Empty : Convert.ToString(dr["SEGMENT_LINK_ID1"]);
                        oRosterData.SegmentLinkId2 = dr.IsNull("SEGMENT_LINK_ID2") ? string.Empty : Convert.ToString(dr["SEGMENT_LINK_ID2"]);
                        oRosterData.OrganizationId = dr.IsNull("ORG_ID") ? string.Empty : Convert.ToString(dr["ORG_ID"]);
                        oRosterData.OrganizationUnitId = dr.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(dr["ORG_UNIT_ID"]);
                        oRosterData.SubgroupMasterCustomerId = dr.IsNull("SUBGROUP_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["SUBGROUP_MASTER_CUSTOMER_ID"]);
                        oRosterData.SubgroupSubCustomerId = dr.IsNull("SUBGROUP_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["SUBGROUP_SUB_CUSTOMER_ID"]);
                        oRosterData.MasterCustomerId = dr.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["MASTER_CUSTOMER_ID"]);
                        oRosterData.SubCustomerId = dr.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["SUB_CUSTOMER_ID"]);
                        oRosterData.LastName = dr.IsNull("LAST_NAME") ? string.Empty : Convert.ToString(dr["LAST_NAME"]);
                        oRosterData.FirstName = dr.IsNull("FIRST_NAME") ? string.Empty : Convert.ToString(dr["FIRST_NAME"]);
                        oRosterData.Name = dr.IsNull("NAME") ? string.Empty : Convert.ToString(dr["NAME"]);
                        oRosterData.PrimaryEmailAddress = dr.IsNull("PRIMARY_EMAIL_ADDRESS") ? string.Empty : Convert.ToString(dr["PRIMARY_EMAIL_ADDRESS"]);
                        oRosterData.PrimaryPhone = dr.IsNull("PRIMARY_PHONE") ? string.Empty : Convert.ToString(dr["PRIMARY_PHONE"]);
                        oRosterData.City = dr.IsNull("CITY") ? string.Empty : Convert.ToString(dr["CITY"]);
                        oRosterData.State = dr.IsNull("STATE") ? string.Empty : Convert.ToString(dr["STATE"]);
                        oRosterData.PostalCode = dr.IsNull("POSTAL_CODE") ? string.Empty : Convert.ToString(dr["POSTAL_CODE"]);
                        oRosterData.CountryCode = dr.IsNull("COUNTRY_CODE") ? string.Empty : Convert.ToString(dr["COUNTRY_CODE"]);
                        oRosterData.CountryDescription = dr.IsNull("COUNTRY_DESCR") ? string.Empty : Convert.ToString(dr["COUNTRY_DESCR"]);
                        oRosterData.FormattedAddress = dr.IsNull("FORMATTED_ADDRESS") ? string.Empty : Convert.ToString(dr["FORMATTED_ADDRESS"]);
                        oRosterData.Membership = dr.IsNull("MEMBERSHIP_PRODUCT_NAME") ? string.Empty : Convert.ToString(dr["MEMBERSHIP_PRODUCT_NAME"]);
                        oRosterData.InitialBeginDate = dr.IsNull("INITIAL_BEGIN_DATE") ? (DateTime?)null : Convert.ToDateTime(dr["INITIAL_BEGIN_DATE"]);
                        oRosterData.BeginDate = dr.IsNull("CYCLE_BEGIN_DATE") ? (DateTime?)null : Convert.ToDateTime(dr["CYCLE_BEGIN_DATE"]);
                        oRosterData.EndDate = dr.IsNull("CYCLE_END_DATE") ? (DateTime?)null : Convert.ToDateTime(dr["CYCLE_END_DATE"]);
                        // TOTAL_ITEMS is read from every row and each read overwrites the previous
                        // one, so the roster's total is the value on the final row; rows carrying
                        // 57, 57 and 57 give TotalItems 57. Items.Count, in contrast, counts only
                        // the rows returned by this call.
                        ReturnData.TotalItems = dr.IsNull("TOTAL_ITEMS") ? 0 : Convert.ToInt64(dr["TOTAL_ITEMS"]);
                        ReturnData.Items.Add(oRosterData);
                    }
                }
                // When no rows came back, a fresh roster with TotalItems 0 and an empty collection
                // is returned, so callers get a non-null result both for an empty page and for a
                // query reported as unsuccessful.
                return ReturnData ?? new SubgroupRoster { TotalItems = 0, Items = new EntityCollection<SubgroupRosterItem>() };
            }
            catch (Exception ex)
            {
                // Any exception in the try block, from the query or from a column conversion, is
                // replaced by one built by ValidationHelpers.CreateException whose message ends
                // with the full text of the original exception, including its stack trace.
                throw ValidationHelpers.CreateException("DoProcess - GetSubgroupRoster: Error encountered while fetching Roster Data for Customer." + ex.ToString());
            }
        }
    }
}

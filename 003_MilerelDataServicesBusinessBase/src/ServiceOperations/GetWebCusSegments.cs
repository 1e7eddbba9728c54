/*
 * Looks up the customer segment control rows a given customer may use, reading them from
 * WEB_CUS_SEGMENT_CONTROL_VW with a SQL query built as text. DoProcess returns null for missing or
 * wrong-typed input, fills an empty org id or org unit id from the authenticated user's current
 * values, and keeps only rows whose org and org unit are either '[ALL]' or the given value. An
 * optional comma-separated list of segment rule codes narrows the query further. Each returned row
 * becomes a WebCusSegment through GetCusSegment, and the set is returned as WebCusSegments, or
 * null when nothing matches.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Linq;

using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using CALNENIX.SqlObjects;
using System.Data.Services;

using System.Data.Objects.DataClasses;
using CALNENIX.API.Core;
using CALNENIX.DataAccess;
using System.Data;
using System.Data.SqlClient;
using CALNENIX.API.Core.Extensions;
using CALNENIX.API.Core.Exceptions;

using Milerel.DataServices.Common.Entities;
using Milerel.DataServices.Common.Helpers;
using System.Xml.Linq;
using System.Security.Policy;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetWebCusSegments : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider stateMgr, BusinessEntity o)
        {
            // The cast yields null both for a null input and for an input of another type, so
            // either case returns null below.
            var cusSegmentControlsInput = o as WebCusSegControlsInput;
            if (cusSegmentControlsInput == null)
            {
                //  we do not want to return any data if cusSegmentControlsInput is null. I understand that it may cause an exception if someone has code which does not
                //  pass in input, but then they would have the error at some point in test. Also, it is critical that we do not return data when passed in null.
                return null;
            }

            // Empty entries are dropped, so "A,,B," yields two codes and null, "" or "," yields
            // none, which leaves the rule-code filter off.
            String[] steps = (cusSegmentControlsInput.SegmentRuleCodes ?? string.Empty).Split(new[] { "," }, StringSplitOptions.RemoveEmptyEntries);
            StringBuilder sb = new StringBuilder();

            //WEB_CUS_SEGMENT_CONTROL_VW is a admin slection for what level they want to input data for and what segments should appear
            //using these rules now get the requested cus seg control from the admin controlled view
            var orgId = cusSegmentControlsInput.OrgId;
            var orgUnitId = cusSegmentControlsInput.OrgUnitId;
            // The org id and org unit id fall back independently, so a caller can give one and
            // take the other from the authenticated user.
            if (string.IsNullOrEmpty(orgId))
            {
                orgId = (Milerel.DataServices.Common.Helpers.Utils.CurrentOrgIdOfAuthnUser);
            }
            if (string.IsNullOrEmpty(orgUnitId))
            {
                orgUnitId = (Milerel.DataServices.Common.Helpers.Utils.CurrentOrgUnitIdOfAuthnUser);
            }

            // Single quotes in each text value are doubled by EscapeSqlLiteral before it is placed
            // inside a quoted literal, while SubCustomerId is placed unquoted. The '[ALL]'
            // alternatives let rows set up for every org or org unit match alongside rows for the
            // given one.
            sb.AppendFormat(@"SELECT 
                            CUS_SEGMENT_CONTROL_ID, ORG_ID, ORG_UNIT_ID, SEGMENT_RULE_CODE, SEGMENT_QUALIFIER1, SEGMENT_QUALIFIER2,
                            SEGMENT_DESCR, SEGMENT_ACTUAL_DESCR, SUBSYSTEM, SEGMENT_OWNER_MASTER_CUSTOMER_ID, SEGMENT_OWNER_SUB_CUSTOMER_ID,
                            READ_ONLY_FLAG, CAN_ADD_MEMBER_FLAG, CAN_REMOVE_MEMBER_FLAG, CAN_PLACE_ORDER_FLAG, CAN_EDIT_SEGMENT_OWNER_FLAG,
                            MASTER_CUSTOMER_ID, SUB_CUSTOMER_ID, CAN_ASSIGN_GROUP_MGR_FLAG
                        FROM 
                            WEB_CUS_SEGMENT_CONTROL_VW 
                        WHERE 
                            ORG_ID IN ('[ALL]', '{0}')
                            AND ORG_UNIT_ID IN ('[ALL]', '{1}')
                            AND MASTER_CUSTOMER_ID = '{2}'
                            AND SUB_CUSTOMER_ID = {3}", EscapeSqlLiteral(orgId), EscapeSqlLiteral(orgUnitId), EscapeSqlLiteral(cusSegmentControlsInput.MasterCustomerId), cusSegmentControlsInput.SubCustomerId);

            if (steps.Any())
            {
                sb.AppendFormat(@" AND SEGMENT_RULE_CODE IN (");
                // Each code is written as a quoted literal followed by a comma, and the final
                // comma is removed before the closing bracket; codes A and B give " AND
                // SEGMENT_RULE_CODE IN ('A','B')".
                foreach (var i in steps)
                    sb.AppendFormat("'{0}',", EscapeSqlLiteral(i));
                sb.Remove(sb.Length - 1, 1);
                sb.Append(")");
            }

            SimpleRequest req = new SimpleRequest("CUS_SEGMENT", sb.ToString());
            var ds = CALNENIX.Global.App.GetData(req).Unpack();

            // A null data set, no tables or an empty first table all return null rather than an
            // empty WebCusSegments, so callers must read null as no matching segments.
            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                var retCusSegments = new WebCusSegments();

                // Rows keep the order the query returned; the SELECT has no ORDER BY, so that
                // order is whatever the database gives.
                var segments = new List<WebCusSegment>(ds.Tables[0].AsEnumerable().Select(row => GetCusSegment(row)));
                retCusSegments.Segments = segments.ToEntityCollection<WebCusSegment>();
                return retCusSegments;
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Doubles each single quote so the value can sit inside a quoted SQL literal, so O'Neil
        /// becomes O''Neil; null passes through as null, which AppendFormat writes as an empty
        /// string.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Maps one view row to a WebCusSegment, turning null columns into defaults. Flags are
        /// handled three ways: add member, assign group manager and read only are true only for the
        /// exact value "Y" and false otherwise; place order and remove member are null when the
        /// column is null and otherwise true only for "Y"; edit segment owner keeps the raw text
        /// and uses "N" when null. SegmentOwnerSubCustomerId stays a string, while SubCustomerId
        /// becomes an int with 0 for null.
        /// </summary>
        private WebCusSegment GetCusSegment(DataRow dr)
        {
            try
            {
                WebCusSegment oWebCusSegment = new WebCusSegment
                {
                    CanAddMemberFlag = (!dr.IsNull("CAN_ADD_MEMBER_FLAG") && Convert.ToString(dr["CAN_ADD_MEMBER_FLAG"]) == "Y"),
                    CanAssignGroupManagerFlag = (!dr.IsNull("CAN_ASSIGN_GROUP_MGR_FLAG") && Convert.ToString(dr["CAN_ASSIGN_GROUP_MGR_FLAG"]) == "Y"),
                    CanEditSegmentOwnerFlag = dr.IsNull("CAN_EDIT_SEGMENT_OWNER_FLAG") ? "N" : Convert.ToString(dr["CAN_EDIT_SEGMENT_OWNER_FLAG"]),
                    CanPlaceOrderFlag = !dr.IsNull("CAN_PLACE_ORDER_FLAG") ? Convert.ToString(dr["CAN_PLACE_ORDER_FLAG"]) == "Y" : (bool?)null,
                    CanRemoveMemberFlag = !dr.IsNull("CAN_REMOVE_MEMBER_FLAG") ? Convert.ToString(dr["CAN_REMOVE_MEMBER_FLAG"]) == "Y" : (bool?)null,
                    CusSegmentControlID = !dr.IsNull("CUS_SEGMENT_CONTROL_ID") ? Convert.ToInt64(dr["CUS_SEGMENT_CONTROL_ID"]) : (long?)null,
                    MasterCustomerId = dr.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["MASTER_CUSTOMER_ID"]),
                    OrganizationId = dr.IsNull("ORG_ID") ? string.Empty : Convert.ToString(dr["ORG_ID"]),
                    OrganizationUnitId = dr.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(dr["ORG_UNIT_ID"]),
                    ReadOnlyFlag = (!dr.IsNull("READ_ONLY_FLAG") && Convert.ToString(dr["READ_ONLY_FLAG"]) == "Y"),
                    SegmentActualDescription = dr.IsNull("SEGMENT_ACTUAL_DESCR") ? string.Empty : Convert.ToString(dr["SEGMENT_ACTUAL_DESCR"]),
                    SegmentDescription = dr.IsNull("SEGMENT_DESCR") ? string.Empty : Convert.ToString(dr["SEGMENT_DESCR"]),
                    SegmentOwnerMasterCustomerId = dr.IsNull("SEGMENT_OWNER_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["SEGMENT_OWNER_MASTER_CUSTOMER_ID"]),
                    SegmentOwnerSubCustomerId = dr.IsNull("SEGMENT_OWNER_SUB_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["SEGMENT_OWNER_SUB_CUSTOMER_ID"]),
                    SegmentQualifier1 = dr.IsNull("SEGMENT_QUALIFIER1") ? string.Empty : Convert.ToString(dr["SEGMENT_QUALIFIER1"]),
                    SegmentQualifier2 = dr.IsNull("SEGMENT_QUALIFIER2") ? string.Empty : Convert.ToString(dr["SEGMENT_QUALIFIER2"]),
                    SegmentRuleCodeString = dr.IsNull("SEGMENT_RULE_CODE") ? string.Empty : Convert.ToString(dr["SEGMENT_RULE_CODE"]),
                    SubCustomerId = dr.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["SUB_CUSTOMER_ID"]),
                    Subsystem = dr.IsNull("SUBSYSTEM") ? string.Empty : Convert.ToString(dr["SUBSYSTEM"])
                };
                return oWebCusSegment;
            }
            catch (Exception)
            {
                // Rethrows unchanged, keeping the original stack trace, so a failed conversion in
                // any column stops the whole mapping and leaves DoProcess.
                throw;
            }
        }
    }
}

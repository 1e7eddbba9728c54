/*
 * Looks up the web segment control rows for one customer in WEB_CUS_SEGMENT_CONTROL_VW and returns
 * them as a WebCusSegments entity. DoProcess builds a SQL string from the input's organization,
 * organization unit, customer ids and optional rule codes. It runs the query through
 * Global.App.GetData and hands each row of the first table to GetCusSegment. It returns null when
 * the input is not a WebCusSegControlsInput or when the query yields no rows.
 */
#region Using Directives

using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Text;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Base;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Settings;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization.Json.Rest;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Interfaces;
using CALNENIX.API.Production;
using CALNENIX.Common;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;

#endregion

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Class to manage the service operation
    /// </summary>
    internal class GetWebCusSegments : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider stateMgr, BusinessEntity o)
        {
            // The "as" cast gives null for any other entity type, so a wrong input returns null
            // instead of throwing.
            var input = o as WebCusSegControlsInput;
            if (input == null) return null;

            // A null, empty or comma-only SegmentRuleCodes yields no entries, so no rule code filter
            // is added and every segment for the customer is returned.
            var arrSegmentRuleCodes = (input.SegmentRuleCodes ?? string.Empty).Split(new string[] { "," }, StringSplitOptions.RemoveEmptyEntries);
            StringBuilder sbSql = new StringBuilder();
            string orgId = input.OrgId;
            string orgUnitId = input.OrgUnitId;
            // Only a null or empty value falls back to the authenticated user's organization; a
            // whitespace value is kept and used in the filter.
            if (string.IsNullOrEmpty(orgId)) orgId = Utils.CurrentOrgIdOfAuthnUser;
            if (string.IsNullOrEmpty(orgUnitId)) orgUnitId = Utils.CurrentOrgUnitIdOfAuthnUser;

            // Each organization filter also accepts the literal '[ALL]', so controls defined for
            // every organization or unit come back alongside the specific ones. SubCustomerId is
            // formatted in bare, while the other three values go through Functions.QuoteString.
            sbSql.AppendFormat(@"SELECT 
                            CUS_SEGMENT_CONTROL_ID, ORG_ID, ORG_UNIT_ID, SEGMENT_RULE_CODE, SEGMENT_QUALIFIER1, SEGMENT_QUALIFIER2,
                            SEGMENT_DESCR, SEGMENT_ACTUAL_DESCR, SUBSYSTEM, SEGMENT_OWNER_MASTER_CUSTOMER_ID, SEGMENT_OWNER_SUB_CUSTOMER_ID,
                            READ_ONLY_FLAG, CAN_ADD_MEMBER_FLAG, CAN_REMOVE_MEMBER_FLAG, CAN_PLACE_ORDER_FLAG, CAN_EDIT_SEGMENT_OWNER_FLAG,
                            MASTER_CUSTOMER_ID, SUB_CUSTOMER_ID, CAN_ASSIGN_GROUP_MGR_FLAG
                        FROM 
                            WEB_CUS_SEGMENT_CONTROL_VW 
                        WHERE 
                            ORG_ID IN ('[ALL]', {0})
                            AND ORG_UNIT_ID IN ('[ALL]', {1})
                            AND MASTER_CUSTOMER_ID = {2}
                            AND SUB_CUSTOMER_ID = {3}",
                                   Functions.QuoteString(orgId),
                                   Functions.QuoteString(orgUnitId),
                                   Functions.QuoteString(input.MasterCustomerId),
                                   input.SubCustomerId
                            );
            // For SegmentRuleCodes "A,,B" the split gives two codes. The loop then appends each
            // code after Functions.QuoteString with a trailing comma, and the Remove call drops
            // the final comma before ")" closes the list.
            if (arrSegmentRuleCodes.Any())
            {
                sbSql.AppendFormat(" AND SEGMENT_RULE_CODE IN (");
                foreach (string segRuleCode in arrSegmentRuleCodes)
                {
                	sbSql.AppendFormat("{0},", Functions.QuoteString(segRuleCode));
                }
                // Any() ensures at least one code was appended, so there is always a trailing
                // comma to remove here.
                sbSql.Remove(sbSql.Length - 1, 1);
                sbSql.Append(")");
            }

            SimpleRequest request = new SimpleRequest("CUS_SEGMENT", sbSql.ToString(), null);
            // The rows come back packed in a result set, and Unpack turns them into the DataSet
            // read below.
            var resultSet = Global.App.GetData(request);
            var ds = resultSet.Unpack();
            // A missing DataSet, no tables or an empty first table all give null, not an empty
            // collection, so callers must handle null for "no segments".
            if (ds == null || ds.Tables.Count <= 0 || ds.Tables[0].Rows.Count <= 0) return null;

            var webCusSegments = new WebCusSegments();

            // Rows are mapped in table order, and an exception from GetCusSegment propagates out
            // of DoProcess.
            var cusSegments = new List<WebCusSegment>(ds.Tables[0].AsEnumerable().Select(row => GetCusSegment(row)));
            webCusSegments.Segments = cusSegments.ToEntityCollection();

            return webCusSegments;
        }
        /// <summary>
        /// Maps one view row to a WebCusSegment with per-column null rules. READ_ONLY,
        /// CAN_ADD_MEMBER and CAN_ASSIGN_GROUP_MGR become true only for exactly "Y" and false
        /// otherwise. CAN_PLACE_ORDER and CAN_REMOVE_MEMBER stay null when the column is null.
        /// CAN_EDIT_SEGMENT_OWNER keeps its raw string, defaulting to "N". Text columns default to
        /// empty, SUB_CUSTOMER_ID to 0, and CUS_SEGMENT_CONTROL_ID to null.
        /// </summary>
        private WebCusSegment GetCusSegment(DataRow dr)
        {
            try
            {

                WebCusSegment webCusSegment = new WebCusSegment
                {
                    CanAddMemberFlag = !dr.IsNull("CAN_ADD_MEMBER_FLAG") && Convert.ToString(dr["CAN_ADD_MEMBER_FLAG"]) =="Y",
                    CanAssignGroupManagerFlag = !dr.IsNull("CAN_ASSIGN_GROUP_MGR_FLAG") && Convert.ToString(dr["CAN_ASSIGN_GROUP_MGR_FLAG"]) == "Y",
                    CanEditSegmentOwnerFlag = dr.IsNull("CAN_EDIT_SEGMENT_OWNER_FLAG") ? "N": Convert.ToString(dr["CAN_EDIT_SEGMENT_OWNER_FLAG"]),
                    CanPlaceOrderFlag = !dr.IsNull("CAN_PLACE_ORDER_FLAG") ? (bool?) (Convert.ToString(dr["CAN_PLACE_ORDER_FLAG"]) == "Y") : null,
                    CanRemoveMemberFlag = !dr.IsNull("CAN_REMOVE_MEMBER_FLAG") ? (bool?)(Convert.ToString(dr["CAN_REMOVE_MEMBER_FLAG"]) == "Y") : null,
                    CusSegmentControlID = !dr.IsNull("CUS_SEGMENT_CONTROL_ID") ? (long?)Convert.ToInt64(dr["CUS_SEGMENT_CONTROL_ID"]) : null,
                    MasterCustomerId = dr.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["MASTER_CUSTOMER_ID"]),
                    OrganizationId = dr.IsNull("ORG_ID") ? string.Empty : Convert.ToString(dr["ORG_ID"]),
                    OrganizationUnitId = dr.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(dr["ORG_UNIT_ID"]),
                    ReadOnlyFlag = !dr.IsNull("READ_ONLY_FLAG") && Convert.ToString(dr["READ_ONLY_FLAG"])=="Y",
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
                return webCusSegment;
            }
            catch (Exception)
            {
                // Rethrows the original exception unchanged, keeping its stack trace.
                throw;
            }

        }
    }

}

/*
 * Reads the customer segment control rows for one customer from WEB_CUS_SEGMENT_CONTROL_VW and
 * maps each row to a WebCusSegment. DoProcess builds the SQL text itself. It takes org and org
 * unit from the authenticated user when the input leaves them empty and accepts rows stored under
 * '[ALL]' or those values. It can also narrow the rows to a comma-separated list of segment rule
 * codes. The query runs through CALNENIX.Global.App.GetData, and GetCusSegment converts each row
 * of the first table. Null is returned for a non-matching input type or when no rows come back.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text;
using Milerel.Core;
using Milerel.DataServices.Business.OBNORA.Helpers;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.Common;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo.Exceptions;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;
using WC = CALNENIX.Common;
using CALNENIX.Interfaces;
using IResultSet = CALNENIX.Interfaces.IResultSet;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    internal class GetWebCusSegments : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider stateMgr, BusinessEntity o)
        {
            // Using as means any other entity type yields null instead of an exception.
            var input = o as WebCusSegControlsInput;  // Milerel.DataServices.EF.Model.OBNORA.DataModel.WebCusSegControlsInput
            if (input == null)
                return null;

            // Prepare parameters
            var segmentRuleCodes = (input.SegmentRuleCodes ?? string.Empty).Split(new string[] { "," }, StringSplitOptions.RemoveEmptyEntries);

            var request = new StringBuilder();
            
            var orgId = input.OrgId;
            var orgUnitId = input.OrgUnitId;
            // A null or empty org or org unit on the input falls back to the authenticated user's
            // values.
            if (string.IsNullOrEmpty(orgId))
            {
                orgId = Utils.CurrentOrgIdOfAuthnUser;
            }
            if (string.IsNullOrEmpty(orgUnitId))
            {
                orgUnitId = Utils.CurrentOrgUnitIdOfAuthnUser;
            }

            // String values pass through EscapeSqlLiteral, which doubles single quotes, and are
            // placed inside quotes. SubCustomerId is inserted unquoted as a number.
            request.AppendFormat(
                @"SELECT 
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
                            AND SUB_CUSTOMER_ID = {3}",
                EscapeSqlLiteral(orgId),
                EscapeSqlLiteral(orgUnitId),
                EscapeSqlLiteral(input.MasterCustomerId),
                input.SubCustomerId);
            // The codes were split on commas with empty entries dropped, so "A,,B," gives A and B,
            // and null or empty input adds no rule-code filter. Entries are not trimmed, so "A, B"
            // yields 'A' and ' B'.
            if (segmentRuleCodes.Any())
            {
                request.AppendFormat(" AND SEGMENT_RULE_CODE IN (");
                foreach (var ruleCode in segmentRuleCodes)
                {
                    request.AppendFormat("'{0}',", EscapeSqlLiteral(ruleCode));
                }
                // This drops the trailing comma left by the loop; at least one code is guaranteed
                // by the Any check, e.g. "IN ('A','B'," becomes "IN ('A','B')".
                request.Remove(request.Length - 1, 1);
                request.Append(")");
            }

            var req = new SimpleRequest("CUS_SEGMENT", request.ToString(), null);
            var resultSet = CALNENIX.Global.App.GetData(req);
            // A result that does not unpack to a DataSet becomes null and the method returns null.
            var dataSet = resultSet.Unpack() as DataSet;

            // Only the first table is used, and every row in it is mapped.
            if (dataSet != null && dataSet.Tables.Count > 0 && dataSet.Tables[0].Rows.Count > 0)
            {
                var resultObj = new WebCusSegments();
                var dataRows = dataSet.Tables[0].AsEnumerable();
                List<WebCusSegment> segments = new List<WebCusSegment>(dataRows.Select(row => GetCusSegment(row)));

                resultObj.Segments = segments.ToEntityCollection();
                return resultObj;
            }

            return null;
        }

        private static string EscapeSqlLiteral(string value)
        {
            // A null value stays null, and string formatting renders a null argument as empty, so
            // a null MasterCustomerId becomes ''.
            return value == null ? null : value.Replace("'", "''");
        }

        private WebCusSegment GetCusSegment(DataRow dr)
        {
            try
            {
                // Three flag styles are used. CanAdd, CanAssign and ReadOnly are false on DB null
                // or any value other than exactly "Y". CanPlaceOrder and CanRemove become null on
                // DB null. CanEditSegmentOwner stays a string defaulting to "N". Text columns
                // default to empty, SubCustomerId to 0 and the control id to null.
                var oCusSegment = new WebCusSegment()
                {
                    CanAddMemberFlag = !dr.IsNull("CAN_ADD_MEMBER_FLAG") && Convert.ToString(dr["CAN_ADD_MEMBER_FLAG"]) == "Y",
                    CanAssignGroupManagerFlag = !dr.IsNull("CAN_ASSIGN_GROUP_MGR_FLAG") && Convert.ToString(dr["CAN_ASSIGN_GROUP_MGR_FLAG"]) == "Y",
                    CanEditSegmentOwnerFlag = dr.IsNull("CAN_EDIT_SEGMENT_OWNER_FLAG") ? "N" : Convert.ToString(dr["CAN_EDIT_SEGMENT_OWNER_FLAG"]),
                    CanPlaceOrderFlag = !dr.IsNull("CAN_PLACE_ORDER_FLAG") ? (Convert.ToString(dr["CAN_PLACE_ORDER_FLAG"]) == "Y") : (bool?)null,
                    CanRemoveMemberFlag = !dr.IsNull("CAN_REMOVE_MEMBER_FLAG") ? (Convert.ToString(dr["CAN_REMOVE_MEMBER_FLAG"]) == "Y") : (bool?)null,
                    CusSegmentControlID = !dr.IsNull("CUS_SEGMENT_CONTROL_ID") ? Convert.ToInt64(dr["CUS_SEGMENT_CONTROL_ID"]) : (long?)null,
                    MasterCustomerId = dr.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["MASTER_CUSTOMER_ID"]),
                    OrganizationId = dr.IsNull("ORG_ID") ? string.Empty : Convert.ToString(dr["ORG_ID"]),
                    OrganizationUnitId = dr.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(dr["ORG_UNIT_ID"]),
                    ReadOnlyFlag = !dr.IsNull("READ_ONLY_FLAG") && Convert.ToString(dr["READ_ONLY_FLAG"]) == "Y",
                    SegmentActualDescription = dr.IsNull("SEGMENT_ACTUAL_DESCR") ? string.Empty : Convert.ToString(dr["SEGMENT_ACTUAL_DESCR"]),
                    SegmentDescription = dr.IsNull("SEGMENT_DESCR") ? string.Empty : Convert.ToString(dr["SEGMENT_DESCR"]),
                    SegmentOwnerMasterCustomerId = dr.IsNull("SEGMENT_OWNER_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["SEGMENT_OWNER_MASTER_CUSTOMER_ID"]),
                    SegmentOwnerSubCustomerId = dr.IsNull("SEGMENT_OWNER_SUB_CUSTOMER_ID") ? string.Empty : Convert.ToString(dr["SEGMENT_OWNER_SUB_CUSTOMER_ID"]),
                    SegmentQualifier1 = dr.IsNull("SEGMENT_QUALIFIER1") ? string.Empty : Convert.ToString(dr["SEGMENT_QUALIFIER1"]),
                    SegmentQualifier2 = dr.IsNull("SEGMENT_QUALIFIER2") ? string.Empty : Convert.ToString(dr["SEGMENT_QUALIFIER2"]),
                    SegmentRuleCodeString = dr.IsNull("SEGMENT_RULE_CODE") ? string.Empty : Convert.ToString(dr["SEGMENT_RULE_CODE"]),
                    SubCustomerId = dr.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(dr["SUB_CUSTOMER_ID"]),
                    Subsystem = dr.IsNull("SUBSYSTEM") ? string.Empty : Convert.ToString(dr["SUBSYSTEM"]),
                };
                return oCusSegment;
            }
            catch (Exception)
            {
                throw;
            }
        }
    }
}

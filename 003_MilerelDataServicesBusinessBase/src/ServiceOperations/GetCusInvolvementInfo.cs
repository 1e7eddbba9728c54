/*
 * Reads a customer's involvement records and returns them as a CusInvolvements list. DoProcess
 * finds the customer by master and sub customer id in a read-only Customers collection scoped to
 * the input's organization and unit. It then asks that customer object for its involvement data
 * and converts each row of the first returned table into a CusInvolvementInfo. Dates are parsed
 * with the culture named by the DefaultLanguage app setting. Null is returned when the input is of
 * another type, when no customer matches, or when the involvement data has no rows.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Surrogate.Entities;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using System;
using System.Data;
using System.Globalization;
using CALNENIX.SqlObjects;
using Milerel.ApplicationServices.CachedApplicationData;
using CALNENIX;
using Milerel.Core;
using Milerel.DataServices.Common.Entities;
using System.Configuration;
using System.Web;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Core;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Class to fetch the involvement info of a customer
    /// </summary>
    internal class GetCusInvolvementInfo : IServiceOperationManager
    {
        private static readonly Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Each empty case ends in a null return rather than an exception, so callers have to check
        /// the result.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider stateMgr, BusinessEntity o)
        {
            _logger.Trace("GetCusInvolvementInfo.DoProcess started");
            var cusInvolvementInput = o as CusInvolvementInfoInput;
            // A wrong entity type or a null input returns null, with no trace beyond the start
            // message.
            if (cusInvolvementInput == null) return null;

            var customers = ((ICustomers)CALNENIX.Global.GetCollectionReadOnly(cusInvolvementInput.OrgId, cusInvolvementInput.OrgUnitId, Enumerations.NamespaceEnum.BusinessLogic, "Customers"));
            customers.Filter.Add("MasterCustomerId", Enumerations.QueryOperatorEnum.Equal, cusInvolvementInput.MasterCustomerId);
            // The sub customer id is compared as a string, and a null id is matched as "0".
            customers.Filter.Add("SubCustomerId", Enumerations.QueryOperatorEnum.Equal, (cusInvolvementInput.SubCustomerId ?? 0).ToString());
            customers.Fill();
            // If the filter returns more than one customer, only the first is used.
            var customer = customers.Count > 0 ? customers[0] : null;

            if (customer == null)
            {
                _logger.Trace(string.Format("GetCusInvolvementInfo.DoProcess exited as Customer not found based on input MCID:{0},OrgId:{1},OrgUnitId:{2}", cusInvolvementInput.MasterCustomerId, cusInvolvementInput.OrgId, cusInvolvementInput.OrgUnitId));
                return null;
            }

            // The true argument is passed to GetInvolvementInfo as given. The resulting DataSet's
            // first table supplies the involvement rows.
            var result = customer.GetInvolvementInfo(true);

            if (result != null && result.Tables.Count > 0 && result.Tables[0].Rows.Count > 0)
            {
                var cusInvolvements = new CusInvolvements();
                // Built once per call, and only when rows exist, then reused for every date
                // conversion below.
                var culture = new CultureInfo(ConfigurationManager.AppSettings["DefaultLanguage"]);
                foreach (DataRow row in result.Tables[0].Rows)
                {
                    // A date becomes null both when its column is null and when it holds blank
                    // text, so blank strings never reach Convert.ToDateTime. Text columns stay
                    // null rather than string.Empty, unlike in the roster operations.
                    var obj = new CusInvolvementInfo()
                    {
                        AdditionalReference = row.IsNull("ADDITIONAL_REFERENCE") ? (int?)null : Convert.ToInt32(row["ADDITIONAL_REFERENCE"]),
                        BeginDate = row.IsNull("BEGIN_DATE") ? (DateTime?)null : string.IsNullOrWhiteSpace(row["BEGIN_DATE"].ToString()) ? (DateTime?)null : Convert.ToDateTime(row["BEGIN_DATE"], culture),
                        CycleEndDate = row.IsNull("CYCLE_END_DATE") ? (DateTime?)null : string.IsNullOrWhiteSpace(row["CYCLE_END_DATE"].ToString()) ? (DateTime?)null : Convert.ToDateTime(row["CYCLE_END_DATE"], culture),
                        FulfillStatusCode = row.IsNull("FULFILL_STATUS_CODE") ? null : Convert.ToString(row["FULFILL_STATUS_CODE"]),
                        GraceDate = row.IsNull("GRACE_DATE") ? (DateTime?)null : string.IsNullOrWhiteSpace(row["GRACE_DATE"].ToString()) ? (DateTime?)null : Convert.ToDateTime(row["GRACE_DATE"], culture),
                        Membership = row.IsNull("MEMBERSHIP") ? null : Convert.ToString(row["MEMBERSHIP"]),
                        RecordTypeCode = row.IsNull("RECORD_TYPE_CODE") ? null : Convert.ToString(row["RECORD_TYPE_CODE"]),
                        Reference = row.IsNull("REFERENCE") ? null : Convert.ToString(row["REFERENCE"]),
                        SortOrder = row.IsNull("SORT_ORDER") ? (int?)null : Convert.ToInt32(row["SORT_ORDER"]),
                        StatusDescription = row.IsNull("STATUS_DESCR") ? null : Convert.ToString(row["STATUS_DESCR"]),
                        VIPCommitteePriority = row.IsNull("VIP_COMMITTEE_PRIORITY") ? (int?)null : Convert.ToInt32(row["VIP_COMMITTEE_PRIORITY"])
                    };
                    cusInvolvements.Involvements.Add(obj);
                }
                _logger.Trace(string.Format("GetCusInvolvementInfo.DoProcess exited with output for input MCID:{0},OrgId:{1},OrgUnitId:{2}", cusInvolvementInput.MasterCustomerId, cusInvolvementInput.OrgId, cusInvolvementInput.OrgUnitId));

                return cusInvolvements;
            }
            else
            {
                _logger.Trace(string.Format("GetCusInvolvementInfo.DoProcess exited with null as output for input MCID:{0},OrgId:{1},OrgUnitId:{2}", cusInvolvementInput.MasterCustomerId, cusInvolvementInput.OrgId, cusInvolvementInput.OrgUnitId));
                return null;
            }
        }
    }
}

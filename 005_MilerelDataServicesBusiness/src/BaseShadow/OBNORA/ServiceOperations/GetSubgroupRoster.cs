//Generated code for Shadow Class

using System;
using CALNENIX.VAF;
using CALNENIX.SqlObjects;
using CALNENIX.Common;
using System.Data;
using CALNENIX.BOF;
using CALNENIX.BOF.BusinessObjects;
using CALNENIX.BOF.BusinessObjects.Calculations;
using CALNENIX.BOF.BusinessObjects.Collections;
using CALNENIX.BOF.BusinessObjects.NameObjects;
using CALNENIX.BOF.BusinessObjects.NameObjects.Collections;
using CALNENIX.API.Core;
using CALNENIX.Logging;
using CALNENIX.Validation;
using CALNENIX.Enumerations;
using CALNENIX.TSWeb;
using CALNENIX.Licensing;
using CALNENIX.Interfaces;
using CALNENIX.Caching;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.Persistence;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using System.Data;
    using System.Data.Services;

    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;

    using CALNENIX.DataAccess;
    using CALNENIX.SqlObjects;

    /// <summary>
    /// Runs the usp_Web_Get_Chapter_Roster procedure with search and paging filters. Each returned
    /// row is mapped to a SubgroupRosterItem, and the total count is kept on the roster.
    /// </summary>
    internal class GetSubgroupRoster : IServiceOperationManager
    {
        #region Static Fields

        /// <summary>
        /// The _logger.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion

        #region Public Methods and Operators

        /// <summary>
        /// DoProcess - to execute the GetSubgroupRoster OBNORA_API shadow method
        /// </summary>
        /// <param name="inputObj">
        /// </param>
        /// <returns>
        /// The <see cref="BusinessEntity"/>.
        /// </returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetSubgroupRoster");
            // The "as" cast gives null both for a null input and for a different entity type, so
            // both end in the 400 exception. That exception is thrown before the try, so it is not
            // rewrapped.
            var input = inputObj as SubgroupRosterInput;
            SubgroupRoster returnValue = null;
            if (input == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                throw new DataServiceException(400, "Input entity SubgroupRosterInput is null");
            }

            try
            {
                _logger.Trace("Setting up SP Request for GetSubgroupRoster");
                var sp = new CALNENIX.SqlObjects.StoredProcedureRequest("usp_Web_Get_Chapter_Roster");
                ProductHelpers.AddInputParam(sp,"ip_segment_owner_master_customer_id", input.SegmentOwnerMasterCustomerId);
                // A missing sub customer id is sent as 0.
                ProductHelpers.AddInputParam(sp,"ip_segment_owner_sub_customer_id", input.SegmentOwnerSubCustomerId ?? 0);
                ProductHelpers.AddInputParam(sp,"ip_first_name", input.FirstName);
                ProductHelpers.AddInputParam(sp,"ip_last_name", input.LastName);
                ProductHelpers.AddInputParam(sp,"ip_email_address", input.Email);
                ProductHelpers.AddInputParam(sp,"ip_city", input.City);
                ProductHelpers.AddInputParam(sp,"ip_state", input.StateCode);
                ProductHelpers.AddInputParam(sp,"ip_country_code", input.CountryCode);
                ProductHelpers.AddInputParam(sp,"ip_product_name", input.Membership);
                // Missing paging values mean page 1 with 20 rows. The other filters, null
                // included, are passed to AddInputParam exactly as they arrive.
                ProductHelpers.AddInputParam(sp,"ip_page_size", input.PageSize ?? 20);
                ProductHelpers.AddInputParam(sp,"ip_page_number", input.PageNumber ?? 1);
                _logger.Trace("End added all input params for SP");

                var request = new QueryRequest(sp);
                var result = CALNENIX.Global.App.Execute(request);
                // A failed call, a null DataSet, or a DataSet with no tables skips the mapping
                // entirely. Only the first table is ever read.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    if (result.DataSet.Tables[0].Rows.Count > 0)
                    {
                        returnValue = new SubgroupRoster();
                        returnValue.TotalItems = 0;
                        foreach (DataRow row in result.DataSet.Tables[0].Rows)
                        {
                            var item = new SubgroupRosterItem();
                            // A DBNull becomes 0, an empty string, or a null date, depending on
                            // the field. A column missing from the result makes IsNull throw
                            // ArgumentException, which the catch below wraps.
                            item.CustomerSegmentId = row.IsNull("CUS_SEGMENT_ID") ? 0 : Convert.ToInt64(row["CUS_SEGMENT_ID"]);
                            item.SegmentLinkId1 = row.IsNull("SEGMENT_LINK_ID1") ? string.Empty : Convert.ToString(row["SEGMENT_LINK_ID1"]);
                            item.SegmentLinkId2 = row.IsNull("SEGMENT_LINK_ID2") ? string.Empty : Convert.ToString(row["SEGMENT_LINK_ID2"]);
                            item.OrganizationId = row.IsNull("ORG_ID") ? string.Empty : Convert.ToString(row["ORG_ID"]);
                            item.OrganizationUnitId = row.IsNull("ORG_UNIT_ID") ? string.Empty : Convert.ToString(row["ORG_UNIT_ID"]);
                            item.SubgroupMasterCustomerId = row.IsNull("SUBGROUP_MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(row["SUBGROUP_MASTER_CUSTOMER_ID"]);
                            // Convert.ToInt32 throws OverflowException for values outside the int
                            // range, and that exception is wrapped below too.
                            item.SubgroupSubCustomerId = row.IsNull("SUBGROUP_SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(row["SUBGROUP_SUB_CUSTOMER_ID"]);
                            item.MasterCustomerId = row.IsNull("MASTER_CUSTOMER_ID") ? string.Empty : Convert.ToString(row["MASTER_CUSTOMER_ID"]);
                            item.SubCustomerId = row.IsNull("SUB_CUSTOMER_ID") ? 0 : Convert.ToInt32(row["SUB_CUSTOMER_ID"]);
                            item.LastName = row.IsNull("LAST_NAME") ? string.Empty : Convert.ToString(row["LAST_NAME"]);
                            item.FirstName = row.IsNull("FIRST_NAME") ? string.Empty : Convert.ToString(row["FIRST_NAME"]);
                            item.Name = row.IsNull("NAME") ? string.Empty : Convert.ToString(row["NAME"]);
                            item.PrimaryEmailAddress = row.IsNull("PRIMARY_EMAIL_ADDRESS") ? string.Empty : Convert.ToString(row["PRIMARY_EMAIL_ADDRESS"]);
                            item.PrimaryPhone = row.IsNull("PRIMARY_PHONE") ? string.Empty : Convert.ToString(row["PRIMARY_PHONE"]);
                            item.City = row.IsNull("CITY") ? string.Empty : Convert.ToString(row["CITY"]);
                            item.State = row.IsNull("STATE") ? string.Empty : Convert.ToString(row["STATE"]);
                            item.PostalCode = row.IsNull("POSTAL_CODE") ? string.Empty : Convert.ToString(row["POSTAL_CODE"]);
                            item.CountryCode = row.IsNull("COUNTRY_CODE") ? string.Empty : Convert.ToString(row["COUNTRY_CODE"]);
                            item.CountryDescription = row.IsNull("COUNTRY_DESCR") ? string.Empty : Convert.ToString(row["COUNTRY_DESCR"]);
                            item.FormattedAddress = row.IsNull("FORMATTED_ADDRESS") ? string.Empty : Convert.ToString(row["FORMATTED_ADDRESS"]);
                            item.Membership = row.IsNull("MEMBERSHIP_PRODUCT_NAME") ? string.Empty : Convert.ToString(row["MEMBERSHIP_PRODUCT_NAME"]);
                            // The dates stay nullable, so a missing date reaches the caller as
                            // null instead of DateTime.MinValue.
                            item.InitialBeginDate = row.IsNull("INITIAL_BEGIN_DATE") ? (DateTime?) null : Convert.ToDateTime(row["INITIAL_BEGIN_DATE"]);
                            item.BeginDate = row.IsNull("CYCLE_BEGIN_DATE") ? (DateTime?) null : Convert.ToDateTime(row["CYCLE_BEGIN_DATE"]);
                            item.EndDate = row.IsNull("CYCLE_END_DATE") ? (DateTime?) null : Convert.ToDateTime(row["CYCLE_END_DATE"]);
                            // Every row overwrites TotalItems, so the last row's TOTAL_ITEMS is
                            // the one that stands. For example, three rows each holding 57 leave
                            // 57.
                            returnValue.TotalItems = row.IsNull("TOTAL_ITEMS") ? 0 : Convert.ToInt64(row["TOTAL_ITEMS"]);
                            returnValue.Items.Add(item);
                        }
                    }
                }

                // No rows, a failed call, or no tables all give an empty roster with TotalItems 0
                // instead of null.
                return returnValue ?? new SubgroupRoster() { TotalItems = 0, Items = new System.Data.Objects.DataClasses.EntityCollection<SubgroupRosterItem>() };
            }
            catch (Exception ex)
            {
                // Any failure inside the try, including conversion errors, is rethrown through
                // CreateException. The full ex.ToString(), stack trace included, is appended to
                // the message.
                throw ValidationHelpers.CreateException("DoProcess - GetSubgroupRoster: Error encountered while fetching Roster Data for Customer." + ex.ToString());
            }
        }

        #endregion
    }
}

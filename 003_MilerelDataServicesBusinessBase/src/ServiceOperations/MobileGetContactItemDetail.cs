/*
 * Fetches a contact-tracking activity for a customer and returns it together with its follow-up
 * activities. DoProcess calls the MOBILE2_GET_CONTACT_TRACKING_DETAIL stored procedure with the
 * customer ids, staff id and activity id. When the call succeeds and its first table has rows,
 * GenerateMobileContactDetail maps each row to a MobileContactActivityDetail. The row whose
 * activity id matches the requested one goes to ContactDetail and every other row goes to
 * Followup. A failed call or an empty result returns an empty output rather than an error.
 */
using System;
using System.Linq;
using System.Data.Objects.DataClasses;
using System.Data;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX;
using CALNENIX.API.Core;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class MobileGetContactItemDetail : IServiceOperationManager
    {
        /// <summary>
        /// Logger shared by all instances, used only in the catch blocks.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();
        #region DoProcess Method
        /// <summary>
        /// Unlike the delete operations, this method has no business-failure path: the only
        /// exceptions it throws are generic ones built in a catch.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetContactItemDetailInput iInput = null;
            MobileGetContactItemDetailOutput oResult = null;
            StoredProcedureRequest spContactDetail = null;
            QueryRequest oRequest = null;
            IQueryResult oQueryResult = null;

            try
            {
                iInput = ((MobileGetContactItemDetailInput)o);
                spContactDetail = new StoredProcedureRequest("MOBILE2_GET_CONTACT_TRACKING_DETAIL");
                spContactDetail.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MCID", iInput.MasterCustomerId, System.Data.ParameterDirection.Input));
                // A missing SubCustomerId is sent as 0.
                spContactDetail.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SCID", iInput.SubCustomerId.HasValue ? iInput.SubCustomerId.Value : 0, System.Data.ParameterDirection.Input));
                spContactDetail.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_STAFF_USER_ID", iInput.StaffId, System.Data.ParameterDirection.Input));
                // A missing ActivityId is sent as 0L, so the parameter is always a long.
                spContactDetail.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ACTIVITY_ID", iInput.ActivityId.HasValue ? iInput.ActivityId.Value : 0L, System.Data.ParameterDirection.Input));
                oRequest = new QueryRequest(spContactDetail);
                oQueryResult = Global.App.Execute(oRequest);
                // Stays an empty output when the call fails or returns no rows, so those cases
                // look like "nothing found" to the caller.
                oResult = new MobileGetContactItemDetailOutput();

                if (oQueryResult.Success)
                {
                    // Guards against a result with no tables or an empty first table; only table 0
                    // is read.
                    if (oQueryResult.DataSet.Tables != null && oQueryResult.DataSet.Tables.Count > 0 && oQueryResult.DataSet.Tables[0].Rows.Count > 0)
                    {
                        // A missing ActivityId is read as 0, the same value that was sent to the procedure.
                        oResult = GenerateMobileContactDetail(iInput.ActivityId.HasValue ? iInput.ActivityId.Value : 0L, oQueryResult.DataSet.Tables[0]);
                    }
                }
            }
            catch (Exception ex)
            {
                // The IsNull check covers a failed cast, which leaves iInput null before logging.
                _logger.Error("Input Parameter : " + Environment.NewLine + (iInput.IsNull() ? "" : iInput.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetContactItemDetail.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching contact tracking detail");
            }

            return oResult;
        }
        #endregion


        #region three bypass methods
        /// <summary>
        /// Turns each row of dtMain into a MobileContactActivityDetail and splits the rows by
        /// whether their activity id equals mainActivityId.
        /// </summary>
        MobileGetContactItemDetailOutput GenerateMobileContactDetail(long mainActivityId, DataTable dtMain)
        {
            MobileGetContactItemDetailOutput oResult = null;

            try
            {
                oResult = new MobileGetContactItemDetailOutput();
                // Only Followup is created here; ContactDetail is used as it comes from the output
                // type.
                oResult.Followup = new EntityCollection<MobileContactActivityDetail>();

                var contactActivities = (from dr in dtMain.AsEnumerable()
                                         select new MobileContactActivityDetail()
                                         {
                                             MasterCustomerId = dr["master_customer_id"].GetNullAsEmptyString(),
                                             SubCustomerId = Convert.ToInt32(dr["sub_customer_id"].GetNullAsDecimal()),
                                             ActivityId = dr["cus_activity_id"].IsDBNull() ? 0 : Convert.ToInt64(dr["cus_activity_id"].GetNullAsDecimal()),
                                             ActivityText = dr["activity_text"].GetNullAsEmptyString(),
                                             ActivityDate = dr["activity_date"].IsDBNull() ? System.DateTime.MinValue.ConvertToUTCString() : dr.Field<DateTime>("activity_date").ConvertToUTCString(),
                                             CallTypeCode = dr["CALL_TYPE_CODE"].GetNullAsEmptyString(),
                                             StaffUserId = dr["STAFF_USER_ID"].GetNullAsEmptyString(),
                                             PersonContacted = dr["PERSON_CONTACTED"].GetNullAsEmptyString(),
                                             KeyCode = dr["KEY_CODE"].GetNullAsEmptyString(),
                                             MarketCode = dr["MARKET_CODE"].GetNullAsEmptyString(),
                                             ListCode = dr["LIST_CODE"].GetNullAsEmptyString(),
                                             ResolvedFlag = dr["RESOLVED_FLAG"].GetNullAsEmptyString(),
                                             ResolvedDate = dr["RESOLVED_DATE"].IsDBNull() ? System.DateTime.MinValue : dr.Field<DateTime>("RESOLVED_DATE"),
                                             Topic = dr["CALL_TOPIC_CODE"].GetNullAsEmptyString(),
                                             Subject = dr["CALL_TOPIC_SUBCODE"].GetNullAsEmptyString(),
                                             PrivateFlag = dr["PRIVATE_CONTACT_FLAG"].GetNullAsEmptyString(),
                                             OrgId = dr["ORG_ID"].GetNullAsEmptyString(),
                                             OrgUnitId = dr["ORG_UNIT_ID"].GetNullAsEmptyString(),
                                             ParentActivityId = Convert.ToInt64(dr["PARENT_ACTIVITY_ID"].GetNullAsDecimal())
                                         }).ToList();

                // The rows are kept in table order in both lists.
                contactActivities.ForEach(aEntry =>
                {
                    // Example: with mainActivityId 500 and rows with ids 500, 501 and 502, the
                    // first row goes to ContactDetail and the other two go to Followup.
                    if (aEntry.ActivityId.Value == mainActivityId)
                    {
                        oResult.ContactDetail.Add(aEntry);
                    }
                    else
                    {
                        oResult.Followup.Add(aEntry);
                    }
                });
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.GenerateMobileContactActivity - " + ex.Message, ex);
                // Mapping errors, such as a missing column or a type mismatch, reach DoProcess as
                // this exception, and its catch then replaces it with its own generic one.
                throw ValidationHelpers.CreateException("Exception thrown while reading contacts from database output");
            }

            return oResult;
        }
        #endregion
    }
}

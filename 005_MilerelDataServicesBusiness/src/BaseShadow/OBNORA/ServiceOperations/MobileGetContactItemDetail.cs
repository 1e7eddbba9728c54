/*
 * Fetches contact-tracking detail for one activity of a customer by running the
 * MOBILE2_GET_CONTACT_TRACKING_DETAIL stored procedure through CALNENIX.Global.App. DoProcess
 * sends the customer IDs, the staff ID and the activity ID, with a null sub-customer or activity
 * ID sent as 0. When the call succeeds and the first result table has rows,
 * GenerateMobileContactDetail maps each row to a MobileContactActivityDetail. Rows whose activity
 * ID equals the requested one go to ContactDetail and all others go to Followup. Otherwise the
 * caller gets an empty output object, and any exception is logged and replaced by a generic
 * validation exception.
 */
using System.Linq;
using System.Data;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Serialization;
    using System;
    using CALNENIX;
    using CALNENIX.SqlObjects;
    using StoredProcedureRequest = CALNENIX.SqlObjects.StoredProcedureRequest;
    using System.Data.Objects.DataClasses;
    using Milerel.Logging;

    /// <summary>
    /// this class performs GetContactItemDetail operation
    /// </summary>
    internal class MobileGetContactItemDetail : IServiceOperationManager
    {
        /// <summary>
        /// logger object
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// This method defines the service operation: MobileGetContactItemDetail
        /// It fetches the Contact Tracking Dtail of a selected customer.
        /// </summary>
        /// <param name="StateMgr">BOC State Provider(optional)</param>
        /// <param name="o">Instance of the input entity type</param>
        /// <returns>Instance of the output entity type</returns>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetContactItemDetailInput input = null;
            MobileGetContactItemDetailOutput output = null;
            IStoredProcedureRequest req = null;
            QueryRequest query = null;
            IQueryResult result = null;

            try
            {
                // An input of another entity type makes this cast throw, and the catch turns that
                // into the generic failure.
                input = (MobileGetContactItemDetailInput)o;

                req = new StoredProcedureRequest("MOBILE2_GET_CONTACT_TRACKING_DETAIL");
                req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MCID", input.MasterCustomerId, System.Data.ParameterDirection.Input));
                // A null SubCustomerId is sent to the procedure as 0.
                req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SCID", input.SubCustomerId.HasValue ? input.SubCustomerId.Value : 0, System.Data.ParameterDirection.Input));
                req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_STAFF_USER_ID", input.StaffId, System.Data.ParameterDirection.Input));
                // A null ActivityId is sent as 0 as well.
                req.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ACTIVITY_ID", input.ActivityId.HasValue ? input.ActivityId.Value : 0, System.Data.ParameterDirection.Input));

                // The stored-procedure request is wrapped in a QueryRequest with null as its
                // second argument and run in one Execute call.
                query = new QueryRequest(req, null);

                result = CALNENIX.Global.App.Execute(query);

                // This empty output is returned when the call fails or yields no rows.
                output = new MobileGetContactItemDetailOutput();

                // Each condition guards the next: Success, then a table collection, then at least
                // one table, then at least one row in the first table.
                if (result.Success && result.DataSet.Tables != null && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
                {
                    // A missing ActivityId is read as 0, the same value that was sent to the procedure.
                    output = this.GenerateMobileContactDetail(input.ActivityId.HasValue ? input.ActivityId.Value : 0, result.DataSet.Tables[0]);
                }
            }
            catch (Exception ex)
            {
                _logger.Error("Input Parameter : " + Environment.NewLine + ((input == null) ? string.Empty : input.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetContactItemDetail.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching contact tracking detail");
            }

            return output;
        }


        /// <summary>
        /// this method generates Mobile dcti entity from datatable
        /// </summary>
        /// <param name="mainActivityId">activity id of contact associated with a customer</param>
        /// <param name="dtMain">datatable having contact ativity information</param>
        /// <returns>mobiledcti objects</returns>
        private MobileGetContactItemDetailOutput GenerateMobileContactDetail(long mainActivityId, DataTable dtMain)
        {

            MobileGetContactItemDetailOutput oResult = null;

            try
            {
                oResult = new MobileGetContactItemDetailOutput();
                // Followup gets a new collection here, while ContactDetail is used as the new
                // output object holds it.
                oResult.Followup = new EntityCollection<MobileContactActivityDetail>();

                // Each row is mapped by column name, so a missing column throws and surfaces as
                // the generic read failure. A null cus_activity_id becomes 0, a null activity_date
                // becomes DateTime.MinValue before conversion to a UTC string, and a null
                // RESOLVED_DATE stays DateTime.MinValue.
                dtMain.AsEnumerable().Select(dr => new EF.Model.OBNORA.DataModel.MobileContactActivityDetail
                {
                    MasterCustomerId = dr["master_customer_id"].GetNullAsEmptyString(),
                    SubCustomerId = Convert.ToInt32(dr["sub_customer_id"].GetNullAsDecimal()),
                    ActivityId = (dr["cus_activity_id"].IsDBNull() ? 0 : Convert.ToInt64(dr["cus_activity_id"].GetNullAsDecimal())),
                    ActivityText = dr["activity_text"].GetNullAsEmptyString(),
                    ActivityDate = (dr["activity_date"].IsDBNull() ? DateTime.MinValue.ConvertToUTCString() : dr.Field<DateTime>("activity_date").ConvertToUTCString()),
                    CallTypeCode = dr["CALL_TYPE_CODE"].GetNullAsEmptyString(),
                    StaffUserId = dr["STAFF_USER_ID"].GetNullAsEmptyString(),
                    PersonContacted = dr["PERSON_CONTACTED"].GetNullAsEmptyString(),
                    KeyCode = dr["KEY_CODE"].GetNullAsEmptyString(),
                    MarketCode = dr["MARKET_CODE"].GetNullAsEmptyString(),
                    ListCode = dr["LIST_CODE"].GetNullAsEmptyString(),
                    ResolvedFlag = dr["RESOLVED_FLAG"].GetNullAsEmptyString(),
                    ResolvedDate = (dr["RESOLVED_DATE"].IsDBNull() ? DateTime.MinValue : dr.Field<DateTime>("RESOLVED_DATE")),
                    Topic = dr["CALL_TOPIC_CODE"].GetNullAsEmptyString(),
                    Subject = dr["CALL_TOPIC_SUBCODE"].GetNullAsEmptyString(),
                    PrivateFlag = dr["PRIVATE_CONTACT_FLAG"].GetNullAsEmptyString(),
                    OrgId = dr["ORG_ID"].GetNullAsEmptyString(),
                    OrgUnitId = dr["ORG_UNIT_ID"].GetNullAsEmptyString(),
                    ParentActivityId = Convert.ToInt64(dr["PARENT_ACTIVITY_ID"].GetNullAsDecimal()),
                }).ToList() //Above LINQ statement would generate Activity entity which will have activity tracking information
                .ForEach(aEntry =>
                {
                    // Example: with mainActivityId 42 and rows for activities 42, 57 and 58, one
                    // entry lands in ContactDetail and two in Followup. When no ActivityId was
                    // given, the value is 0, so only rows with a null or zero activity ID match.
                    if (aEntry.ActivityId.Value == mainActivityId)//if this activity is main activity i.e., the one that was selected by user to display activity detail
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
                // Any mapping or conversion error is logged with its exception and rethrown as a
                // generic validation exception.
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.GenerateMobileContactActivity - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while reading contacts from database output");
            }

            return oResult;
        }
    }
}

/*
 * Returns one page of contact-tracking activity for a customer by calling a stored procedure,
 * together with the total row count. DoProcess builds the procedure parameters with defaults
 * (start index 0, 10 rows per page, sub customer 0) and runs the query. It reads the total from
 * the ParameterReturnValues table and maps the first result table through
 * GenerateMobileContactActivity. Any exception is logged with the serialized input and replaced by
 * a generic data service exception.
 */
using System;
using System.Linq;
using System.Data.Objects.DataClasses;
using System.Data;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using Milerel.DataServices.Serialization;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MobileGetContactListing : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetContactListingInput input = null;
            MobileGetContactListingOutput output = null;
            CALNENIX.SqlObjects.IStoredProcedureRequest request = null;
            CALNENIX.SqlObjects.QueryRequest queryRequest = null;
            CALNENIX.SqlObjects.IQueryResult results = null;
            // -1 is only the initial value sent for the output parameter. The real total comes
            // back in the ParameterReturnValues table.
            int totalRecords = -1;
            
            try
            {
                input = (MobileGetContactListingInput)o;
                request = new CALNENIX.SqlObjects.StoredProcedureRequest("MOBILE2_GET_CONTACT_TRACKING_LIST");

                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_START_INDEX", (input.StartIndex.HasValue) ? input.StartIndex.Value : 0, ParameterDirection.Input));
                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", (input.ItemsPerPage.HasValue) ? input.ItemsPerPage.Value : 10, ParameterDirection.Input));
                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_MCID", input.MasterCustomerId, ParameterDirection.Input));
                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_SCID", (input.SubCustomerId.HasValue) ? input.SubCustomerId.Value : 0, ParameterDirection.Input));
                
                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@IP_STAFF_USER_ID", input.StaffId, ParameterDirection.Input));
                request.InvocationParameters.Add(new CALNENIX.SqlObjects.StoredProcedureParameterItem("@OP_TOTAL_COUNT", totalRecords, ParameterDirection.Output));

                queryRequest = new CALNENIX.SqlObjects.QueryRequest(request);
                results = CALNENIX.Global.App.Execute(queryRequest);

                // The output echoes the effective paging values, so missing inputs show as 0 and
                // 10. TotalResults stays 0 unless rows come back.
                output = new MobileGetContactListingOutput()
                {
                    StartIndex = (input.StartIndex.HasValue) ? input.StartIndex.Value : 0,
                    PageSize = (input.ItemsPerPage.HasValue) ? input.ItemsPerPage.Value : 10,
                    TotalResults = 0
                };

                // When the query fails or returns no rows, the output is returned with
                // TotalResults 0 and ContactList left unset.
                if (results.Success)
                {
                    //Step 1 - Read Total count from the DB as output paramaters and set them in the result set
                    if (results.DataSet.Tables != null)
                    {
                        // The total is read only when the first table has rows, so an empty page
                        // always reports a total of 0.
                        if (results.DataSet.Tables.Count > 0 && results.DataSet.Tables[0].Rows.Count > 0)
                        {
                            if (results.DataSet.Tables["ParameterReturnValues"].IsValid())
                            {
                                // The value arrives as a string. Convert.ToInt32 turns null into
                                // 0, and non-numeric text throws into the catch below.
                                output.TotalResults = Convert.ToInt32(results.DataSet.Tables["ParameterReturnValues"].Rows[0].Field<string>("ParameterValue"));
                            }

                            output.ContactList = this.GenerateMobileContactActivity(results.DataSet.Tables[0]);
                        }
                    }
                }
            }
            catch (Exception Ex)
            {
                // input is null here when the cast itself failed, so the log writes an empty
                // string instead of the serialized input.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.ToSerializedXml())); // For Debug purpose
                _logger.ErrorException("Exception thrown inside MobileGetContactListing.DoProcess - " + Ex.Message, Ex);
                // Callers see only this fixed message. The original exception is written to the
                // log alone.
                throw ValidationHelpers.CreateException("Exception thrown while fetching contact tracking list");
            }
            return output;
        }

        /// <summary>
        /// Returns null when the table fails IsValid. Any mapping error is logged and rethrown as a
        /// data service exception.
        /// </summary>
        private EntityCollection<MobileContactActivity> GenerateMobileContactActivity(DataTable dtMain)
        {
            EntityCollection<MobileContactActivity> result = null;
            try
            {
                if (dtMain.IsValid())
                {
                    // Null IDs become 0, and a null activity date becomes DateTime.MinValue as a
                    // UTC string. Decimal ID columns are narrowed, so cus_activity_id 12345.0
                    // becomes 12345.
                    result = dtMain.AsEnumerable().Select(dr => new MobileContactActivity()
                    {
                        ActivityText = dr["activity_text"].GetNullAsEmptyString(),
                        ActivityId = (dr["cus_activity_id"].IsDBNull()) ? 0 : Convert.ToInt64(dr["cus_activity_id"].GetNullAsDecimal()),
                        ActivityDate = (dr["activity_date"].IsDBNull()) ? DateTime.MinValue.ConvertToUTCString() : dr.Field<DateTime>("activity_date").ConvertToUTCString(),
                        MasterCustomerId = dr["master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerId = (dr["sub_customer_id"].IsDBNull()) ? 0 : Convert.ToInt32(dr["sub_customer_id"].GetNullAsDecimal())
                    }).ToEntityCollection();
                }
            }
            catch (Exception Ex)
            {
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.GenerateMobileContactActivity - " + Ex.Message, Ex);
                throw ValidationHelpers.CreateException("Exception thrown while reading contacts from database output");
            }
            return result;
        }
    }
}

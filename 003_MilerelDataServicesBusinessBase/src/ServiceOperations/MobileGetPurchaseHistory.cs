/*
 * Runs the MOBILE2_GET_PURCHASE_HISTORY stored procedure for one customer and one page of results,
 * and turns its result sets into a MobileGetPurchaseHistoryOutput. DoProcess builds the parameter
 * list, executes it through CALNENIX.Global.App and copies the paging values into the output. It
 * then reads the total count from the ParameterReturnValues table and passes the first result
 * table to GenerateMobilePurchaseItem. On the first page it also passes the second table to
 * GenerateMobileSubSystems. Any exception in these steps is logged with the serialized input and
 * replaced by a generic exception.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Repositories;
using Milerel.DataServices.Common.Exceptions;
using System;
using System.Linq;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using CALNENIX.SqlObjects;
using CALNENIX.Enumerations;
using System.Data;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// This is the main business entity logic class for retrieve purchase history information. 
    /// </summary>
    /// <remarks> 
    /// DO NOT CALL THIS CLASS DIRECTLY. 
    /// Use a service operation factory to get a concrete class for this operation based on product type. 
    /// </remarks>
    internal class MobileGetPurchaseHistory : IServiceOperationManager
    {
        /// <summary>
        /// Static, so every instance shares it; the catch blocks write the failing input and the
        /// exception here before replacing the exception.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetPurchaseHistoryInput input = null;
            MobileGetPurchaseHistoryOutput outputTemp = null;
            IStoredProcedureRequest str = null;
            QueryRequest qr = null;
            IQueryResult iqr = null;
            // Only seeds the value of the output parameter and is not read again; the procedure's
            // total count comes back in the ParameterReturnValues table instead.
            Int32 intRowCount = -1;

            try
            {
                input = (MobileGetPurchaseHistoryInput)o;

                str = new StoredProcedureRequest("MOBILE2_GET_PURCHASE_HISTORY");

                //need to setup the exact order of the params in the procedure list
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", (input.StartIndex.HasValue ? input.StartIndex.Value : 0), ParameterDirection.Input));
                // A missing start index becomes 0 and a missing page size becomes 10. The output
                // below uses the same defaults, so a request with neither reports StartIndex 0 and
                // PageSize 10.
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", (input.ItemsPerPage.HasValue ? input.ItemsPerPage.Value : 10), ParameterDirection.Input));
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID", input.MasterCustomerId, ParameterDirection.Input));
                // A missing sub customer id is sent as 0.
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID", (input.SubCustomerId.HasValue ? input.SubCustomerId.Value : 0), ParameterDirection.Input));
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SUBSYSTEM", input.Subsystem, ParameterDirection.Input));
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", intRowCount, ParameterDirection.Output));


                qr = new QueryRequest(str);
                iqr = CALNENIX.Global.App.Execute(qr);

                // The output is built before the success check. A failed or empty query therefore
                // still returns the paging values with TotalResults 0 and no purchase or subsystem
                // list, rather than throwing.
                outputTemp = new MobileGetPurchaseHistoryOutput
                {
                    StartIndex = (input.StartIndex.HasValue ? input.StartIndex.Value : 0),
                    PageSize = (input.ItemsPerPage.HasValue ? input.ItemsPerPage.Value : 10),
                    TotalResults = 0
                };


                if (iqr.Success)
                {
                    // The total count is read only when the first table has rows, so an empty page
                    // leaves TotalResults at 0 even if the procedure reported a count.
                    if (iqr.DataSet.Tables != null && iqr.DataSet.Tables.Count > 0 &&
                        iqr.DataSet.Tables[0].Rows.Count > 0)
                    {
                        if (iqr.DataSet.Tables["ParameterReturnValues"].IsValid())
                        {
                            // ParameterValue is read as a string and converted; a null value gives
                            // 0, and a non-numeric one throws a FormatException that the catch
                            // below turns into the generic exception.
                            outputTemp.TotalResults = Convert.ToInt32(iqr.DataSet.Tables["ParameterReturnValues"].Rows[0].Field<string>("ParameterValue"));
                        }


                        outputTemp.PurchaseList = GenerateMobilePurchaseItem(iqr.DataSet.Tables[0]);
                        // The subsystem list comes only with the page whose start index is
                        // explicitly 1. An omitted start index defaults to 0 and so gets no
                        // subsystem list.
                        if (input.StartIndex.HasValue && input.StartIndex.Value == 1)
                        {
                            outputTemp.SubSystemList = GenerateMobileSubSystems(iqr.DataSet.Tables[1]);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // input is still null when the cast above failed, and the IsNull check picks an
                // empty string in that case instead of serializing.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetPurchaseHistory.DoProcess - " + ex.Message, ex);
                // The original exception is only logged; callers receive a new exception that
                // carries this fixed message.
                throw ValidationHelpers.CreateException("Exception thrown while fetching purchase history information");
            }
            return outputTemp as BusinessEntity;
        }//DoProcess ends

        /// <summary>
        /// Maps each row of the purchase table to a MobilePurchaseItem and returns them as an
        /// entity collection, or null when IsValid rejects the table. Database nulls become empty
        /// strings, 0 for numbers and the default DateTime for order_date. order_line_no is read as
        /// decimal and converted to int, so 3.0 becomes 3.
        /// </summary>
        private EntityCollection<MobilePurchaseItem> GenerateMobilePurchaseItem(DataTable dtMain)
        {
            EntityCollection<MobilePurchaseItem> collEntity = null;
            try
            {
                if (dtMain.IsValid())
                {
                    collEntity = dtMain.AsEnumerable().Select(dr => new MobilePurchaseItem
                    {
                        OrderNo = dr["order_no"].GetNullAsEmptyString(),
                        OrderLineNo = DBNull.Value.Equals(dr["order_line_no"]) ? 0 : Convert.ToInt32(dr.Field<decimal>("order_line_no")),
                        OrderDate = DBNull.Value.Equals(dr["order_date"]) ? new DateTime() : dr.Field<DateTime>("order_date"),
                        ShortName = dr["short_name"].GetNullAsEmptyString(),
                        OpenBalance = DBNull.Value.Equals(dr["open_balance"]) ? 0 : dr.Field<decimal>("open_balance"),
                        TotalAmount = DBNull.Value.Equals(dr["actual_total_amount"]) ? 0 : dr.Field<decimal>("actual_total_amount"),
                        SubSystem = dr["subsystem"].GetNullAsEmptyString(),
                        InvoiceNo = dr["invoice_no"].GetNullAsEmptyString()
                    }).ToEntityCollection();
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.GenerateMobileRelationships - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating relationships from database output");
            }
            return collEntity;

        }

        /// <summary>
        /// Maps each row of the subsystem table to a MobileSubSystems entry, or returns null when
        /// IsValid rejects the table. The description has "subsystem" and "Subsystem" removed,
        /// matched case-sensitively, so "Order Subsystem" becomes "Order " with its trailing space.
        /// Other casings such as "SUBSYSTEM" stay.
        /// </summary>
        private EntityCollection<MobileSubSystems> GenerateMobileSubSystems(DataTable dtMain)
        {
            EntityCollection<MobileSubSystems> collEntity = null;
            try
            {
                if (dtMain.IsValid())
                {
                    collEntity = dtMain.AsEnumerable().Select(dr => new MobileSubSystems
                    {
                        Description = dr["subsystem_name"].GetNullAsEmptyString().Replace("subsystem","").Replace("Subsystem",""),
                        SubSystem = dr["subsystem"].GetNullAsEmptyString(),
                    }).ToEntityCollection();
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.GenerateMobileSubSystems - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating subsystems from database output");
            }
            return collEntity;

        }


    }
}

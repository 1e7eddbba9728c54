/*
 * Fetches one page of a customer's purchase history through the MOBILE2_GET_PURCHASE_HISTORY
 * stored procedure and maps the result tables into a MobilePurchaseItem list and, on page 1, a
 * subsystem list. DoProcess builds the procedure parameters, runs them through App.Execute and
 * fills the output. It then hands the first table to GenerateMobilePurchaseItem and the second
 * table to GenerateMobileSubSystems. Each method logs its own failures and rethrows them as a
 * generic exception from ValidationHelpers.CreateException, so callers never see the underlying
 * error.
 */
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;

using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;

using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation class to perform custom business operation MobileGetPurchaseHistory
    /// </summary>
    internal class MobileGetPurchaseHistory : IServiceOperationManager
    {
        /// <summary>
        /// A single static logger is shared by every call of this operation, and each catch block
        /// below writes to it before throwing.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Method to perform custom business operation: MobileGetPurchaseHistory
        /// </summary>
        /// <param name="StateMgr">Data context</param>
        /// <param name="o">Object of type MobileGetPurchaseHistoryInput</param>
        /// <returns>Object of type MobileGetPurchaseHistoryOutput</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Declared before the try so the catch block can still log the input. It is still null
            // there if the cast itself failed.
            MobileGetPurchaseHistoryInput mghInput = null;
            MobileGetPurchaseHistoryOutput mghOutput = null;

            IStoredProcedureRequest request = null;
            QueryRequest queryRequest = null;
            IQueryResult queryResult = null;

            // Only the starting value of the output parameter. The total count is read back from
            // the ParameterReturnValues table instead.
            int IntRetVal = -1;

            try
            {
                mghInput = (MobileGetPurchaseHistoryInput)o;

                // Missing paging and sub-customer values fall back to fixed defaults. For example,
                // an input with no StartIndex, no ItemsPerPage and no SubCustomerId sends 0, 10
                // and 0.
                request = new StoredProcedureRequest("MOBILE2_GET_PURCHASE_HISTORY");
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", mghInput.StartIndex.HasValue ? mghInput.StartIndex.Value : 0, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", mghInput.ItemsPerPage.HasValue ? mghInput.ItemsPerPage.Value : 10, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID", mghInput.MasterCustomerId, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID", mghInput.SubCustomerId.HasValue ? mghInput.SubCustomerId.Value : 0, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SUBSYSTEM", mghInput.Subsystem, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", IntRetVal, ParameterDirection.Output));

                queryRequest = new QueryRequest(request);
                queryResult = App.Execute(queryRequest);

                // The output repeats the same defaults, so the caller sees the paging values that
                // were actually sent. TotalResults stays 0 unless the block below overwrites it.
                mghOutput = new MobileGetPurchaseHistoryOutput()
                {
                    StartIndex = mghInput.StartIndex.HasValue ? mghInput.StartIndex.Value : 0,
                    PageSize = mghInput.ItemsPerPage.HasValue ? mghInput.ItemsPerPage.Value : 10,
                    TotalResults = 0
                };

                // If the first table has no rows, the output is returned with only its paging
                // fields set; PurchaseList and SubSystemList are left unassigned.
                if (queryResult.Success && queryResult.DataSet.Tables != null &&
                    queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    if (queryResult.DataSet.Tables["ParameterReturnValues"].IsValid())
                    {
                        // The count comes back as a string in the first row's ParameterValue
                        // column. For example, "42" becomes 42, and a non-numeric value throws
                        // into the catch below.
                        mghOutput.TotalResults = Convert.ToInt32(queryResult.DataSet.Tables["ParameterReturnValues"].Rows[0].Field<string>("ParameterValue"));
                    }

                    mghOutput.PurchaseList = GenerateMobilePurchaseItem(queryResult.DataSet.Tables[0]);

                    if (mghInput.StartIndex.HasValue)
                    {
                        // The subsystem list is built only when StartIndex is exactly 1. On that
                        // page the procedure is expected to return a second table; without one,
                        // Tables[1] throws and the catch reports the generic error.
                        if (mghInput.StartIndex.Value == 1)
                        {
                            mghOutput.SubSystemList = GenerateMobileSubSystems(queryResult.DataSet.Tables[1]);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // The input is serialized into the log so that the failing request can be
                // reproduced.
                _logger.Error("Input Parameter : " + Environment.NewLine + (mghInput.IsNull() ? "" : mghInput.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetPurchaseHistory.DoProcess - " + ex.Message, ex);
                // Only a general message reaches the caller; the exception itself stays in the
                // log.
                throw ValidationHelpers.CreateException("Exception thrown while fetching purchase history information");
            }

            return mghOutput;
        }

        /// <summary>
        /// Helper method to structure the output of purchase history.
        /// </summary>
        /// <param name="dtMain">Main data table.</param>
        /// <returns>Collection of MobilePurchaseItem.</returns>
        private EntityCollection<MobilePurchaseItem> GenerateMobilePurchaseItem(DataTable dtMain)
        {
            // Stays null when the table fails IsValid, so the caller's PurchaseList is null rather
            // than empty.
            EntityCollection<MobilePurchaseItem> entityMobilePurchaseItem = null;

            try
            {
                if (dtMain.IsValid())
                {
                    // Null columns map to 0, DateTime.MinValue or an empty string. order_line_no
                    // must be a decimal column: Field<decimal> throws otherwise, and
                    // Convert.ToInt32 rounds to even, so 2.5 becomes 2 and 3.5 becomes 4.
                    entityMobilePurchaseItem = dtMain.AsEnumerable().Select(dr => new MobilePurchaseItem
                    {
                        OrderNo = dr["order_no"].GetNullAsEmptyString(),
                        OrderLineNo = System.DBNull.Value.Equals(dr["order_line_no"]) ? 0 : Convert.ToInt32(dr.Field<decimal>("order_line_no")),
                        OrderDate = System.DBNull.Value.Equals(dr["order_date"]) ? DateTime.MinValue : dr.Field<DateTime>("order_date"),
                        ShortName = dr["short_name"].GetNullAsEmptyString(),
                        OpenBalance = System.DBNull.Value.Equals(dr["open_balance"]) ? 0 : dr.Field<decimal>("open_balance"),
                        TotalAmount = System.DBNull.Value.Equals(dr["actual_total_amount"]) ? 0 : dr.Field<decimal>("actual_total_amount"),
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

            return entityMobilePurchaseItem;
        }

        /// <summary>
        /// Helper method to structure the output of SubSystems.
        /// </summary>
        /// <param name="dtMain">Main data table.</param>
        /// <returns>Collection of MobileSubSystems.</returns>
        private EntityCollection<MobileSubSystems> GenerateMobileSubSystems(DataTable dtMain)
        {
            // Stays null when the second table fails IsValid.
            EntityCollection<MobileSubSystems> entityMobileSubSystems = null;

            try
            {
                if (dtMain.IsValid())
                {
                    // Both replacements are case-sensitive and leave surrounding spaces in place.
                    // For example, "Meetings Subsystem" becomes "Meetings " and "SUBSYSTEM" is not
                    // changed.
                    entityMobileSubSystems = dtMain.AsEnumerable().Select(dr => new MobileSubSystems
                    {
                        Description = dr["subsystem_name"].GetNullAsEmptyString().Replace("subsystem", "").Replace("Subsystem", ""), // remove Subsystem from subsystem name
                        SubSystem = dr["subsystem"].GetNullAsEmptyString()
                    }).ToEntityCollection();
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.GenerateMobileSubSystems - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while generating subsystems from database output");
            }

            return entityMobileSubSystems;
        }
    }
}

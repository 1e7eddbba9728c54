/*
 * Fetches one page of a customer's related records through the MOBILE2_GET_RELATIONSHIPS stored
 * procedure and returns them as MobileRelationship entries with paging and a total count.
 * DoProcess fills in the organization defaults, builds the procedure parameters and runs them
 * through App.Execute. It then hands the first table to GenerateMobileRelationships. Any failure
 * is logged and rethrown as a generic exception from ValidationHelpers.CreateException.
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
    /// Service operation class to perform custom business operation MobileGetRelationships
    /// </summary>
    internal class MobileGetRelationships : IServiceOperationManager
    {
        /// <summary>
        /// A single static logger is shared by all calls and written to before each rethrow.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Method to perform custom business operation: MobileGetRelationships
        /// </summary>
        /// <param name="StateMgr">Data context</param>
        /// <param name="o">Object of type MobileGetRelationshipsInput</param>
        /// <returns>Object of type MobileGetRelationshipsOutput</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Declared outside the try so the catch can log whatever input was cast.
            MobileGetRelationshipsInput mgrInput = null;
            MobileGetRelationshipsOutput mgrOutput = null;

            IStoredProcedureRequest request = null;
            QueryRequest queryRequest = null;
            IQueryResult queryResult = null;

            int IntRetVal = -1;

            try
            {
                mgrInput = (MobileGetRelationshipsInput)o;

                // Prepare the default org/org unit if not provided in the input
                if (string.IsNullOrEmpty(mgrInput.OrgId))
                {
                    // OrgUnitId is replaced along with OrgId, even if the caller supplied one.
                    // This writes to the input object itself, so the catch block logs the
                    // defaulted values. If OrgId is given but OrgUnitId is not, OrgUnitId is
                    // passed through unchanged.
                    mgrInput.OrgId = ConfigHelper.DefaultOrganizationId;
                    mgrInput.OrgUnitId = ConfigHelper.DefaultOrganizationUnitId;
                }

                request = new StoredProcedureRequest("MOBILE2_GET_RELATIONSHIPS");
                // With no StartIndex, ItemsPerPage or SubCustomerId, the procedure receives 0, 10
                // and 0.
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", mgrInput.StartIndex.HasValue ? mgrInput.StartIndex.Value : 0,ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", mgrInput.ItemsPerPage.HasValue ? mgrInput.ItemsPerPage.Value : 10, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MCID", mgrInput.MasterCustomerId,ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SCID", mgrInput.SubCustomerId.HasValue ? mgrInput.SubCustomerId.Value : 0,ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", mgrInput.OrgId, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", mgrInput.OrgUnitId, ParameterDirection.Input));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", IntRetVal, ParameterDirection.Output));

                queryRequest = new QueryRequest(request);
                queryResult = App.Execute(queryRequest);

                // These defaults match the ones sent to the procedure. TotalResults remains 0 if
                // no rows come back.
                mgrOutput = new MobileGetRelationshipsOutput()
                {
                    StartIndex = mgrInput.StartIndex.HasValue ? mgrInput.StartIndex.Value : 0,
                    PageSize = mgrInput.ItemsPerPage.HasValue ? mgrInput.ItemsPerPage.Value : 10,
                    TotalResults = 0
                };

                // When the first table is empty, Relationships is left unassigned and only the
                // paging fields are returned.
                if (queryResult.Success && queryResult.DataSet.Tables != null &&
                    queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    if (queryResult.DataSet.Tables["ParameterReturnValues"].IsValid())
                    {
                        // The total is parsed from the string ParameterValue column; a non-numeric
                        // value ends in the catch block.
                        mgrOutput.TotalResults = Convert.ToInt32(queryResult.DataSet.Tables["ParameterReturnValues"].Rows[0].Field<string>("ParameterValue"));
                    }

                    mgrOutput.Relationships = GenerateMobileRelationships(queryResult.DataSet.Tables[0]);
                }
            }
            catch (Exception ex)
            {
                // The serialized input is logged; it is empty when the cast failed before mgrInput
                // was assigned.
                _logger.Error("Input Parameter : " + Environment.NewLine + (mgrInput.IsNull() ? "" : mgrInput.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching relationships");
            }

            return mgrOutput;
        }

        /// <summary>
        /// Helper method to structure the output of relationships.
        /// </summary>
        /// <param name="dtMain">Main data table.</param>
        /// <returns>Collection of MobileRelationship.</returns>
        private EntityCollection<MobileRelationship> GenerateMobileRelationships(DataTable dtMain)
        {
            // Returned as null when the table fails IsValid.
            EntityCollection<MobileRelationship> entityMobileRelationship = null;

            try
            {
                if (dtMain.IsValid())
                {
                    // related_sub_customer_id must be a decimal column and is rounded to even by
                    // Convert.ToInt32; a DBNull value maps to 0. Any cast error is logged and
                    // rethrown as the generic exception.
                    entityMobileRelationship = dtMain.AsEnumerable().Select(dr => new MobileRelationship
                    {
                        MasterCustomerId = dr["related_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerId = System.DBNull.Value.Equals(dr["related_sub_customer_id"]) ? 0 : Convert.ToInt32(dr.Field<decimal>("related_sub_customer_id")),
                        RelationshipType = dr["relationship_type"].GetNullAsEmptyString(),
                        RelationshipCode = dr["relationship_code"].GetNullAsEmptyString(),
                        Name = dr["related_name"].GetNullAsEmptyString()
                    }).ToEntityCollection();
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.GenerateMobileRelationships - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while reading relationships from database output");
            }

            return entityMobileRelationship;
        }
    }
}

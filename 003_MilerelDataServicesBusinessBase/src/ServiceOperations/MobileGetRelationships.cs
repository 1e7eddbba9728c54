/*
 * Runs the MOBILE2_GET_RELATIONSHIPS stored procedure for one customer and one page of results,
 * and returns the related customers in a MobileGetRelationshipsOutput. DoProcess fills in default
 * organization ids when none are given and passes paging, customer and organization parameters. It
 * copies the paging values into the output and reads the total count from the
 * ParameterReturnValues table. GenerateMobileRelationships turns the first result table into the
 * Relationships collection. Any exception is logged with the serialized input and replaced by a
 * generic exception.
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
    /// This is the main business entity logic class for retrieve relationship information. 
    /// </summary>
    /// <remarks> 
    /// DO NOT CALL THIS CLASS DIRECTLY. 
    /// Use a service operation factory to get a concrete class for this operation based on product type. 
    /// </remarks>
    internal class MobileGetRelationships : IServiceOperationManager
    {
        /// <summary>
        /// Static, so every instance shares it; it is used only in the catch blocks.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetRelationshipsInput input = null;
            MobileGetRelationshipsOutput outputTemp = null;
            IStoredProcedureRequest str = null;
            QueryRequest qr = null;
            IQueryResult iqr = null;
            // Only seeds the output parameter; the total count is read from the
            // ParameterReturnValues table, not from this variable.
            Int32 intRowCount = -1;


            try
            {
                input = (MobileGetRelationshipsInput)o;

                // Both ids are replaced from configuration when OrgId is null or empty, even if an
                // OrgUnitId was supplied. The input object itself is changed, so the input logged
                // on failure shows the defaults.
                if (String.IsNullOrEmpty(input.OrgId))
                {
                    input.OrgId = ConfigHelper.DefaultOrganizationId;
                    input.OrgUnitId = ConfigHelper.DefaultOrganizationUnitId;
                }

                str = new StoredProcedureRequest("MOBILE2_GET_RELATIONSHIPS");

                //need to setup the exact order of the params in the procedure list
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", (input.StartIndex.HasValue ? input.StartIndex.Value : 0), ParameterDirection.Input));
                // A missing start index and page size default to 0 and 10, matching the values the
                // output below uses.
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", (input.ItemsPerPage.HasValue ? input.ItemsPerPage.Value : 10), ParameterDirection.Input));
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MCID", input.MasterCustomerId, ParameterDirection.Input));
                // A missing sub customer id is sent as 0.
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SCID",  (input.SubCustomerId.HasValue ? input.SubCustomerId.Value : 0), ParameterDirection.Input));
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", input.OrgId, ParameterDirection.Input));
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", input.OrgUnitId, ParameterDirection.Input));
                str.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", intRowCount, ParameterDirection.Output));

                qr = new QueryRequest(str);
                iqr = CALNENIX.Global.App.Execute(qr);

                // Built before the success check, so a failed or empty query returns the paging
                // values with TotalResults 0 and no Relationships rather than throwing.
                outputTemp = new MobileGetRelationshipsOutput
                {
                    StartIndex = (input.StartIndex.HasValue ? input.StartIndex.Value : 0),
                    PageSize = (input.ItemsPerPage.HasValue ? input.ItemsPerPage.Value : 10),
                    TotalResults = 0
                };


                if (iqr.Success)
                {
                    if (iqr.DataSet.Tables != null && iqr.DataSet.Tables.Count > 0 &&
                        iqr.DataSet.Tables[0].Rows.Count > 0)
                    {
                        // Checked only when the first table has rows, so an empty page reports
                        // TotalResults 0. A non-numeric ParameterValue throws and is turned into
                        // the generic exception below.
                        if (iqr.DataSet.Tables["ParameterReturnValues"].IsValid())
                        {
                            outputTemp.TotalResults = Convert.ToInt32(iqr.DataSet.Tables["ParameterReturnValues"].Rows[0].Field<string>("ParameterValue"));                           
                        }


                        outputTemp.Relationships = GenerateMobileRelationships(iqr.DataSet.Tables[0]);
                    }
                }
            }
            catch (Exception ex)
            {
                // input is still null when the cast above failed; the IsNull check then logs an
                // empty string instead of serializing.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileGetRelationships.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching relationships");
            }
            return outputTemp as BusinessEntity;
        }//DoProcess ends

  
        /// <summary>
        /// Maps each relationship row to a MobileRelationship, or returns null when IsValid rejects
        /// the table. Database nulls become empty strings. related_sub_customer_id is read as
        /// decimal and converted to int, with null giving 0.
        /// </summary>
        private EntityCollection<MobileRelationship> GenerateMobileRelationships(DataTable dtMain)
        {
            EntityCollection<MobileRelationship> collEntity = null;
            try
            {
                if (dtMain.IsValid())
                {
                    collEntity = dtMain.AsEnumerable().Select(dr => new MobileRelationship
                    {
                        MasterCustomerId = dr["related_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerId = DBNull.Value.Equals(dr["related_sub_customer_id"]) ? 0 : Convert.ToInt32(dr.Field<decimal>("related_sub_customer_id")),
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
            return collEntity;

        }




    }
}

/*
 * Returns the default committee structures for a committee and, optionally, the employer that a
 * member represents. DoProcess rejects a missing input with an HTTP 400 DataServiceException, runs
 * usp_Get_Committee_Structures for the committee ids and maps each row to a CommitteeStructure.
 * When the CommitteeMemberRepresentsEmployer runtime parameter is on and a member id is given, it
 * also loads that customer and copies the primary employer's label and ids onto the output. A call
 * that does not throw always returns an output. Any failure after validation is rethrown as a
 * validation exception that includes the original exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Data.Services;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Class to return Committee Structure Defaults
    /// Note: If the logged in customer is a member of a committee, the first
    /// structure returned would be for the logged in customer ( committee and member )
    /// </summary>
    internal class GetCommitteeDefaults : IServiceOperationManager
    {
        #region Private Fields

        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion Private Fields

        #region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetCommitteeDefaults");

            // Validate Input
            var input = inputObj as GetCommitteeDefaultsInput;

            GetCommitteeDefaultsOutput output = null;

            // Also true when inputObj is another type, since the cast uses "as"; the exception is
            // thrown outside the try, so the 400 status reaches the caller unchanged.
            if (input == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                throw new DataServiceException(400, "Input entity GetCommitteeDefaults is null");
            }

            // The service works by looking up all Sub-Committees by the specified input's Org, OrgUnit and Committee Master Customer Id
            // But by definition all Master Committees that need to be returned need to have the Root-JCC ( hence the exclusion of OrgUnit for search )
            try
            {
                _logger.Trace("Setting up SP Request for GetCommitteeDefaults");
                //    Pass in input parameters
                // Get a proper request object ready.
                IStoredProcedureRequest cmdRequest = new StoredProcedureRequest("usp_Get_Committee_Structures");
                // Inputs
                cmdRequest.AddInputParam("Committee_Master_Customer_Id", input.CommitteeMasterCustomerId);
              // A null committee sub id is sent as 0.
              cmdRequest.AddInputParam("Committee_Sub_Customer_Id", input.CommitteeSubCustomerId ?? 0);

                _logger.Trace("End added all input params for SP");
                var sreq = new QueryRequest(cmdRequest);
                var results = App.Execute(sreq);
                // Get all the standard attributes returned from service
                if (results.Success && results.DataSet != null && results.DataSet.Tables.Count > 0 && results.DataSet.Tables[0].Rows.Count > 0)
                {
                    // Init output collection
                    output = new GetCommitteeDefaultsOutput();
                    // Reached only when the call succeeded with at least one row in the first
                    // table; otherwise output stays null here, and the employer lookup below can
                    // still create it.
                    foreach (DataRow dataRow in results.DataSet.Tables[0].Rows)
                    {
                        var item = new CommitteeStructure();
                        item.CommitteeMasterCustomerId = dataRow.IsNull("COMMITTEE_MAST_CUST") ? string.Empty : Convert.ToString(dataRow["COMMITTEE_MAST_CUST"]);
                        item.CommitteeSubCustomerId = dataRow.IsNull("COMMITTEE_SUB_CUST") ? 0 : Convert.ToInt32(dataRow["COMMITTEE_SUB_CUST"]);
                        // Dates go through GetNullAsDateTime, while the text and integer columns
                        // fall back to an empty string or 0 when null.
                        item.BeginDate = dataRow["BEGIN_DATE"].GetNullAsDateTime();
                        item.EndDate = dataRow["END_DATE"].GetNullAsDateTime();
                        item.PositionCode = dataRow.IsNull("POSITION_CODE") ? string.Empty : Convert.ToString(dataRow["POSITION_CODE"]);
                        item.PositionSubCode = dataRow.IsNull("POSITION_SUBCODE") ? string.Empty : Convert.ToString(dataRow["POSITION_SUBCODE"]);
                        item.VotingStatus = dataRow.IsNull("VOTING_STATUS_CODE") ? string.Empty : Convert.ToString(dataRow["VOTING_STATUS_CODE"]);
                        item.TermCode = dataRow.IsNull("TERM_CODE") ? 0 : Convert.ToInt32(dataRow["TERM_CODE"]);

                        output.StructureList.Add(item);
                    }
                }

                // Look up the employer the member represents
                if (App.ApplicationRuntimeParameters.CommitteeMemberRepresentsEmployer && !string.IsNullOrWhiteSpace(input.MemberMasterCustomerId))
                {
                    // Reached only with the runtime flag on and a non-blank member id; output can
                    // still be null here when the procedure returned no rows.
                    if (output == null)
                    {
                        output = new GetCommitteeDefaultsOutput();
                    }

                    // The customer is looked up in the configured default organization and unit,
                    // not in one taken from the input.
                    string defaultOrgId = ConfigHelper.DefaultOrganizationId;
                    string defaultOrgUnitId = ConfigHelper.DefaultOrganizationUnitId;

                    var bos = (ICustomers)CALNENIX.Global.GetCollection(defaultOrgId, defaultOrgUnitId, NamespaceEnum.CustomerInfo, "Customers");
                    // A null member sub id is sent as 0.
                    bos.Fill(input.MemberMasterCustomerId, input.MemberSubCustomerId ?? 0);

                    // A member who is not found, or who has no primary employer, leaves the
                    // representing fields unset without raising an error.
                    if (bos.Count > 0)
                    {
                        var customer = bos[0];

                        if (customer.PrimaryEmployer != null)
                        {
                            output.RepresentsLabelName = customer.PrimaryEmployer.LabelName;
                            output.RepresentingMasterCustomerId = customer.PrimaryEmployer.MasterCustomerId;
                            output.RepresentingSubCustomerId = customer.PrimaryEmployer.SubCustomerId;
                        }
                    }
                }

                // Guarantees a non-null output with an empty structure list when neither the query
                // nor the employer lookup produced one.
                if (output == null)
                {
                    output = new GetCommitteeDefaultsOutput { StructureList = new EntityCollection<CommitteeStructure>() };
                }
            }
            catch (Exception exception)
            {
                // Catches failures from both the stored procedure and the customer lookup and
                // appends the full exception text.
                throw ValidationHelpers.CreateException("DoProcess - GetCommitteeDefaults: Error encountered while fetching Committee Defaults." + exception);
            }
            return output;
        }

        #endregion IServiceOperationManager Members
    }
}

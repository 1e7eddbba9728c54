/*
 * Returns the committee structure defaults for a committee customer, and optionally the employer
 * that a member represents. The input is checked first; then usp_Get_Committee_Structures is run
 * and each returned row is mapped to a CommitteeStructure. The output object is created lazily: by
 * the row loop, by the employer lookup, or as a fallback holding an empty StructureList. Any
 * exception raised inside the try block is rethrown through ValidationHelpers.CreateException with
 * the full exception text appended.
 */
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Data.Services;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.CustomerInfo;
using CALNENIX.SqlObjects;
using static CALNENIX.Global;
using static Milerel.DataServices.Business.Base.Helpers.ModExtensions;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetCommitteeDefaults : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity inputObj)
        {
            _logger.Trace("Called Service Operation GetCommitteeDefaults");

            // Because this uses "as", a wrong entity type becomes null and is rejected with a 400
            // below rather than an InvalidCastException.
            GetCommitteeDefaultsInput request = inputObj as GetCommitteeDefaultsInput;

            GetCommitteeDefaultsOutput results = null;

            if (request == null)
            {
                _logger.Trace("Input was invalid, hence throwing");
                // This throw sits outside the try block, so it reaches the caller without being
                // wrapped by the catch below.
                throw  new DataServiceException(400,"Input entity GetCommitteeDefaults is null");
            }

            try
            {
                _logger.Trace("Setting up SP Request for GetCommitteeDefaults");
                IStoredProcedureRequest spRequest = new StoredProcedureRequest("usp_Get_Committee_Structures");
                spRequest.AddInputParam("Committee_Master_Customer_Id", request.CommitteeMasterCustomerId);
                // A missing sub customer id is sent as 0.
                spRequest.AddInputParam("Committee_Sub_Customer_Id", request.CommitteeSubCustomerId.GetValueOrDefault(0));
                _logger.Trace("End added all input params for SP");
                var queryRequest = new QueryRequest(spRequest);                
                var response = App.Execute(queryRequest);

                // The output is created only when the query succeeds and returns at least one row;
                // otherwise results stays null here.
                if (response.Success && response.DataSet !=null && response.DataSet.Tables.Count > 0 && response.DataSet.Tables[0].Rows.Count > 0)
                {
                    results = new GetCommitteeDefaultsOutput();
                    foreach (System.Data.DataRow dr in response.DataSet.Tables[0].Rows)
                    {
                        var result = new CommitteeStructure();
                        // Null columns become string.Empty for text fields and 0 for the sub
                        // customer id and term code; the dates go through GetNullAsDateTime.
                        result.CommitteeMasterCustomerId = dr.IsNull("COMMITTEE_MAST_CUST") ? string.Empty : Convert.ToString(dr["COMMITTEE_MAST_CUST"]);
                        result.CommitteeSubCustomerId = dr.IsNull("COMMITTEE_SUB_CUST") ? 0 : Convert.ToInt32(dr["COMMITTEE_SUB_CUST"]);
                        result.BeginDate = dr["BEGIN_DATE"].GetNullAsDateTime();
                        result.EndDate = dr["END_DATE"].GetNullAsDateTime();
                        result.PositionCode = dr.IsNull("POSITION_CODE") ? string.Empty : Convert.ToString(dr["POSITION_CODE"]);
                        result.PositionSubCode = dr.IsNull("POSITION_SUBCODE") ? string.Empty : Convert.ToString(dr["POSITION_SUBCODE"]);
                        result.VotingStatus = dr.IsNull("VOTING_STATUS_CODE") ? string.Empty : Convert.ToString(dr["VOTING_STATUS_CODE"]);
                        result.TermCode = dr.IsNull("TERM_CODE") ? 0 : Convert.ToInt32(dr["TERM_CODE"]);
                        results.StructureList.Add(result);
                    }
                }
                
                // The employer lookup runs only when the runtime flag is on and a non-blank member
                // id was supplied, and it can run even when no committee rows were found.
                if (App.ApplicationRuntimeParameters.CommitteeMemberRepresentsEmployer && !string.IsNullOrWhiteSpace(request.MemberMasterCustomerId))
                {
                    if(results ==null)
                    {
                        results = new GetCommitteeDefaultsOutput();
                    }
                    var orgId = ConfigHelper.DefaultOrganizationId;
                    var orgUnitId = ConfigHelper.DefaultOrganizationUnitId;
                    //This call to set the Employer Information for the specified Milerel user
                    var customers = (ICustomers)Global.GetCollection(orgId, orgUnitId, CALNENIX.Enumerations.NamespaceEnum.CustomerInfo, "Customers");
                    // A missing member sub customer id is treated as 0.
                    customers.Fill(request.MemberMasterCustomerId, request.MemberSubCustomerId.GetValueOrDefault(0));
                    // Only the first customer returned is used. If it has no PrimaryEmployer, the
                    // representing fields stay unset.
                    if(customers.Count > 0)
                    {
                        ICustomer customer = customers[0];
                        if(customer.PrimaryEmployer != null)
                        {
                            results.RepresentsLabelName = customer.PrimaryEmployer.LabelName;
                            results.RepresentingMasterCustomerId = customer.PrimaryEmployer.MasterCustomerId;
                            results.RepresentingSubCustomerId = customer.PrimaryEmployer.SubCustomerId;
                        }
                    }
                }

                // This guarantees the caller always receives an output object, never null, even
                // when neither step above produced one.
                if (results == null)
                {
                    results = new GetCommitteeDefaultsOutput()
                    {
                        StructureList = new EntityCollection<CommitteeStructure>()
                    };
                }

                return results;
            }
            catch (Exception ex)
            {
                // The original exception's full text, including its stack trace, is appended to
                // the message.
                throw ValidationHelpers.CreateException("DoProcess - GetCommitteeDefaults: Error encountered while fetching Committee Defaults." + ex.ToString());
                
            }
        }
    }
}

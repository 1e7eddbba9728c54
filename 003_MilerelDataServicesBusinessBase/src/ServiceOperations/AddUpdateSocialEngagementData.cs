/*
 * Saves a customer's social score record by calling the CRM360_Add_Social_Data stored procedure.
 * DoProcess casts the input and has GetSPRequest turn its fields into input parameters. It
 * executes the request through CALNENIX.Global.App.Execute and reports the request's Success as
 * ReturnValue. There is no catch, so a wrong input type or an exception from the call reaches the
 * caller unchanged.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data;
using CALNENIX.API.Core;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class AddUpdateSocialEngagementData : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GeneralBooleanOutput finalOutput = new GeneralBooleanOutput();

            AddUpdateSocialEngagementDataInput input = (AddUpdateSocialEngagementDataInput)o;
            // Arguments are positional and must stay in the order of GetSPRequest's parameters.
            // Several neighbouring ones share the string type, so a swap would still compile.
            IStoredProcedureRequest spRequest = GetSPRequest("CRM360_Add_Social_Data", input.CusSocialScoreId, input.MasterCustomerId,
                                                                                 input.SubCustomerId, input.SocialScoreTypeCode, input.SocialScoreTypeSubCode,
                                                                                 input.SocialScoreDescription, input.SocialScore, input.Comments, input.AddOper,
                                                                                 input.AddDate,input.ModOper,input.ModDate);
            IQueryResult spResult = CALNENIX.Global.App.Execute(spRequest);

            // A failed procedure run is reported as ReturnValue false, not as an exception.
            if (spResult.Success)
            {
                finalOutput.ReturnValue = true;
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Stored Procedure request for CRM360_Add_Social_Data was successful");
                }
            }
            else
            {
                finalOutput.ReturnValue = false;
                if (_logger.IsDebugEnabled)
                {
                    _logger.Debug("Stored Procedure request for CRM360_Add_Social_Data failed");
                }
            }
            return finalOutput;

        }

        /// <summary>
        /// Method to generate stored procudure request
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(string spName, long? cusSocScoreId, string mcId, int? scId, string socScoreTypeCode, string socScoreTypeSubCode, string socScoreDescr,
                                                     string socScore, string comments, string addOper, DateTime? addDate, string modOper, DateTime? modDate)
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);
            // A null score id is sent as 0; a present one is narrowed from long to int before it
            // is sent.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@CUS_Social_Score_ID", cusSocScoreId.HasValue ? (int)cusSocScoreId.Value : 0, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@Master_Customer_ID", mcId, ParameterDirection.Input));
            // A null sub customer id is also sent as 0.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@Sub_Customer_ID", scId.HasValue ? scId.Value : 0, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score_Type_Code", socScoreTypeCode, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score_Type_SubCode", socScoreTypeSubCode, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score_Descr", socScoreDescr, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@Social_Score", socScore, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@Comments", comments, ParameterDirection.Input));

            // When no AddOper is given, the operator computed from the current HTTP request is
            // used instead, so @AddOper is always sent.
            if (!string.IsNullOrEmpty(addOper))
            {
                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@AddOper", addOper, ParameterDirection.Input));
            }
            else
            {
                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@AddOper", Utils.ComputedAddModOperFromHttpRequest, ParameterDirection.Input));
            }

            // @AddDate and @ModDate are added only when IsNull() returns false. When a date is
            // absent, its parameter is left out of the call entirely rather than sent as null.
            if (addDate.IsNull() == false)
            {
                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@AddDate", addDate.Value, ParameterDirection.Input));
            }
            // @ModOper is always sent as given, with no fallback like the one for @AddOper.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@ModOper", modOper, ParameterDirection.Input));

            if (modDate.IsNull() == false)
            {
                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@ModDate", modDate.Value, ParameterDirection.Input));
            }
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("Generated {0} Stored Procedure request", spName);
            }
            // Every parameter is an input, and DoProcess reads only Success from the executed
            // request.
            return spRequest;
        }
    }
}

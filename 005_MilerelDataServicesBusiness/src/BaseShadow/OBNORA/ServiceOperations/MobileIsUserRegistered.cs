/*
 * Reports whether a customer is registered for a product by calling the
 * MOBILE2_MTG_IS_USER_REGISTERED stored procedure. DoProcess builds the request through
 * GetSPRequest and executes it. It sets UserRegistered to true only when the first result table
 * has at least one row. Exceptions are logged with the serialized input and rethrown through
 * ValidationHelpers.CreateException.
 */
using System;
using CALNENIX.Configuration;
using CALNENIX.Diagnostics;
using CALNENIX.Enumerations;
using CALNENIX;

using CALNENIX.SqlObjects;
using System.Data;

using Milerel.DataServices.Business;
using Milerel.DataServices.Business.Base;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.MessageContracts;
using Milerel.DataServices.EF.Model.OBNORA;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;

using Milerel.DataServices.RuleManager;
using Milerel.Logging;

using CALNENIX.Driver;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    //Temporary Internal Visibility
    internal class MobileIsUserRegistered: IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by all instances, since it is static.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileIsUserRegisteredOutput output = null;
            IQueryResult response = null;
            MobileIsUserRegisteredInput input = (MobileIsUserRegisteredInput)o;
            
            try
            {
                output = new MobileIsUserRegisteredOutput();
                IStoredProcedureRequest storedProcRequest = GetSPRequest("MOBILE2_MTG_IS_USER_REGISTERED", input.MasterCustomerID, input.SubCustomerID, input.ProductID);
                response = CALNENIX.Global.App.Execute(storedProcRequest);

                // Only the presence of a row is checked, never its contents. A null response, a
                // failed call and an empty table all give false, so the caller cannot tell a
                // failed query from an unregistered user.
                if (response != null && response.Success && response.DataSet.Tables.Count > 0 && response.DataSet.Tables[0].Rows.Count > 0)
                {
                    output.UserRegistered = true;
                }
                else
                {
                    output.UserRegistered = false;
                }
               
            }
            catch (Exception Ex)
            {
                // The error description is left empty in the message. The exception itself is
                // passed to ErrorException so its details still reach the log.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileIsUserRegistered' Service Operation{0}============================= The error description is :", System.Environment.NewLine), Ex);
                _logger.Error("{0} Input Parameters for 'MobileIsUserRegistered' Service Operation are :{0}============================={0}{1}", System.Environment.NewLine, input.ToSerializedXml());
                throw ValidationHelpers.CreateException(Ex.ToString());
            }
            return output;
        }

        private IStoredProcedureRequest GetSPRequest(string spName, string mcID, int? scID, long? pID)
        {
            IStoredProcedureRequest apiRequest = new StoredProcedureRequest(spName);
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID", mcID, ParameterDirection.Input));
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID", scID.HasValue ? scID.Value : 0, ParameterDirection.Input));
            apiRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_PID", pID.HasValue ? pID.Value : 0, ParameterDirection.Input));
            return apiRequest;
        }
    }
}

/*
 * Tells whether a customer is registered for a product by running the
 * MOBILE2_MTG_IS_USER_REGISTERED stored procedure. DoProcess builds the request with GetSPRequest
 * and executes it. UserRegistered is true only when the call succeeds and its first table has at
 * least one row; the contents of the row are never read. Exceptions are logged with the serialized
 * input and rethrown through ValidationHelpers.CreateException with the full exception text.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// MobileIsUserRegistered Service Operation Class.
    /// </summary>
    internal class MobileIsUserRegistered : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileIsUserRegisteredOutput mobileIsUserRegisteredOutput = null;
            IQueryResult result = null;
            // Cast before the try, so a wrong input type throws without reaching the logging
            // below.
            MobileIsUserRegisteredInput input = (MobileIsUserRegisteredInput)o;
            try
            {
                mobileIsUserRegisteredOutput = new MobileIsUserRegisteredOutput();
                //Create and fill IStoredProcedure Model
                IStoredProcedureRequest sprequest = GetSPRequest("MOBILE2_MTG_IS_USER_REGISTERED",
                                                                    input.MasterCustomerID, input.SubCustomerID, input.ProductID);

                //Execute Stored Procedure
                result = CALNENIX.Global.App.Execute(sprequest);

                // A null result, a failed call and an empty first table all give false. A false
                // here therefore does not tell a failed database call apart from a missing
                // registration.
                if (result != null && result.Success == true && result.DataSet.Tables.Count > 0
                    && result.DataSet.Tables[0].Rows.Count > 0)
                {
                    mobileIsUserRegisteredOutput.UserRegistered = true;
                }
                else
                {
                    mobileIsUserRegisteredOutput.UserRegistered = false;
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileIsUserRegistered' Service Operation{0}" +
                                                "============================= The error description is :", Environment.NewLine),
                                                ex
                                                );
                _logger.Error("{0} Input Parameters for 'MobileIsUserRegistered' Service Operation are :{0}" +
                                                "============================={0}{1}", Environment.NewLine,
                                                input.ToSerializedXml());


                throw ValidationHelpers.CreateException(ex.ToString());
            }
            return mobileIsUserRegisteredOutput;
        }

        /// <summary>
        /// Builds the request for the MobileIsUserRegistered Stored Procedure.
        /// </summary>
        /// <param name="spName">.</param>
        /// <param name="mcID">.</param>
        /// <param name="scID">.</param>
        /// <param name="pID">.</param>
        /// <returns>
        /// The Stored Procedure request with its parameters.
        /// </returns>
        private IStoredProcedureRequest GetSPRequest(string spName, string mcID, int? scID, long? pID)
        {
            // Parameters are added in the order MC, SC, PID. A null sub customer or product ID is
            // sent as 0, while mcID is passed exactly as given, null included.
            IStoredProcedureRequest sprequest = new StoredProcedureRequest(spName);
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MC_ID", mcID, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SC_ID", scID.HasValue ? scID.Value : 0, System.Data.ParameterDirection.Input));
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_PID", pID.HasValue ? pID.Value : 0, System.Data.ParameterDirection.Input));
            return sprequest;
        }
    }
}

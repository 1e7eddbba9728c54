/*
 * Adds a region for a customer by running a stored procedure. The procedure is given the customer
 * id, region code, start date and the user who added it. It reports success through a
 * `WebCreateCusRegionOutput`.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.OrderInfo;
using CALNENIX.SqlObjects;
using CALNENIX.Enumerations;
using CALNENIX.API.FulfillmentInfo;
using System.Data.Objects;
using Milerel.DataServices.Business.OBNORA.Helpers;
using CALNENIX.API.AccountingInfo;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    class WebCreateCusRegion : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            try
            {
                WebCreateCusRegionInput inObj = (WebCreateCusRegionInput)o;

                // Parameters are passed by name, and the customer id is sent as its string form.
                var request = new StoredProcedureRequest("USR_OBNORA_WEBSVCS_CreateWebRegion");

                request.InvocationParameters.Add(new StoredProcedureParameterItem("@CustomerId", inObj.CustomerId.ToString()));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@Region", inObj.RegionCode));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@StartDate", inObj.StartDate));
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@AddedBy", inObj.AddedBy));
                
                var storedProcRequest = new QueryRequest(request);
                // The stored procedure request is wrapped in a `QueryRequest` and executed through
                // the application object.
                var result = Global.App.Execute(storedProcRequest);

                if (result.Success == true)
                {
                    return new WebCreateCusRegionOutput() 
                                                    { 
                                                      Success = result.Success 
                                                    };
                }
                else
                {
                    // A failed run is raised with the procedure's user-friendly error message.
                    throw new NotImplementedException(result.UserFriendErrorMessage);
                }
            }
            catch (Exception ex)
            {
                // Every exception, including the one thrown just above, is rethrown with "Error: "
                // in front of its message. The original exception is not attached.
                throw new NotImplementedException("Error: " + ex.Message);
            }

        }
    }
}

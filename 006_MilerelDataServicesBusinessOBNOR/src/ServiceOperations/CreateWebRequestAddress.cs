using System;

using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.EF.Model.OBNORA.Reference;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.Customization;
using Milerel.DataServices.EF.Model.OBNORA.Activity;

// Milerel Imports
using Milerel.Core;
using Milerel.Core.Helpers;
using Milerel.Core.Interfaces;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.DataObjectGeneric;
using Milerel.Persistence;

// CALNENIX 
using static CALNENIX.Global;   //refers to the global  instance of the of the CALNENIX core application
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{  
     /// <summary>
    /// This class implements logic of Business to invoke a Stored Procedure which would return back desired result.
    /// </summary>
    class CreateWebRequestAddress : IServiceOperationManager
    {
        /// <summary>
        /// Stores a web request that carries a postal address and reports whether it succeeded.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Every error, including a bad cast or a failed execution, leaves as an Exception
            // prefixed with "Error: ".
            try
            {
                // The direct cast throws, so a mismatched type fails here rather than producing
                // null.
                CreateWebRequestAddressInput input = (CreateWebRequestAddressInput)o;
                
                // The address variant has its own procedure, separate from the e-mail variant of
                // the same request.
                IStoredProcedureRequest spp = new StoredProcedureRequest("USR_OBNORA_WEBSVCS_InsertWebRequest_Address");                
                
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@FirstName", input.FirstName));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@LastName", input.LastName));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Org", input.Org));
                // Only one address line is sent; the procedure takes no second line.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@AddrLine1", input.AddrLine1));
                // City, state and zip are passed as given, with no validation in this method.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@City", input.City));  
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@State", input.State));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Zip", input.Zip));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Phone", input.Phone)); 
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Email", input.Email));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Comments", input.Comments));   
                // Category is passed unchanged; no allowed values are checked here.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Category", input.Category));   
   
                
                IQueryRequest sql = new QueryRequest(spp);  //pass our stored procedure request into the constructor
                IQueryResult result = App.Execute(sql);  //run the command

                // A result with Success false is turned into an exception instead of being
                // returned.
                if (result.Success == true)
                {   
                    return new CreateWebRequestAddressOutput()
                    {               
                        Success = result.Success   
                    };
                }
                else
                {
                    // The friendly message is used as the exception text, and the catch adds the
                    // "Error: " prefix.
                    throw new Exception(result.UserFriendErrorMessage);
                }
        
            }  
            catch (Exception ex)
            {
                // Only the message is carried into the rethrown exception.
                throw new Exception("Error: " + ex.Message);
            }        
        }
    }
}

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
    class CreateWebRequestEmail : IServiceOperationManager
    {
        /// <summary>
        /// Stores a web request to be answered by e-mail and reports whether it succeeded.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // All failures are reported as a plain Exception with an "Error: " prefix.
            try
            {
                // The direct cast throws on a wrong type, so this never yields null from a type
                // mismatch.
                CreateWebRequestEmailInput input = (CreateWebRequestEmailInput)o;
                
                // The e-mail variant sends no postal fields; the address variant uses a different
                // procedure.
                IStoredProcedureRequest spp = new StoredProcedureRequest("USR_OBNORA_WEBSVCS_InsertWebRequest_Email");                
                
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@FirstName", input.FirstName));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@LastName", input.LastName));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Org", input.Org)); 
                // Email is passed as given and is not validated in this method.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Email", input.Email));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Phone", input.Phone));   
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Comments", input.Comments));   
                // Category is passed unchanged; allowed values are not checked here.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Category", input.Category));   
   
                
                IQueryRequest sql = new QueryRequest(spp);  //pass our stored procedure request into the constructor
                IQueryResult result = App.Execute(sql);  //run the command

                // Success false is turned into an exception, so the returned output only ever
                // holds true.
                if (result.Success == true)
                {   
                    return new CreateWebRequestEmailOutput()
                    {               
                        Success = result.Success   
                    };
                }
                else
                {
                    // The friendly error message becomes the exception text.
                    throw new Exception(result.UserFriendErrorMessage);
                }
        
            }  
            catch (Exception ex)
            {
                // The inner exception is not kept; callers get only the prefixed message.
                throw new Exception("Error: " + ex.Message);
            }        
        }
    }
}

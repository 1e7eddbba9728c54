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
    class AddMemberApplicationContact : IServiceOperationManager
    {        
        /// <summary>
        /// Adds a contact to a web membership application and reports whether it succeeded.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {  
            // Any failure inside the try, including the cast and the thrown error below, is caught
            // and rethrown as a plain Exception whose message gains an "Error: " prefix, so
            // callers see one exception type.
            try
            {
                // A direct cast, so an entity of any other type throws InvalidCastException, which
                // the catch turns into an "Error: " message.
                AddMemberApplicationContactInput  input = (AddMemberApplicationContactInput)o;

                // Parameters are added by name, so their order here does not have to follow the
                // procedure's declaration.
                IStoredProcedureRequest spp = new StoredProcedureRequest("USR_OBNORA_WEBSVCS_CreateWebAppContact");                
                // CustomerId is sent as text; it is the id returned when the application's
                // customer was created.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@CustomerId", input.CustomerId.ToString()));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@ContactTypeConcat", input.ContactTypeConcat));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Name", input.Name));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Title", input.Title));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Email", input.Email));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Phone", input.Phone));
                // The three flags are sent as their ToString() text rather than as typed values.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@ServicesFlag", input.ServicesFlag.ToString()));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@WebsiteFlag", input.WebsiteFlag.ToString()));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@SurveyFlag", input.SurveyFlag.ToString()));

                IQueryRequest sql = new QueryRequest(spp);  //pass our stored procedure request into the constructor
                IQueryResult result = App.Execute(sql);  //run the command

                // The result is checked explicitly because a failed execution comes back as a
                // result with Success false, not as an exception.
                if (result.Success == true)
                {
                    // Only the success flag is reported; nothing from the procedure's result set
                    // is read.
                    return new AddMemberApplicationContactOutput()
                    {
                        Success = result.Success
                    };
                }
                else
                {
                    // The friendly message becomes the exception text, and the catch below
                    // prefixes it with "Error: ".
                    throw new Exception(result.UserFriendErrorMessage);
                }
        
            }  
            catch (Exception ex)
            {
                // The new exception keeps only the message, so the original type and stack trace
                // do not reach the caller.
                throw new Exception("Error: " + ex.Message);
            }        
        }
    }
}

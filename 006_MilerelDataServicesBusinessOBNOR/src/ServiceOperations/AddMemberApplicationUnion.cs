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
    class AddMemberApplicationUnion : IServiceOperationManager
    {        
        /// <summary>
        /// Adds a union affiliation to a web membership application and reports whether it succeeded.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {  
            // Any failure is rethrown as a plain Exception whose message starts with "Error: ".
            try
            {
                // A direct cast; an entity of another type throws and reaches the catch.
                AddMemberApplicationUnionInput  input = (AddMemberApplicationUnionInput)o;

                IStoredProcedureRequest spp = new StoredProcedureRequest("USR_OBNORA_WEBSVCS_CreateWebAppUnion");                
                // This links the union to the applicant, so CustomerId must come from
                // AddMemberApplicationCustomer.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@CustomerId", input.CustomerId.ToString()));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@UnionName", input.UnionName));
                // The procedure parameter is @LocalNumber while the property is Local; renaming
                // either side breaks the mapping.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@LocalNumber", input.Local));                
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@City", input.City));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@State", input.State));

                IQueryRequest sql = new QueryRequest(spp);  //pass our stored procedure request into the constructor
                IQueryResult result = App.Execute(sql);  //run the command

                // Only success is reported; no id for the added union row is read back.
                if (result.Success == true)
                {
                    return new AddMemberApplicationUnionOutput()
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
                // Only the message is kept when rethrowing; type and stack trace are lost.
                throw new Exception("Error: " + ex.Message);
            }        
        }
    }
}

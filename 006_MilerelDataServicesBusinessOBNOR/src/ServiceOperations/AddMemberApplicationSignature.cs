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
    class AddMemberApplicationSignature : IServiceOperationManager
    {        
        /// <summary>
        /// Records the signature date of a web membership application and reports whether it succeeded.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {  
            // Every failure, the cast included, is rethrown as a plain Exception with an "Error: "
            // prefix.
            try
            {
                // A direct cast, so a wrong entity type throws and is reported through the catch.
                AddMemberApplicationSignatureInput  input = (AddMemberApplicationSignatureInput)o;

                IStoredProcedureRequest spp = new StoredProcedureRequest("USR_OBNORA_WEBSVCS_CreateWebAppSignature");                
                // CustomerId must be the id returned by AddMemberApplicationCustomer for the same
                // application.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@CustomerId", input.CustomerId.ToString()));
                // The signature date is passed unchanged; its format is not checked here.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@SignatureDate", input.SignatureDate));

                IQueryRequest sql = new QueryRequest(spp);  //pass our stored procedure request into the constructor
                IQueryResult result = App.Execute(sql);  //run the command

                // Success false is turned into an exception below, so the returned output only
                // ever holds true.
                if (result.Success == true)
                {
                    return new AddMemberApplicationSignatureOutput()
                    {
                        Success = result.Success
                    };
                }
                else
                {
                    throw new Exception(result.UserFriendErrorMessage);
                }
        
            }  
            catch (Exception ex)
            {
                // The rethrow keeps only the message text, not the original exception.
                throw new Exception("Error: " + ex.Message);
            }        
        }
    }
}

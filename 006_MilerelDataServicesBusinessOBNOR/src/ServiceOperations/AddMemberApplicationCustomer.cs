/*
 * Creates the customer record of a web membership application by sending every field of the input
 * entity, by name, to one stored procedure run through the global application object. The new
 * customer id is read from the first row of the first result table and returned in the output
 * entity. A failed call, or any exception raised along the way, reaches the caller as a plain
 * Exception whose message starts with "Error: ".
 */
using System;

using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.EF.Model.OBNORA.Customization;

using Milerel.DataServices.EF.Model.OBNORA.Customization;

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
    class AddMemberApplicationCustomer : IServiceOperationManager
    {
        /// <summary>
        /// Creates the customer of a web membership application and sends back its new id.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {  
            // Everything is inside this try, so a bad cast, a failed execute or a failed id
            // conversion all leave the method through the same catch and reach callers only as
            // message text.
            try
            {
                // Assigned only on the success path, just before it is returned.
                int webAppCustomerId;
                // The cast throws on a wrong type, so input is never null from a type mismatch;
                // a null entity still yields null and fails on the first property read.
                AddMemberApplicationCustomerInput input = (AddMemberApplicationCustomerInput)o;


                // Each parameter name must match one the stored procedure declares. The values are
                // passed straight from the input entity with no checks or defaults here.
                IStoredProcedureRequest spp = new StoredProcedureRequest("USR_OBNORA_WEBSVCS_CreateWebAppCustomer");
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@ApplicationType", input.ApplicationType));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Name", input.Name));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@ContactFirstName", input.ContactFirstName));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@ContactLastName", input.ContactLastName));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@BusinessNature", input.BusinessNature));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@EmployerType", input.EmployerType));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@NaicsCode", input.NaicsCode));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@IndustryCode", input.IndustryCode));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@GovtContractYN", input.GovtContractYN));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@MbrEmployeeCount", input.MbrEmployeeCount));
                // The parameter name and the property name differ here (TotalEmployeeCount versus
                // EmployeeCount), so a rename on either side must keep this pairing.
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@TotalEmployeeCount", input.EmployeeCount));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@ReasonForJoining", input.ReasonForJoining));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@ReferralSource", input.ReferralSource));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@LeadSource", input.LeadSource));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@DuesAmount", input.DuesAmount));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@PhoneMain", input.PhoneMain));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@PhoneTollFree", input.PhoneTollFree));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@Website", input.Website));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@PhysicalAddrLine1", input.PhysicalAddrLine1));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@PhysicalAddrLine2", input.PhysicalAddrLine2));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@PhysicalCity", input.PhysicalCity));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@PhysicalState", input.PhysicalState));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@PhysicalZip", input.PhysicalZip));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@MailAddrLine1", input.MailAddrLine1));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@MailAddrLine2", input.MailAddrLine2));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@MailCity", input.MailCity));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@MailState", input.MailState));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@MailZip", input.MailZip));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@TermsAcceptedYN", input.TermsAcceptedYN));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@SignedBy", input.SignedBy));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@SignedDate", input.SignedDate));
                spp.InvocationParameters.Add(new StoredProcedureParameterItem("@StatesConcat", input.StatesConcat));

                IQueryRequest sql = new QueryRequest(spp);  //pass our stored procedure request into the constructor
                IQueryResult result = App.Execute(sql);  //run the command

                // Only the success branch touches result.DataSet. On failure the data set is never
                // read.
                if (result.Success == true)
                {
                    // Only the first row of the first table is used. For example, a CustomerId
                    // cell holding 1042 becomes "1042" and then 1042. If no row comes back,
                    // Rows[0] throws. If the cell is DBNull, ToString gives an empty string, which
                    // Convert.ToInt32 rejects. Both cases end in the catch below.
                    webAppCustomerId = Convert.ToInt32(result.DataSet.Tables[0].Rows[0]["CustomerId"].ToString());

                    // The output carries only the id; unlike the other operations in this
                    // document, it sets no success flag.
                    return new AddMemberApplicationCustomerOutput()
                    {
                        WebAppCustomerId = webAppCustomerId
                    };
                }
                else
                {
                    // This throw is caught by the catch below, so the message is prefixed there.
                    // For example, a failure message of "Duplicate" reaches the caller as "Error:
                    // Duplicate".
                    throw new Exception(result.UserFriendErrorMessage);
                }
        
            }  
            catch (Exception ex)
            {
                // The original exception is not attached as an inner exception, so its type and
                // stack trace are dropped. The prefix is added once per pass through this catch.
                throw new Exception("Error: " + ex.Message);
            }        
        }
    }
}

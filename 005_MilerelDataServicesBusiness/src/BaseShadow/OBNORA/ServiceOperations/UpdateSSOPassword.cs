/*
 * Changes an SSO customer's password in two calls to the shared SSO client. It first authenticates
 * the customer's old password under the vendor credentials, and only if that succeeds does it ask
 * the client to set the new password. Each outcome becomes an UpdateSSOPasswordOutput whose
 * IsUpdated flag and Message describe the result. Any exception is logged with the customer
 * username and replaced by a generic validation exception.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using System;
using System.Linq;
using System.Text;
using Milerel.Logging;
using Milerel.DataServices.Serialization;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Class: UpdateSSOPassword
    /// Description:
    /// This class provides a method to update password for a sso user
    /// </summary>
    internal class UpdateSSOPassword : IServiceOperationManager
    {
        /// <summary>
        /// Shared by all instances and used only in the catch block.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// This methods takes input parameters to update password for sso user
        /// </summary>
        /// <param name="StateMgr">StateProvider for DataBase based session state</param>
        /// <param name="o">A schema instance of type EF.Model.DataModel.UpdateSSOPasswordInput with values for input parameters.</param>
        /// <returns>operationResult true for successful execution of application logic</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateSSOPasswordInput input =null;
            UpdateSSOPasswordOutput result = null;
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerAuthenticateResult authResult = null;
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult updateResult = null;
            try
            {
                // If this cast throws, input stays null, which the catch block checks before
                // logging.
                input = (UpdateSSOPasswordInput)o;

                //authenticate customer sso credentials
                authResult = SvcSSOClient.Current.SSOCustomerAuthenticate(input.VendorUsername, input.VendorPassword, input.CustomerUsername, input.OldPassword);
                // A null authentication result gets the same message as rejected credentials
                // below.
                if (authResult.IsNull())
                {
                    result = new UpdateSSOPasswordOutput();
                    result.IsUpdated = false;
                    result.Message = "Invalid Vendor or Customer Credentials";
                }
                else
                {
                    // The update call is made only after authentication succeeds, so a wrong old
                    // password never reaches the password update.
                    if (authResult.Result)
                    {
                        //done authenticating, call sso client to update customer password
                        updateResult = SvcSSOClient.Current.SSOCustomerUpdatePasswordbyUsername(input.VendorUsername, input.VendorPassword, input.CustomerUsername, input.NewPassword);
                        // A null update result is reported as a generic failure rather than
                        // invalid credentials.
                        if (updateResult.IsNull())
                        {
                            result = new UpdateSSOPasswordOutput();
                            result.IsUpdated = false;
                            result.Message = "Password update failure";
                        }
                        else
                        {
                            result = new UpdateSSOPasswordOutput();
                            result.IsUpdated = updateResult.Result;
                            // Message is filled only on failure, with each error followed by "|";
                            // for example, errors "a" and "b" give "a|b|".
                            if (!updateResult.Result)
                            {

                                StringBuilder sb = new StringBuilder();
                                updateResult.Errors.ToList<string>().ForEach(msg => { sb.Append(msg + "|"); });
                                result.Message = sb.ToString();
                            }
                        }
                    }
                    else
                    {
                        result = new UpdateSSOPasswordOutput();
                        result.IsUpdated = false;
                        result.Message = "Invalid Vendor or Customer Credentials";
                    }
                }
            }
            catch (Exception ex)
            {
                // Only the customer username is serialized into the log, never the passwords.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.CustomerUsername.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside UpdateSSOPassword.DoProcess - " + ex.Message, ex);
                // The original exception is not rethrown, so callers see only this message and the
                // details stay in the log.
                throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException("Exception thrown while updating SSO password");
            }
            // Set even when IsUpdated is false: a refused update is reported through IsUpdated and
            // Message, while a thrown exception never reaches this line.
            result.operationResult = true;
            return result;
        }
    }
}

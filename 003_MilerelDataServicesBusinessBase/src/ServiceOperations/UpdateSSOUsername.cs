/*
 * Renames a customer's SSO username, locating the account by the customer's email address, and
 * keeps email and username in step. When the new username is itself an email address, the
 * account's email is also set to it, and if that email update fails the username is changed back
 * to the old one. IsUpdated is true only when every needed step succeeded; otherwise it stays
 * false and Message carries the service errors joined with "|". On an exception, the catch block
 * first tries to undo whichever SSO calls already returned a reply, then logs and rethrows a
 * generic exception.
 */
using System;
using System.Linq;
using System.Text;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.SqlTypes;
using CALNENIX.Enumerations;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class UpdateSSOUsername : IServiceOperationManager
    {
        /// <summary>
        /// Update SSO Username
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateSSOUsernameInput input = null;
            UpdateSSOUsernameOutput output = null;
            MilerelSSO.SSOCustomerUpdateResult response = null;
            MilerelSSO.SSOCustomerUpdateResult emailUpdateResponse = null;
            try
            {
                input = (UpdateSSOUsernameInput)o;

                response = Helpers.SvcSSOClient.Current.SSOCustomerUpdateUsername(input.VendorUsername, input.VendorPassword,
                    input.CustomerEmailAddress, input.NewUserName);

                // A null reply means no change was confirmed, and nothing is rolled back.
                if (response.IsNull())
                {
                    output = new UpdateSSOUsernameOutput() {IsUpdated = false,Message = "Username update failure"};
                }
                else
                {
                    // The output starts as not updated; only the success branches below set it to
                    // true.
                    output = new UpdateSSOUsernameOutput() {IsUpdated = false};
                    if (response.Result)
                    {
                        // A username that is an email address must also become the account email;
                        // any other username needs no second call.
                        if (input.NewUserName.IsEmailAddress())
                        {
                            // The account is looked up by the new username here, because the
                            // rename above has already taken effect.
                            emailUpdateResponse =
                                Helpers.SvcSSOClient.Current.SSOCustomerUpdateEmailbyUsername(input.VendorUsername, input.VendorPassword,
                                    input.NewUserName, input.NewUserName);
                            if (emailUpdateResponse.Result)
                            {
                                output.IsUpdated = true;
                                output.Message = "Username successfully updated";
                            }
                            else
                            {
                                // When Errors is null, Message stays unset, but the rollback below
                                // still runs.
                                if (!emailUpdateResponse.Errors.IsNull())
                                {
                                    StringBuilder sb = new StringBuilder();
                                    emailUpdateResponse.Errors.ToList().ForEach(msg => sb.Append(msg + "|"));
                                    output.Message = sb.ToString();                                    
                                }
                                // This compensating call renames the account back to OldUserName,
                                // so the username is not left changed after the email update
                                // failed.
                                Helpers.SvcSSOClient.Current.SSOCustomerUpdateUsername(input.VendorUsername, input.VendorPassword,
                                    input.CustomerEmailAddress, input.OldUserName);
                            }
                        }
                        else
                        {
                            output.IsUpdated = true;
                            output.Message = "Username successfully updated";
                        }
                    }
                    else
                    {
                        // The rename itself failed, so there is nothing to undo.
                        if (!response.Errors.IsNull())
                        {
                            StringBuilder sb = new StringBuilder();
                            response.Errors.ToList().ForEach(msg => sb.Append(msg + "|"));
                            output.Message = sb.ToString();
                        }
                    }
                }
               
            }
            catch (Exception ex)
            {

                // The catch undoes in reverse order: first the email, set back to
                // CustomerEmailAddress under the new username, then the username. A non-null reply
                // only shows that the call returned, not that it succeeded.
                if (!emailUpdateResponse.IsNull())
                {
                    Helpers.SvcSSOClient.Current.SSOCustomerUpdateEmailbyUsername(input.VendorUsername, input.VendorPassword,
                        input.NewUserName, input.CustomerEmailAddress);
                }

                // The username is reverted whenever the first call returned a reply, even if that
                // reply reported failure.
                if (!response.IsNull())
                {
                    Helpers.SvcSSOClient.Current.SSOCustomerUpdateUsername(input.VendorUsername, input.VendorPassword,
                        input.CustomerEmailAddress, input.OldUserName);
                }

                // Logs the old and new usernames in the form "old -> new".
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.OldUserName + " -> " + input.NewUserName));
                _logger.ErrorException("Exception thrown inside UpdateSSOUsername.DoProcess - " + ex.Message, ex);
                throw Helpers.ValidationHelpers.CreateException("Exception thrown while updating SSO username");
            }
            output.operationResult = true;
            return output;
        }

     
        private static Logger _logger = LogManager.GetCurrentClassLogger();
    }
}

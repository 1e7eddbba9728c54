namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Business.Base.MilerelSSO;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Serialization;
    using Milerel.Logging;
    using Milerel.Persistence;
    using System;
    using System.Linq;
    using System.Text;

    /// <summary>
    /// This ServiceOperation will update the username of an SSO customer. If the username being 
    /// updated is an email address then all email address associated with that username will also
    /// be updated. 
    /// </summary>
    internal class UpdateSSOUsername : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The execution start point of the service operation.
        /// </summary>
        /// <param name="StateMgr">State manager instance</param>
        /// <param name="o">The parameter object with the data required for execution of the service operation</param>
        /// <returns>A BusinessEntity that contains the return values from the service operation</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {
            UpdateSSOUsernameInput input = null;
            UpdateSSOUsernameOutput output = null;
            SSOCustomerUpdateResult usernameResult = null;
            SSOCustomerUpdateResult emailResult = null;

            try
            {
                input = (UpdateSSOUsernameInput)o;

                // usernameResult is assigned only after this call returns, so the username revert
                // in the catch block runs only if this first call completed.
                usernameResult = SvcSSOClient.Current.SSOCustomerUpdateUsername(input.VendorUsername, input.VendorPassword,
                                                                                 input.CustomerEmailAddress, input.NewUserName);

                #region IsUpdated Setter
                if (usernameResult.IsNull())
                {
                    output = new UpdateSSOUsernameOutput
                    {
                        IsUpdated = false,
                        Message = "Username update failure",
                    };
                }
                else
                {
                    // IsUpdated starts false and becomes true only on the two success paths below;
                    // every other path keeps it false.
                    output = new UpdateSSOUsernameOutput
                    {
                        IsUpdated = false
                    };

                    if (usernameResult.Result)
                    {
                        // Update the email address to the new username as well, ONLY if it is an email address
                        if (input.NewUserName.IsEmailAddress())
                        {
                            // The new user name is passed as both the name to look up and the new
                            // e-mail value, because the login has already been renamed to it.
                            emailResult = SvcSSOClient.Current.SSOCustomerUpdateEmailbyUsername(input.VendorUsername, input.VendorPassword, input.NewUserName, input.NewUserName);

                            if (emailResult.Result)
                            {
                                output.IsUpdated = true;
                                output.Message = "Username successfully updated";
                            }
                            else
                            {
                                if (!emailResult.Errors.IsNull())
                                {
                                    StringBuilder sb = new StringBuilder();

                                    // Each error is followed by a pipe, so errors "A" and "B"
                                    // become "A|B|".
                                    emailResult.Errors.ToList().ForEach(msg => sb.Append(msg + "|"));

                                    output.Message = sb.ToString();
                                }

                                // When the e-mail update reports failure, the login name is set
                                // back to OldUserName so name and e-mail stay in step; the result
                                // of this revert is not checked.
                                SvcSSOClient.Current.SSOCustomerUpdateUsername(
                                    input.VendorUsername,
                                    input.VendorPassword,
                                    input.CustomerEmailAddress,
                                    input.OldUserName);
                            }
                        }
                        else
                        {
                            output.IsUpdated = true;
                            output.Message = "Username successfully updated";
                        }
                    }
                    else if (!usernameResult.Errors.IsNull())
                    {
                        StringBuilder sb = new StringBuilder();

                        usernameResult.Errors.ToList().ForEach(msg => sb.Append(msg + "|"));

                        output.Message = sb.ToString();
                    }
                }
                #endregion
            }
            catch (Exception ex)
            {
                // Revert any changes if any one of the SSOCustomerUpdate operation fails
                if (!emailResult.IsNull())
                {
                    // emailResult is non-null only if the e-mail call returned, so the e-mail
                    // revert is attempted only then, and it runs before the username revert.
                    SvcSSOClient.Current.SSOCustomerUpdateEmailbyUsername(
                        input.VendorUsername,
                        input.VendorPassword,
                        input.NewUserName,
                        input.CustomerEmailAddress);
                }

                if(!usernameResult.IsNull())
                {
                    SvcSSOClient.Current.SSOCustomerUpdateUsername(
                        input.VendorUsername,
                        input.VendorPassword,
                        input.CustomerEmailAddress,
                        input.OldUserName);
                }

                _logger.Error("Input Parameter : " + System.Environment.NewLine + (input.IsNull() ? "" :
                    "VendorUsername=" + input.VendorUsername +
                    ", CustomerEmailAddress=" + input.CustomerEmailAddress +
                    ", OldUserName=" + input.OldUserName +
                    ", NewUserName=" + input.NewUserName));
                _logger.ErrorException("Exception thrown inside UpdateSSOUsername.DoProcess - " + ex.Message, ex);
                // The caller receives only this generic message; the input (except the password)
                // and the exception details go to the log.
                throw ValidationHelpers.CreateException("Exception thrown while updating SSO username");
            }

            // operationResult is true whenever no exception escaped, even when IsUpdated is false;
            // callers must read IsUpdated for the outcome.
            output.operationResult = true;

            return output;
        }
    }
}

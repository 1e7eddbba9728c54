/*
 * Changes a customer's SSO password in two calls. It first authenticates the customer username
 * with the old password using the vendor credentials, and only when that succeeds asks the SSO
 * service to set the new password. A null or false authentication reply gives "Invalid Vendor or
 * Customer Credentials", and a null update reply gives "Password update failure". A false update
 * result carries the reply's errors joined with "|". Exceptions are logged with the serialized
 * username and rethrown as a generic exception.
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
using Milerel.DataServices.Serialization;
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
    class UpdateSSOPassword : IServiceOperationManager
    {

        /// <summary>
        /// Update SSO Password
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateSSOPasswordInput input = null;
            UpdateSSOPasswordOutput output = null;
            MilerelSSO.SSOCustomerAuthenticateResult authenticate = null;
            MilerelSSO.SSOCustomerUpdateResult response = null;
            try
            {
                input = (UpdateSSOPasswordInput)o;

                authenticate = Helpers.SvcSSOClient.Current.SSOCustomerAuthenticate(input.VendorUsername, input.VendorPassword, input.CustomerUsername, input.OldPassword);

                // A null authentication reply is treated the same as rejected credentials.
                if (authenticate.IsNull())
                {
                    output = new UpdateSSOPasswordOutput() { IsUpdated = false, Message = "Invalid Vendor or Customer Credentials" };
                }
                else
                {
                    if (authenticate.Result)
                    {
                        // The new password is sent only after the old one authenticated, so a
                        // wrong old password never reaches the update call.
                        response = Helpers.SvcSSOClient.Current.SSOCustomerUpdatePasswordbyUsername(input.VendorUsername, input.VendorPassword,
                        input.CustomerUsername, input.NewPassword);
                        if (!response.IsNull())
                        {
                            output = new UpdateSSOPasswordOutput() { IsUpdated = response.Result };
                            // Errors are collected only when the update failed; on success Message
                            // stays unset.
                            if (!response.Result)
                            {
                                StringBuilder sb = new StringBuilder();
                                // Each error is followed by "|", so errors "X" and "Y" give
                                // "X|Y|".
                                response.Errors.ToList().ForEach(msg => sb.Append(msg + "|"));
                                output.Message = sb.ToString();
                            }
                        }
                        else
                        {
                            output = new UpdateSSOPasswordOutput() { IsUpdated = false, Message = "Password update failure" };
                        }
                    }
                    else
                    {
                        output = new UpdateSSOPasswordOutput() { IsUpdated = false, Message = "Invalid Vendor or Customer Credentials" };
                    }
                }

               
            }
            catch (Exception ex)
            {
                // The customer username is logged serialized as XML; input is null here only when
                // the cast failed.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.CustomerUsername.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside UpdateSSOPassword.DoProcess - " + ex.Message, ex);
                throw Helpers.ValidationHelpers.CreateException("Exception thrown while updating SSO password");
            }
            // Every path through the try block assigns output, and the catch always throws, so
            // output is set when this line runs.
            output.operationResult = true;
            return output;
        }
        private static Logger _logger = LogManager.GetCurrentClassLogger();
    }
}

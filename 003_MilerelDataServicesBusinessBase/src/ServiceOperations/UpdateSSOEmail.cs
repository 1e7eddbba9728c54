/*
 * Changes a customer's email address on the SSO service. The vendor credentials, new email and
 * username from the input go to one update call, and its reply becomes the output. A null reply
 * reports failure with a fixed message. Otherwise IsUpdated copies the reply's Result, and any
 * reply errors are joined into Message. Exceptions are logged with the username and rethrown as a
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
    class UpdateSSOEmail : IServiceOperationManager
    {
        /// <summary>
        /// Update SSO Email Address
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateSSOEmailInput input = null;
            UpdateSSOEmailOutput output = null;
            MilerelSSO.SSOCustomerUpdateResult response = null;
            try
            {
                input = (UpdateSSOEmailInput)o;
                response = Helpers.SvcSSOClient.Current.SSOCustomerUpdateEmailbyUsername(input.VendorUsername, input.VendorPassword, input.CustomerEmailAddress, input.UserName);
                output = new UpdateSSOEmailOutput();
                // A null reply from the client is reported as a failed update rather than raised
                // as an error.
                if (response.IsNull())
                {
                    output.IsUpdated = false;
                    output.Message = "Email address update operation failed";
                }
                else
                {
                    if (!response.Errors.IsNull() && response.Errors.Length > 0)
                    {
                        StringBuilder sb = new StringBuilder();
                        // Each error is followed by "|", so errors "A" and "B" give "A|B|".
                        response.Errors.ToList().ForEach(msg => sb.Append(msg + "|"));
                        output.Message = sb.ToString();
                    }
                    // IsUpdated follows Result alone, so errors can be reported alongside a true
                    // result.
                    output.IsUpdated = response.Result;                  
                }
            }
            catch (Exception ex)
            {
                // Only the username is logged; input is null here only when the cast itself
                // failed.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.UserName));
                _logger.ErrorException("Exception thrown inside UpdateSSOEmail.DoProcess - " + ex.Message, ex);
                throw Helpers.ValidationHelpers.CreateException("Exception thrown while updating SSO email address");
            }
            // This is reached only when the try block completed, because the catch always throws,
            // so output is set here.
            output.operationResult = true;
            return output;
        }

        private static Logger _logger = LogManager.GetCurrentClassLogger();
    }
}

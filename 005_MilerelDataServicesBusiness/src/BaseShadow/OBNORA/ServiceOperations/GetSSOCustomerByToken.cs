/*
 * Resolves an SSO customer token to the customer's user name and email through the shared SSO
 * service client. Vendor credentials come from the input when supplied and from ConfigHelper
 * otherwise. The result's UserExists flag decides whether the identity fields are copied.
 * Exceptions are logged and rethrown unchanged.
 */
using System;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.MilerelSSO;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{

    internal class GetSSOCustomerByToken: IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            /*GetSSOCustomerByTokenInput*/
            var getSSOCustomerByTokenInput = (GetSSOCustomerByTokenInput)o;
            /*GetSSOCustomerByTokenOutput*/
            var getSSOCustomerByTokenOutput = new GetSSOCustomerByTokenOutput();

            // Empty as well as null credentials fall back to the configured values. Each of the
            // two is chosen independently, so a caller may override just one of them.
            string vendorUserName = string.IsNullOrEmpty(getSSOCustomerByTokenInput.VendorUserName)
                                        ? ConfigHelper.VendorUserName
                                        : getSSOCustomerByTokenInput.VendorUserName;
            string vendorPassword = string.IsNullOrEmpty(getSSOCustomerByTokenInput.VendorPassword)
                                        ? ConfigHelper.VendorPassword
                                        : getSSOCustomerByTokenInput.VendorPassword;

            try
            {
                SSOCustomerGetResult r;
                r = SvcSSOClient.Current.SSOCustomerGetByToken(vendorUserName, vendorPassword, getSSOCustomerByTokenInput.CustomerToken);

                // When the user does not exist, Email and UserName stay unset and only UserExists
                // = false is returned.
                if (r.UserExists)
                {
                    getSSOCustomerByTokenOutput.Email = r.Email;
                    getSSOCustomerByTokenOutput.UserName = r.UserName;
                    getSSOCustomerByTokenOutput.UserExists = true;
                }
                else
                {
                    getSSOCustomerByTokenOutput.UserExists = false;
                }

                return getSSOCustomerByTokenOutput;
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown while fetching data from SSO Service - " + ex.Message, ex);
                // The bare throw keeps the original exception and its stack trace, instead of
                // wrapping it in a validation exception as the other operations do.
                throw;
            }
        }
    }

}

/*
 * Looks up a single sign-on customer by token through the SSO service client. When the user
 * exists, the email and user name are copied into the output; otherwise only UserExists is set to
 * false. Any failure is logged and rethrown.
 */
using System;
using System.Linq;
using System.ServiceModel;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using Milerel.Core;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.MilerelSSO;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetSSOCustomerByToken : IServiceOperationManager
    {
        static Logger _logger = LogManager.GetCurrentClassLogger();

        # region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var incomingData = (GetSSOCustomerByTokenInput)o;
            var entity = new GetSSOCustomerByTokenOutput();

            // Each credential falls back on its own: an empty user name uses the configured one
            // even when a password was supplied, and the same applies the other way round.
            var userName = String.IsNullOrEmpty(incomingData.VendorUserName) ? ConfigHelper.VendorUserName : incomingData.VendorUserName;
            var password = String.IsNullOrEmpty(incomingData.VendorPassword) ? ConfigHelper.VendorPassword : incomingData.VendorPassword;

            try
            {
                var customer = SvcSSOClient.Current.SSOCustomerGetByToken(userName, password, incomingData.CustomerToken);
          
                if (customer.UserExists)
                {
                    entity.Email = customer.Email;
                    entity.UserName = customer.UserName;
                    entity.UserExists = true;
                }
                else
                {
                    entity.UserExists = false;
                }

                return entity;
            }
            catch (Exception slEx)
            {
                _logger.ErrorException("Exception thrown while fetching data from SSO Service - " + slEx.Message, slEx);
                // A bare throw rethrows the original exception with its stack trace after logging.
                throw;
            }
        }

        #endregion
    }
}

using System;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.MilerelSSO;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Looks up a user's name, email, existence and disabled state in the SSO service using the
    /// caller's vendor credentials.
    /// </summary>
    class GetCustomerNameFromSSO : IServiceOperationManager
    {
        #region Constructors

        static Milerel.Logging.Logger _logger = Milerel.Logging.LogManager.GetCurrentClassLogger();

        #endregion

        #region Methods

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetCustomerNameFromSSOInput input = null;
            GetCustomerNameFromSSOOutput returnObj = null;
            SSOCustomerGetResult getResult = null;

            try
            {
                input = (GetCustomerNameFromSSOInput)o;

                getResult = SvcSSOClient.Current.SSOCustomerGet(input.VendorUsername, input.VendorPassword, input.VendorCustomerId);
                // When SSO returns nothing, the method returns null rather than an empty output.
                if (!getResult.IsNull())
                {
                    returnObj = new GetCustomerNameFromSSOOutput()
                    {
                        UserName = getResult.UserName,
                        EmailAddress = getResult.Email,
                        IsUserValid = getResult.UserExists,
                        IsAccountDisabled = getResult.DisableAccountFlag
                    };
                }

            }
            catch (Exception ex)
            {
                // Only the username and customer id are logged, never the password; input may
                // still be null if the cast failed.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : "VendorUsername=" + input.VendorUsername + ", VendorCustomerId=" + input.VendorCustomerId));
                _logger.ErrorException("Exception thrown inside GetCustomerNameFromSSO.DoProcess - " + ex.Message, ex);
                // The caller gets a generic message, while the real exception is kept only in the
                // log.
                throw ValidationHelpers.CreateException("Exception thrown while fetching customer info from SSO");
            }

            return returnObj;
        }

        #endregion


    }
}

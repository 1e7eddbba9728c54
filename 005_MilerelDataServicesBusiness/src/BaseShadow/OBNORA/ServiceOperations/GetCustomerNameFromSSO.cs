/*
 * Looks up an SSO customer by vendor customer id and copies its user name, email, existence flag
 * and disabled flag into a GetCustomerNameFromSSOOutput. Failures are logged and rethrown as one
 * generic exception.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;

    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.Persistence;
    using Milerel.DataServices.Business.Base.MilerelSSO;
    using Milerel.DataServices.Business.Base;
    using Milerel.DataServices.Serialization;

    internal class GetCustomerNameFromSSO : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        #region Execute
        /// <summary>
        /// The state provider argument is not used.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetCustomerNameFromSSOInput _input=null;
            GetCustomerNameFromSSOOutput _output = null;
            SSOCustomerGetResult _result = null;

            try
            {
                _input = (GetCustomerNameFromSSOInput)o;
                _result = SvcSSOClient.Current.SSOCustomerGet(_input.VendorUsername, _input.VendorPassword, _input.VendorCustomerId);
                // A result that fails the IsNull check leaves the output null, and null is
                // returned.
                if (!_result.IsNull())
                {
                    // UserExists maps to IsUserValid and DisableAccountFlag maps to
                    // IsAccountDisabled.
                    _output = new GetCustomerNameFromSSOOutput()
                    {
                        UserName = _result.UserName,
                        EmailAddress = _result.Email,
                        IsUserValid = _result.UserExists,
                        IsAccountDisabled = _result.DisableAccountFlag
                    };
                }

            }
            catch (Exception ex)
            {
                // Logs the username and vendor customer id but not the password. The input is null
                // if the cast itself failed.
                _logger.Error("Input Parameter : " + Environment.NewLine + (_input.IsNull() ? "" : "VendorUsername: " + _input.VendorUsername + ", VendorCustomerId: " + _input.VendorCustomerId));
                _logger.ErrorException("Exception thrown inside GetCustomerNameFromSSO.DoProcess - " + ex.Message, ex);
                // The original exception is not passed on; only the fixed message reaches the
                // caller.
                throw ValidationHelpers.CreateException("Exception thrown while fetching customer info from SSO");
            }
            return _output;
        }
        #endregion
    }
   
}

/*
 * Exchanges a customer token for a customer identifier through the SSO service client, using the
 * vendor credentials carried on the input. Errors reported in the service result are only traced;
 * they do not stop the output being built. Any exception is logged and replaced by a generic
 * exception from ValidationHelpers.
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

    internal class GetCustomerInfoFromTokenInSSO : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        #region Execute
        /// <summary>
        /// Returns null when the service result fails the IsNull check. Otherwise the output holds
        /// only CustomerIdentifier.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetCustomerInfoFromTokenInSSOInput _input = null;
            GetCustomerInfoFromTokenInSSOOutput _output = null;
            CALNENIXCustomerIdentifierGetResult _result = null;

            try
            {
                // The cast sits inside the try, so a wrong input type also ends in the generic
                // exception.
                _input = (GetCustomerInfoFromTokenInSSOInput)o;
                _result = SvcSSOClient.Current.GetCustomerInfoFromToken(_input.VendorUsername, _input.VendorPassword, _input.CustomerToken);
                if (!_result.IsNull())
                {
                    // Any failure while serialising or tracing the error list is swallowed so the
                    // identifier is still returned.
                    try
                    {
                        if (_result.Errors != null && _result.Errors.Length > 0)
                        {
                            _logger.Trace("Errors from GetCustomerInfoFromTokenInSSO: " + _result.Errors.ToSerializedXml());
                        }
                    }
                    catch (Exception) { }
                    _output = new GetCustomerInfoFromTokenInSSOOutput()
                    {
                        CustomerIdentifier = _result.CustomerIdentifier
                    };
                }

            }
            catch (Exception ex)
            {
                // Only the vendor username is logged. The password and token stay out of the log,
                // and the IsNull guard covers a failed cast.
                _logger.Error("Input Parameter : " + Environment.NewLine + (_input.IsNull() ? "" : "VendorUsername: " + _input.VendorUsername));
                _logger.ErrorException("Exception thrown inside GetCustomerInfoFromTokenInSSO.DoProcess - " + ex.Message, ex);
                // The caller gets a fixed message. The original exception reaches only the log.
                throw ValidationHelpers.CreateException("Exception thrown while fetching customer info from SSO");
            }
            return _output;
        }
        #endregion
    }

}

/*
 * Resolves a customer token to a customer identifier through the SSO client, authenticating with
 * vendor credentials taken from the input. When the SSO call returns a result, any errors in it
 * are only traced, and the identifier is copied into the output even if errors are present. A null
 * result gives a null output. Failures in the cast or the SSO call are logged with the vendor user
 * name, not the password, and replaced by a generic validation exception.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.MilerelSSO;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Persistence;
using Milerel.Logging;
using System;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetCustomerInfoFromTokenInSSO : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetCustomerInfoFromTokenInSSOInput input = null;
            GetCustomerInfoFromTokenInSSOOutput output = null;
            CALNENIXCustomerIdentifierGetResult ssoResult = null;

            try
            {

                input = (GetCustomerInfoFromTokenInSSOInput)o;
                ssoResult = SvcSSOClient.Current.GetCustomerInfoFromToken(input.VendorUsername, input.VendorPassword, input.CustomerToken);
                if (!ssoResult.IsNull())
                {
                    try
                    {
                        // Errors are logged only; they do not block the output below.
                        if ((null != ssoResult.Errors) && (ssoResult.Errors.Length > 0))
                        {
                            var logString = string.Format("Errors from GetCustomerInfoFromTokenInSSO: {0}", ssoResult.Errors.ToSerializedXml());
                            _logger.Trace(logString);
                        }
                    }
                    catch (Exception) { }

                    output = new GetCustomerInfoFromTokenInSSOOutput()
                    {
                        CustomerIdentifier = ssoResult.CustomerIdentifier,
                    };
                }
            }
            catch (Exception ex)
            {
                // input can still be null here when the cast itself threw, so it is checked before
                // its user name is read.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : "VendorUsername: " + input.VendorUsername));

                var stringBuilder = new System.Text.StringBuilder();
                stringBuilder.AppendFormat("Exception thrown inside GetCustomerInfoFromTokenInSSO.DoProcess - {0}", ex.Message);
                _logger.ErrorException(stringBuilder.ToString(), ex);

                throw ValidationHelpers.CreateException("Exception thrown while fetching customer info from SSO");
            }

            return output;
        }


    }
}

/*
 * Reads payment-handler configuration from the global interface-parameter store and packs it into
 * a PayPalServerCredential entity. The handler code is "PAYPAL" unless the input names another
 * one. Handler-wide settings (endpoint and host URLs, environment, version) are looked up by
 * handler alone. Merchant-specific settings (API credentials, currency, branding) are looked up by
 * handler plus merchant. The stored API password goes through Encryption.Decrypt, and the stored
 * value is kept as is if decryption throws. Any other failure is rethrown as a validation
 * exception whose message carries the original exception text.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using Common.Interfaces;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Logging;
    using Persistence;
    using CALNENIX.Common;

    internal class GetPayPalServerCredentials: IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// PayPal server credential retrieve logic will be handled here
        /// </summary>
        /// <param name="StateMgr">Represents the CALNENIX layer service state provider</param>
        /// <param name="o">Represents the Get PayPal server credentials request</param>
        /// <returns>Returns the PayPal server credentials</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The cast sits outside the try, so an entity of another type raises
            // InvalidCastException directly rather than the wrapped validation exception.
            GetPayPalServerCredentialsInput gcCCInput = (GetPayPalServerCredentialsInput)o;
            PayPalServerCredential gcCCOutput = new PayPalServerCredential();

            try
            {
                // A null or empty PaymentHandler keeps this default, so input "" reads every value
                // under the "PAYPAL" handler key.
                string paymentHandler = "PAYPAL";

                if (!string.IsNullOrEmpty(gcCCInput.PaymentHandler))
                {
                    paymentHandler = gcCCInput.PaymentHandler;
                }

                // The merchant is passed through unchecked and is used only as the second key of
                // the detail lookups below.
                string merchant = gcCCInput.Merchant;
                // These six values depend only on the handler, so every merchant of the same
                // handler gets the same URLs, environment and version.
                gcCCOutput.EndPointUrlLive = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "END POINT URL LIVE");
                gcCCOutput.EndPointUrlSandbox = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "END POINT URL SANDBOX");
                gcCCOutput.Environment = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "ENVIRONMENT");
                gcCCOutput.HostUrlLive = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "HOST URL LIVE");
                gcCCOutput.HostUrlSandbox = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "HOST URL SANDBOX");
                gcCCOutput.Version = CALNENIX.Global.InterfaceParameters.GetParamValue(paymentHandler, "VERSION");
                string apiPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "API PASSWORD");
                // If Decrypt throws, the exception is swallowed and the stored text is returned,
                // so a password kept unencrypted still comes back usable.
                try
                {
                    gcCCOutput.APIPassword = Encryption.Decrypt(apiPassword);
                }
                catch (Exception)
                {
                    gcCCOutput.APIPassword = apiPassword;
                }
                // The remaining detail values are copied exactly as stored, without any decryption
                // attempt.
                gcCCOutput.APISignature = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "API SIGNATURE");
                gcCCOutput.APIUserName = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "API USER NAME");
                gcCCOutput.BNCode = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "BN CODE");
                gcCCOutput.Currency = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "CURRENCY");
                gcCCOutput.CustomerServceNumber = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "CUSTOMER SERVICE NUMBER");
                gcCCOutput.HideShippingAddress = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "HIDE SHIPPING ADDRESS");
                gcCCOutput.OverrideAddress = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "OVERRIDE ADDRESS");
                gcCCOutput.Subject = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "SUBJECT");
                gcCCOutput.LogoImgURL = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "LOGO IMAGE URL");
                gcCCOutput.BrandName = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(paymentHandler, merchant, "BRAND NAME");

                return gcCCOutput;
            }
            catch (Exception exp)
            {
                // The original exception's full ToString text, including its stack trace, is
                // appended directly after the period with no separator.
                throw ValidationHelpers.CreateException("Error encountered while getting PayPal Server Credentials." + exp.ToString());

            }


        }
    }
}

/*
 * Assembles a payment handler's connection settings for a given merchant from interface
 * parameters. Handler-wide values such as endpoints, hosts, environment and version are looked up
 * by handler name alone. Credentials and display options are looked up by handler name plus
 * merchant code. Every lookup runs inside one try block, so any failure surfaces as a single
 * exception built by ValidationHelpers.CreateException.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.Base.DataModel;
using static CALNENIX.Global;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.Common;
using Milerel.Logging;
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetPayPalServerCredentials : IServiceOperationManager
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = (GetPayPalServerCredentialsInput)o;
            var output = new PayPalServerCredential();

            try
            {
                // The handler name defaults to PAYPAL and is replaced only by a non-empty
                // PaymentHandler, so both null and empty string fall back to it.
                string paymentHAndlerName = "PAYPAL";

                if (!string.IsNullOrEmpty(input.PaymentHandler))
                {
                    paymentHAndlerName = input.PaymentHandler;
                }

                string merchantcode = input.Merchant;

                #region Get Server Parameters

                output.EndPointUrlLive = InterfaceParameters.GetParamValue(paymentHAndlerName, "END POINT URL LIVE");
                output.EndPointUrlSandbox = InterfaceParameters.GetParamValue(paymentHAndlerName, "END POINT URL SANDBOX");
                output.Environment = InterfaceParameters.GetParamValue(paymentHAndlerName, "ENVIRONMENT");
                output.HostUrlLive = InterfaceParameters.GetParamValue(paymentHAndlerName, "HOST URL LIVE");
                output.HostUrlSandbox = InterfaceParameters.GetParamValue(paymentHAndlerName, "HOST URL SANDBOX");
                output.Version = InterfaceParameters.GetParamValue(paymentHAndlerName, "VERSION");

                #endregion

                #region Merchant Details

                // The stored API password is decrypted when possible; if Encryption.Decrypt
                // throws, the stored value is used as it is, so both encrypted and plain entries
                // are accepted.
                var decryption = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "API PASSWORD");

                try
                {
                    output.APIPassword = Encryption.Decrypt(decryption);
                }

                catch (Exception)
                {
                    output.APIPassword = decryption;
                }

                // The remaining merchant values are copied as returned, with no decryption step.
                output.APISignature = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "API SIGNATURE");
                output.APIUserName = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "API USER NAME");
                output.BNCode = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "BN CODE");
                output.Currency = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "CURRENCY");
                output.CustomerServceNumber = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "CUSTOMER SERVICE NUMBER");
                output.HideShippingAddress = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "HIDE SHIPPING ADDRESS");
                output.OverrideAddress = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "OVERRIDE ADDRESS");
                output.Subject = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "SUBJECT");
                output.LogoImgURL = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "LOGO IMAGE URL");
                output.BrandName = InterfaceParameters.GetParamDetailValue(paymentHAndlerName, merchantcode, "BRAND NAME");


                return output;

                #endregion
            }
            catch (Exception ex)
            {
                // The full text of the original exception, stack trace included, is appended to
                // the message; only that string, not the exception object, is passed on.
                throw ValidationHelpers.CreateException("Error encountered while getting PayPal Server Credentials." + ex.ToString());
            }
        }
    }
}

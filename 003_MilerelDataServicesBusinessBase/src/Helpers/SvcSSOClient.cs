/*
 * Wraps the SSO SOAP proxy in one process-wide instance and adds helpers for SSO settings and
 * vendor sign-on URLs. The static constructor creates that instance and its proxy once, before
 * Current is first read, so every caller shares one proxy. Each instance method fills in vendor
 * credentials from ConfigHelper when the caller passes none, forwards the call, and on failure
 * logs the exception before rethrowing it. The ConstructSSOURL methods get a token from
 * VendorTokenProvider and append it, with the vendor id, to the given SSO URL.
 */
using System;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.SingleSignOn;
using static CALNENIX.Global;
using CALNENIX.DataAccess;
using Milerel.Logging;
using System.Net;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public class SvcSSOClient
    {
        /// <summary>
        /// Assigned only inside the static constructor; every instance method calls through it, so
        /// all users of Current share this proxy.
        /// </summary>
        private Milerel.DataServices.Business.Base.MilerelSSO.serviceSoapClient _svcProxy = null;
        /// <summary>
        /// Static field initializers run before the static constructor body, so this AppSettings
        /// value is already read when the proxy is built; it is passed as the proxy's endpoint
        /// configuration name.
        /// </summary>
        static string strSSOServiceEndpoint = System.Configuration.ConfigurationManager.AppSettings["SSOEndpoint"];
        private static readonly object _obj = new object();
        private static SvcSSOClient _instance = null;
        static Logger _logger = LogManager.GetCurrentClassLogger();

        private SvcSSOClient() { }

        /// <summary>
        /// Runs once, on first use of the type; if anything here throws, the type stays unusable
        /// and every later access raises TypeInitializationException.
        /// </summary>
        static SvcSSOClient()
        {
            if (_instance == null)
            {
                lock (_obj)
                {
                    if (_instance == null)
                    {
                        _instance = new SvcSSOClient();
                        // The remote address comes from the SSO WEB SERVICE URL interface
                        // parameter, read at this moment only, so later changes to that parameter
                        // do not reach the proxy.
                        _instance._svcProxy = new Milerel.DataServices.Business.Base.MilerelSSO.serviceSoapClient(strSSOServiceEndpoint, SSOWebserviceURL);
                        // Sets the protocol list for the whole process, not only this proxy,
                        // allowing TLS 1.0, 1.1 and 1.2 on every later ServicePointManager
                        // connection.
                        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls | SecurityProtocolType.Tls11 | SecurityProtocolType.Tls12;
                    }
                }
            }
        }

        /// <summary>
        /// Not null once type initialization has succeeded, since the static constructor assigns
        /// the instance before this getter can run.
        /// </summary>
        public static SvcSSOClient Current
        {
            get { return _instance;}
        }

        public static bool SSOEnabled
        {
            get
            {
                string strSSOEnable = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "Enable SSO");

                // Read again on every access. Only Y, in any case, enables SSO, so y gives true
                // while null, empty or N give false.
                if (!string.Equals(strSSOEnable, "Y", StringComparison.CurrentCultureIgnoreCase))
                {
                    return false;
                }
                else
                {
                    return true;
                }               
            }
        }

        /// <summary>
        /// Also read fresh on each access, but the proxy keeps the address taken when the static
        /// constructor ran.
        /// </summary>
        public static string SSOWebserviceURL
        {
            get
            {
               return CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO WEB SERVICE URL");
            }
        }

        /// <summary>
        /// Of the proxy wrappers below, only SSOCustomerGetByToken calls this guard; the others
        /// reach the service whatever the setting.
        /// </summary>
        public static void CheckSSOEnabled()
        {
            if (!SSOEnabled)
            {
                throw new Exception("SSO is not enabled in this environment");                
            }
        }

        #region Milerel SSO Methods

        /// <summary>
        /// GetVendorUsername and GetVendorPassword replace empty or null vendor credentials with
        /// the configured ones before the call; every wrapper in this region follows the same
        /// pattern.
        /// </summary>
        public Milerel.DataServices.Business.Base.MilerelSSO.CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetId(string vendorUsername, string vendorPassword, string cusUsername, string cusPassword)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.CustomerAuthenticateAndGetCustomerIdResult ssoCustomerAuthenticateResult = null;

            try
            {
                ssoCustomerAuthenticateResult = _svcProxy.CustomerAuthenticateAndGetId(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), cusUsername, cusPassword);
            }
            catch (Exception ex)
            {
                // Logs the failure with the wrapper's name and rethrows, so errors still reach the
                // caller; the returned value is null only when the proxy itself returns null.
                _logger.ErrorException("Exception thrown inside SvcSSOClient.CustomerAuthenticateAndGetId - " + ex.Message, ex);
                throw ex;
            }

            return ssoCustomerAuthenticateResult;
        }

        public Milerel.DataServices.Business.Base.MilerelSSO.CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetCustomerInfo(string vendorUsername, string vendorPassword, string cusUsername, string cusPassword, string calledFrom)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.CustomerAuthenticateAndGetCustomerIdResult result = null;

            try
            {
                result = _svcProxy.CustomerAuthenticateAndGetCustomerInfo(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), cusUsername, cusPassword, calledFrom);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.CustomerAuthenticateAndGetCustomerInfo - " + ex.Message, ex);
                throw ex;
            }

            return result;
        }

        public Milerel.DataServices.Business.Base.MilerelSSO.CALNENIXCustomerIdentifierGetResult GetCustomerInfoFromToken(string vendorUsername, string vendorPassword, string customerToken)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.CALNENIXCustomerIdentifierGetResult result = null;

            try
            {
                result = _svcProxy.CALNENIXCustomerIdentifierGet(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), customerToken);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.GetCustomerInfoFromToken - " + ex.Message, ex);
                throw ex;
            }

            return result;
        }

        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerAuthenticateResult SSOCustomerAuthenticate(string vendorUsername, string vendorPassword, string cusUsername, string cusPassword)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerAuthenticateResult ssoCustomerAuthenticateResult = null;
            try
            {
                ssoCustomerAuthenticateResult = _svcProxy.SSOCustomerAuthenticate(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), cusUsername, cusPassword);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerAuthenticate - " + ex.Message, ex);
                throw ex;
            }
            return ssoCustomerAuthenticateResult;
        }

        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerGetResult SSOCustomerGet(string vendorUsername, string vendorPassword, string vendorCustomerId)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerGetResult ssoCustomerGetResult = null;
            try
            {
                ssoCustomerGetResult = _svcProxy.SSOCustomerGet(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), vendorCustomerId);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerGet - " + ex.Message, ex);
                throw ex;
            }

            return ssoCustomerGetResult;

        }

        /// <summary>
        /// Unlike the other wrappers, this one first checks the Enable SSO parameter. When SSO is
        /// disabled, CheckSSOEnabled's exception is caught, logged and rethrown in the same way as
        /// a service failure.
        /// </summary>
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerGetResult SSOCustomerGetByToken (string vendorUsername, string vendorPassword, string customerToken)
        {
            try
            {
                CheckSSOEnabled();
                return _svcProxy.SSOCustomerGetByCustomerToken(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), customerToken);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerGetByToken - " + ex.Message, ex);
                throw ex;
            }
        }

        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdateUsername(string vendorUsername, string vendorPassword, string customerEmail, string newUsername)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult ssoCustomerUpdateResult = null;
            try
            {
                ssoCustomerUpdateResult = _svcProxy.SSOCustomerUpdateUserName(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), customerEmail, newUsername);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerUpdateUsername - " + ex.Message, ex);
                throw ex;
            }
            return ssoCustomerUpdateResult;
        }

        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdatePasswordbyUsername(string vendorUsername, string vendorPassword, string cusUsername, string newPassword)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult ssoCustomerUpdateResult = null;
            try
            {
                ssoCustomerUpdateResult = _svcProxy.SSOCustomerUpdatePasswordByUserName(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), cusUsername, newPassword);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerUpdatePasswordbyUsername - " + ex.Message, ex);
                throw ex;
            }
            return ssoCustomerUpdateResult;
        }

        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdateEmailbyUsername(string vendorUsername, string vendorPassword, string newEmailAddress, string cusUsername)
        {
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult ssoCustomerUpdateResult = null;
            try
            {
                ssoCustomerUpdateResult = _svcProxy.SSOCustomerUpdateEmailByUserName(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), newEmailAddress, cusUsername);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerUpdateEmailbyUsername - " + ex.Message, ex);
                throw ex;
            }
            return ssoCustomerUpdateResult;
        }

        public string SSOCustomerPasswordIsStrong(string vendorUsername, string vendorPassword, string newPassword)
        {
            string result = null;
            try
            {
                result = _svcProxy.SSOCustomerPasswordIsStrong(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), newPassword);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerPasswordIsStrong - " + ex.Message, ex);
                throw ex;
            }

            return result;
        }

        #endregion

        #region Helper Methods

        /// <summary>
        /// Falls back to ConfigHelper.VendorUserName on null or empty input, so null and "" both
        /// yield the configured name, while v1 is returned as is.
        /// </summary>
        public static string GetVendorUsername(string strVendorUsername = null)
        {
            return string.IsNullOrEmpty(strVendorUsername)? ConfigHelper.VendorUserName : strVendorUsername;
        }
        public static string GetVendorPassword(string strvendorPassword = null)
        {
            return string.IsNullOrEmpty(strvendorPassword) ? ConfigHelper.VendorPassword : strvendorPassword;
        }


        /// <summary>
        /// Builds the token from the decrypted SSO PASSWORD parameter, ConfigHelper.VendorBlock,
        /// and the customer's user id, password and remember-me flag; the vendor id comes from the
        /// SSO VENDOR IDENTIFIER parameter.
        /// </summary>
        public static string ConstructSSOURL(string strRedirectURL, string ssoUrl, string UserId, string Password, bool RememberMe)
        {
            string strVendorUserName = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO USERNAME");
            string strPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO PASSWORD");
            string strVendorId = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO VENDOR IDENTIFIER");
            string strToken = VendorTokenProvider.GetVendorToken(strRedirectURL, CALNENIX.Common.Encryption.Decrypt(strPassword), ConfigHelper.VendorBlock, UserId, Password, RememberMe);

            // Example: ssoUrl S, vendor id 7 and token T give S?vi=7&vt=T, with the token inserted
            // exactly as VendorTokenProvider returned it.
            string strConstructedURL = String.Format("{0}?vi={1}&vt={2}", ssoUrl, strVendorId, strToken);

            return strConstructedURL;
        }

        /// <summary>
        /// Passes the stored SSO PASSWORD value and the SSO USERNAME value to the three-argument
        /// GetVendorToken, with no customer credentials in the token.
        /// </summary>
        public static string ConstructSSOURL(string strRedirectURL, string ssoUrl)
        {
            string strVendorUserName = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO USERNAME");
            string strPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO PASSWORD");
            string strVendorId = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO VENDOR IDENTIFIER");
            string strToken = VendorTokenProvider.GetVendorToken(strRedirectURL, strPassword, strVendorUserName);

            string strConstructedURL = String.Format("{0}?vi={1}&vt={2}", ssoUrl, strVendorId, strToken);

            return strConstructedURL;
        }

        /// <summary>
        /// Reads no interface parameters, because the caller supplies the vendor password, block
        /// and identifier, so URLs can be built for a vendor other than the configured one.
        /// </summary>
        public static string ConstructSSOURLForVendor(string strRedirectURL, string ssoUrl, string UserId, string Password, 
                                                      bool RememberMe, string VendorUserName, string VendorPassword, 
                                                      string VendorIdentifier, string VendorBlock)
        {
            
            string strToken = VendorTokenProvider.GetVendorToken(strRedirectURL, VendorPassword, VendorBlock, UserId, Password, RememberMe);

            string strConstructedURL = String.Format("{0}?vi={1}&vt={2}", ssoUrl, VendorIdentifier, strToken);

            return strConstructedURL;
        }

        #endregion
    }
}

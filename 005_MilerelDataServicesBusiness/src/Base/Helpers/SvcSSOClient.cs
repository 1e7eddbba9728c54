/*
 * Wraps the SSO SOAP service proxy for customer authentication, lookup and account updates behind
 * one shared instance. The static constructor builds that instance once. It points the
 * serviceSoapClient at the endpoint configuration named by the SSOEndpoint app setting and at the
 * address in the SSO WEB SERVICE URL parameter. Each service method resolves vendor credentials
 * through GetVendorUsername and GetVendorPassword, which fall back to ConfigHelper values, then
 * calls the proxy and logs and rethrows any failure. The static ConstructSSOURL methods make no
 * proxy call; they build a redirect URL that carries the vendor identifier and a token from
 * VendorTokenProvider.
 */
using System;
using System.Configuration;   
using Milerel.DataServices.Business.Base.MilerelSSO;
using Milerel.Logging;
using CALNENIX;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public class SvcSSOClient
    {

        #region " Singleton Members "

        /// <summary>
        /// Read once when the type initializes, so a later change to the app setting has no effect
        /// on the proxy that was already built.
        /// </summary>
        private static string strSSOServiceEndpoint = ConfigurationManager.AppSettings["SSOEndpoint"];
        private static readonly object _obj = new object();
        /// <summary>
        /// Runs once, before the first use of the type. All static field initializers, including
        /// _instance = null below, run before this body, so the instance set here is kept. If
        /// anything here throws, every later access to the type fails with a
        /// TypeInitializationException.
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

                        // The first argument names an endpoint configuration and the second
                        // supplies the remote address. The URL from the interface parameters
                        // therefore takes the place of any address configured for that endpoint.
                        _instance._svcProxy = new serviceSoapClient(strSSOServiceEndpoint, SSOWebserviceURL);
                        
                        //Explicitly set encrypted protocol 
                        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls | System.Net.SecurityProtocolType.Tls11 | System.Net.SecurityProtocolType.Tls12;
                                                
                    }
                }
            }

        }
        private SvcSSOClient() { }
        private static SvcSSOClient _instance = null;
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// Returns the instance built by the static constructor; nothing in this class builds it
        /// again.
        /// </summary>
        public static SvcSSOClient Current
        {
            get
            {
                return _instance;
            }
        }



        private serviceSoapClient _svcProxy ;

        #endregion

        #region " Utility methods"

        /// <summary>
        /// Reads the Enable SSO parameter on every access instead of caching it. Only "Y", ignoring
        /// case, gives true, and a null value gives false.
        /// </summary>
        public static Boolean SSOEnabled
        {
            get
            {
                string strEnableSSO = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "Enable SSO");

                if (!string.Equals(strEnableSSO, "Y", StringComparison.CurrentCultureIgnoreCase))
                {
                    return false;
                }
                return true;
            }
        }

        /// <summary>
        /// Also read on every access. The static constructor reads it only once, so the proxy keeps
        /// the address that was read at that time.
        /// </summary>
        public static String SSOWebserviceURL
        {
            get
            {
                return CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO WEB SERVICE URL");
            }
        }

        /// <summary>
        /// Throws when SSOEnabled is false. Among the service methods, only SSOCustomerGetByToken
        /// calls it.
        /// </summary>
        public static void CheckSSOEnabled()
        {
            if (SSOEnabled == false)
            {
                throw new Exception("SSO is not enabled in this environment");
            }
        }

        #endregion

        #region "SSO Methods"

        /// <summary>
        /// Sends the vendor credentials and the customer login to the service and returns its
        /// result unchanged. Each vendor argument falls back to its ConfigHelper value when null or
        /// empty. Failures are logged with the exception message and rethrown, and the service
        /// methods below follow the same pattern.
        /// </summary>
        public CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetId(string vendorUsername, string vendorPassword, string cusUsername, string cusPassword)
        {
            CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetCustomerIdResult = null;
            
            try
            {
                CustomerAuthenticateAndGetCustomerIdResult = _svcProxy.CustomerAuthenticateAndGetId((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), cusUsername, cusPassword);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.CustomerAuthenticateAndGetId - " + ex.Message, ex);
                throw ex;
            }
            return CustomerAuthenticateAndGetCustomerIdResult;
        }

        /// <summary>
        /// Works like CustomerAuthenticateAndGetId but calls the
        /// CustomerAuthenticateAndGetCustomerInfo operation and passes calledFrom through. It
        /// returns the same result type.
        /// </summary>
        public CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetCustomerInfo(string vendorUsername, string vendorPassword, string cusUsername, string cusPassword,string calledFrom)
        {
            CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetCustomerIdResult = null;
            
            try
            {
                CustomerAuthenticateAndGetCustomerIdResult = _svcProxy.CustomerAuthenticateAndGetCustomerInfo((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), cusUsername, cusPassword, calledFrom);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.CustomerAuthenticateAndGetCustomerInfo - " + ex.Message, ex);
                throw ex;
            }
            return CustomerAuthenticateAndGetCustomerIdResult;
        }

        /// <summary>
        /// Resolves a customer token to customer information through the
        /// CALNENIXCustomerIdentifierGet operation.
        /// </summary>
        public CALNENIXCustomerIdentifierGetResult GetCustomerInfoFromToken(string vendorUsername, string vendorPassword, string customerToken)
        {
            CALNENIXCustomerIdentifierGetResult custTokenResult = null;
            try
            {
                custTokenResult = _svcProxy.CALNENIXCustomerIdentifierGet(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), customerToken);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.GetCustomerInfoFromToken - " + ex.Message, ex);
                throw ex;
            }
            return custTokenResult;
        }
        

        public SSOCustomerAuthenticateResult SSOCustomerAuthenticate(string vendorUsername, string vendorPassword, string cusUsername, string cusPassword)
        {
            SSOCustomerAuthenticateResult ssoResult = null;
            
            try
            {
                ssoResult = _svcProxy.SSOCustomerAuthenticate((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), cusUsername, cusPassword);
                    
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerAuthenticate - " + ex.Message, ex);
                throw ex;
            }
            return ssoResult;
        }
        
        public SSOCustomerGetResult SSOCustomerGet(string vendorUsername, string vendorPassword, string vendorCustomerId)
        {
            SSOCustomerGetResult ssoCustomerGetResult = null;
            
            try
            {
                ssoCustomerGetResult = _svcProxy.SSOCustomerGet((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), vendorCustomerId);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerGet - " + ex.Message, ex);
                throw ex;
            }
            return ssoCustomerGetResult; 
        }

        /// <summary>
        /// Unlike the other service methods, it checks SSOEnabled first. When SSO is off, the
        /// exception thrown by the check is logged and rethrown just like a service failure.
        /// </summary>
        public SSOCustomerGetResult SSOCustomerGetByToken(string vendorUsername, string vendorPassword, string customerToken)
        {
            try
            {
                CheckSSOEnabled();
                return _svcProxy.SSOCustomerGetByCustomerToken((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), customerToken);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerGetByToken - " + ex.Message, ex);
                throw ex;
            }
        }

        /// <summary>
        /// Finds the customer by email and sets a new username; the email comes first, then the new
        /// username.
        /// </summary>
        public SSOCustomerUpdateResult SSOCustomerUpdateUsername(string vendorUsername, string vendorPassword, string customerEmail, string newUsername)
        { 
           SSOCustomerUpdateResult ssoCustomerUpdateResult = null;
            try
            {                
                ssoCustomerUpdateResult = _svcProxy.SSOCustomerUpdateUserName((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), customerEmail, newUsername);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerUpdateUsername - " + ex.Message, ex);
                throw ex;
            }
            return ssoCustomerUpdateResult;
        }

        public SSOCustomerUpdateResult SSOCustomerUpdatePasswordbyUsername(string vendorUsername, string vendorPassword, string cusUsername, string newPassword)
        {
            SSOCustomerUpdateResult result = null; 
            try
            {

                result = _svcProxy.SSOCustomerUpdatePasswordByUserName((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), cusUsername, newPassword);
               
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerUpdatePasswordbyUsername - " + ex.Message, ex);
                throw ex;
            }
            return result;
        }

        /// <summary>
        /// The argument order differs from the other update methods: the new email comes before the
        /// customer username, the same order the proxy call uses.
        /// </summary>
        public SSOCustomerUpdateResult SSOCustomerUpdateEmailbyUsername(string vendorUsername, string vendorPassword, string newEmailAddress, string cusUsername)
        {
            SSOCustomerUpdateResult result = null;

            try
            {
                result = _svcProxy.SSOCustomerUpdateEmailByUserName((GetVendorUsername(vendorUsername)), GetVendorPassword(vendorPassword), newEmailAddress, cusUsername);
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerUpdateEmailbyUsername - " + ex.Message, ex);
                throw ex;
            }
            return result;
        }

        /// <summary>
        /// Returns the service's string answer unchanged; its content is not interpreted here.
        /// </summary>
        public string SSOCustomerPasswordIsStrong(string vendorUsername, string vendorPassword, string newPassword)
        {
            string passwordIsStrong = null;
            
            try
            {
                passwordIsStrong = _svcProxy.SSOCustomerPasswordIsStrong(GetVendorUsername(vendorUsername), GetVendorPassword(vendorPassword), newPassword);           
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside SvcSSOClient.SSOCustomerPasswordIsStrong - " + ex.Message, ex);
                throw ex;
            }
            return passwordIsStrong;
        }

        /// <summary>
        /// A value supplied by the caller wins, and null or empty falls back to
        /// ConfigHelper.VendorUserName. For example, "" gives the configured name and "abc" gives
        /// "abc".
        /// </summary>
        public static string GetVendorUsername(string strVendorUsername)
        {
            if (!string.IsNullOrEmpty(strVendorUsername))
            {
                return strVendorUsername;
            }

            return ConfigHelper.VendorUserName;
        }

        /// <summary>
        /// Uses the same fallback as GetVendorUsername, with ConfigHelper.VendorPassword as the
        /// default.
        /// </summary>
        public static string GetVendorPassword(string strvendorPassword)
        {
            if (!string.IsNullOrEmpty(strvendorPassword))
            {
                return strvendorPassword;
            }
            return ConfigHelper.VendorPassword;
        }

        /// <summary>
        /// This function builds the SSO URL.
        /// </summary>
        /// <param name="strRedirectURL">Current page (that encrypts the user 
        /// name and password and issues him a token) URL so the user finanly lands on the same page </param>
        /// <param name="ssoUrl">ALSO referred as "Authenticator URL" 
        /// This is a part of the SSO URL  that instructs the vendor on what needs to be done with the token.
        /// In short, the value for ssoURL must be 
        /// [URL of the server where the client's website is hosted]/NScript/Milerel/SingleSignOn/AssertCustomer.htm </param>
        /// <returns></returns>
        public static string ConstructSSOURL(string strRedirectURL, string ssoUrl, string UserId, string Password, bool RememberMe)
        {
            // Reads the vendor password and identifier from the SSO interface parameters and the
            // vendor block from ConfigHelper. The password is decrypted, then passed to
            // VendorTokenProvider along with the redirect URL and the customer's user ID, password
            // and remember-me flag.
            string vendorIdentifier;
            string vendorToken;
            string vendorBlock;
            string vendorPassword;
            string vendorUsername;

            vendorUsername = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO USERNAME");
            vendorPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO PASSWORD");
            vendorIdentifier = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO VENDOR IDENTIFIER");

            vendorBlock = ConfigHelper.VendorBlock;
            vendorToken = Milerel.SingleSignOn.VendorTokenProvider.GetVendorToken(strRedirectURL, CALNENIX.Common.Encryption.Decrypt(vendorPassword), vendorBlock, UserId, Password, RememberMe);

            // Values are inserted without URL encoding. For example, ssoUrl "A", identifier "V"
            // and token "T" give "A?vi=V&vt=T".
            string strNewSSOURL = string.Format("{0}?vi={1}&vt={2}", ssoUrl, vendorIdentifier, vendorToken);

            return strNewSSOURL;

        }

        /// <summary>
        /// Builds a token without customer credentials. VendorTokenProvider gets the redirect URL,
        /// the password value exactly as read from the parameters, and the vendor username. The URL
        /// is then assembled the same way as in the other overload.
        /// </summary>
        public static string ConstructSSOURL(string strRedirectURL, string ssoUrl)
        {
            string vendorIdentifier;
            string vendorToken;
           
            string vendorPassword;
            string vendorUsername;

            vendorUsername = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO USERNAME");
            vendorPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO PASSWORD");
            vendorIdentifier = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO VENDOR IDENTIFIER");

            vendorToken = Milerel.SingleSignOn.VendorTokenProvider.GetVendorToken(strRedirectURL, vendorPassword, vendorUsername);

            string strNewSSOURL = string.Format("{0}?vi={1}&vt={2}", ssoUrl, vendorIdentifier, vendorToken);

            return strNewSSOURL;

        }

        /// <summary>
        /// Reads no parameters or configuration, because the caller supplies every vendor value.
        /// VendorPassword goes to VendorTokenProvider as given; this method does not decrypt it.
        /// </summary>
        public static string ConstructSSOURLForVendor(string strRedirectURL, string ssoUrl, string UserId, string Password, bool RememberMe,string VendorUserName,string VendorPassword,string VendorIdentifier,string VendorBlock)
        {
            string vendorToken;
            vendorToken = Milerel.SingleSignOn.VendorTokenProvider.GetVendorToken(strRedirectURL, VendorPassword, VendorBlock, UserId, Password, RememberMe);
            string strNewSSOURL = string.Format("{0}?vi={1}&vt={2}", ssoUrl, VendorIdentifier, vendorToken);
            return strNewSSOURL;

        }


        #endregion

    }
}

using Microsoft.Win32;
using System.Configuration;
using Milerel.DataServices.Common.Helpers;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// App config helper class for business layer
    /// </summary>
    public class ConfigHelper
    {
        public static string CustomerImageURL
        {
            get { return ConfigurationManager.AppSettings["CustomerImageURL"]; }
        }
        public static string CustomerImageURIPath
        {
            get { return ConfigurationManager.AppSettings["CustomerImageURIPath"]; }
        }
        public static string ProductImageURL
        {
            get { return ConfigurationManager.AppSettings["ProductImageURL"]; }
        }
        /// <summary>
        /// gets the AppPath
        /// </summary>
        /// <returns></returns>
        public static string GetAppPath()
        {
            string sAppPath = null;
            sAppPath = ConfigurationManager.AppSettings.Get("AppPath");
            return sAppPath;
        }

        /// <summary>
        /// Gets the default search term value.
        /// </summary>
        /// <value>
        /// The default search term value.
        /// </value>
        public static string DefaultSearchTerm
        {
            // Appending string.Empty turns a missing key (null) into "", so this and the other
            // properties written the same way never return null.
            get { return ConfigurationManager.AppSettings["DefaultSearchTerm"] + string.Empty; }
        }

        /// <summary>
        /// Gets the default Organization Identifier.
        /// </summary>
        /// <value>
        /// The default Organization Identifier.
        /// </value>
        public static string DefaultOrganizationId
        {
            get
            {
                // Taken from the authenticated user, not from a config setting.
                return Utils.CurrentOrgIdOfAuthnUser;
            }
        }

        /// <summary>
        /// Gets the default Organization Unit Identifier.
        /// </summary>
        /// <value>
        /// The default Organization Unit Identifier.
        /// </value>
        public static string DefaultOrganizationUnitId
        {
            get
            {
                return Utils.CurrentOrgUnitIdOfAuthnUser;
            }
        }

        /// <summary>
        /// Gets the authorization mode. SSO or Non SSO
        /// </summary>
        /// <value>
        /// The authorization mode.
        /// </value>
        public static bool IsAuthorizationModeSSO
        {
            get
            {
                // The UserAuthentication key must be present or this throws
                // NullReferenceException; the comparison is case-sensitive, so "sso" counts as
                // non-SSO.
                return ConfigurationManager.AppSettings["UserAuthentication"].Equals("SSO");
            }
        }

        /// <summary>
        /// Gets the version of the milerel.
        /// </summary>
        /// <value>
        /// The milerel version.
        /// </value>
        public static string MilerelVersion
        {
            get { return ConfigurationManager.AppSettings["MilerelVersion"]; }
        }

        /// <summary>
        /// Gets the SSO interface param type name.
        /// </summary>
        /// <value>
        /// The type of the SSO interface.
        /// </value>
        public static string SSOInterfaceType
        {
            get { return ConfigurationManager.AppSettings["SSOInterfaceType"]; }
        }

        /// <summary>
        /// Gets the SSO interface param type extension.
        /// </summary>
        /// <value>
        /// The SSO interface extension.
        /// </value>
        public static string SSOInterfaceExtension
        {
            get { return ConfigurationManager.AppSettings["SSOInterfaceExtension"]; }
        }

        /// <summary>
        /// Gets the user parameter name of the SSO vendor.
        /// </summary>
        /// <value>
        /// The name of the SSO vendor user parameter.
        /// </value>
        public static string SSOVendorUserParameterName
        {
            get { return ConfigurationManager.AppSettings["SSOVendorUserParameterName"]; }
        }

        /// <summary>
        /// Gets the password parameter name of the SSO vendor.
        /// </summary>
        /// <value>
        /// The name of the SSO vendor password parameter.
        /// </value>
        public static string SSOVendorPasswordParameterName
        {
            get { return ConfigurationManager.AppSettings["SSOVendorPasswordParameterName"]; }
        }

        /// <summary>
        /// Gets the name of the SSO web service URL parameter.
        /// </summary>
        /// <value>
        /// The name of the SSO web service URL parameter.
        /// </value>
        public static string SSOWebServiceURLParameterName
        {
            get { return ConfigurationManager.AppSettings["SSOWebServiceURLParameterName"]; }
        }

        /// <summary>
        /// Gets the SSO password strength regular expression.
        /// </summary>
        /// <value>
        /// The SSO password strength regular expression.
        /// </value>
        public static string SSOPasswordStrengthRegularExpression
        {
            get { return ConfigurationManager.AppSettings["SSOPasswordStrengthRegularExpression"]; }
        }

        /// <summary>
        /// Gets the SSO password strength error message.
        /// </summary>
        /// <value>
        /// The SSO password strength error message.
        /// </value>
        public static string SSOPasswordStrengthErrorMessage
        {
            get { return ConfigurationManager.AppSettings["SSOPasswordStrengthErrorMessage"]; }
        }

        /// <summary>
        /// Cached in a static for the AppDomain's lifetime and shared by all requests; an empty
        /// lookup result is not kept, so the lookup repeats until a non-empty value comes back.
        /// </summary>
        private static string _VendorUserName = string.Empty;
        /// <summary>
        /// Gets the name of the vendor user.
        /// </summary>
        /// <value>
        /// The name of the vendor user.
        /// </value>
        public static string VendorUserName
        {
            get
            {
                if (string.IsNullOrEmpty(_VendorUserName))
                {
                    // The interface type, extension and parameter name all come from the SSO
                    // settings above, so all three keys must be configured.
                    _VendorUserName = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(SSOInterfaceType, SSOInterfaceExtension, SSOVendorUserParameterName);
                }

                return _VendorUserName;
            }
        }

        private static string _VendorPassword = string.Empty;
        /// <summary>
        /// Gets the vendor password.
        /// </summary>
        /// <value>
        /// The vendor password.
        /// </value>
        public static string VendorPassword
        {
            get
            {
                if (string.IsNullOrEmpty(_VendorPassword))
                {
                    _VendorPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(SSOInterfaceType, SSOInterfaceExtension, SSOVendorPasswordParameterName);
                    // The stored parameter is decrypted once, and the decrypted text is what stays
                    // cached.
                    _VendorPassword = CALNENIX.Common.Encryption.Decrypt(_VendorPassword);
                }
                return _VendorPassword;
            }
        }

        private static string _SSOServiceURL = string.Empty;
        /// <summary>
        /// Gets the SSO service URL.
        /// </summary>
        /// <value>
        /// The SSO service URL.
        /// </value>
        public static string SSOServiceURL
        {
            get
            {
                if (string.IsNullOrEmpty(_SSOServiceURL))
                {
                    _SSOServiceURL = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(SSOInterfaceType, SSOInterfaceExtension, SSOWebServiceURLParameterName);
                }
                return _SSOServiceURL;
            }
        }

        /// <summary>
        /// Get Shopping Cart Service URL
        /// </summary>
        public static string ShoppingCartServiceURL
        {
            get
            {
                return ConfigurationManager.AppSettings["DNNShoppingCartWebServiceUri"];
            }
        }

        /// <summary>
        /// Get Shopping Cart User Id
        /// </summary>
        public static string ShoppingCartUserId
        {
            get
            {
                string registryName = ConfigurationManager.AppSettings["RegistrySetting"];
                // RegistrySetting must be a full key path starting with a registry root or
                // GetValue throws ArgumentException; a missing key or value returns null.
                return (string)Registry.GetValue(registryName, "RESTShoppingCart_AuthenticationUserId", null);
            }
        }

        /// <summary>
        /// Get Shopping Cart Password
        /// </summary>
        public static string ShoppingCartPassword
        {
            get
            {
                string registryName = ConfigurationManager.AppSettings["RegistrySetting"];
                return (string)Registry.GetValue(registryName, "RESTShoppingCart_AuthenticationPassword", null);
            }
        }

        public static string MobileCustomerImages
        {
            get { return ConfigurationManager.AppSettings["MobileCustomerImages"] + string.Empty; }
        }

        public static string MobileProductImages
        {
            get { return ConfigurationManager.AppSettings["MobileProductImages"] + string.Empty; }
        }

        public static string GeteBusinessURLByPageKey(string Key)
        {
            // A missing key yields ""; all trailing slashes are trimmed, so "site/page//" becomes
            // "site/page".
            return (ConfigurationManager.AppSettings[Key] + string.Empty).TrimEnd(new char[] { '/' });
        }

        public static string ProductDocumentURL
        {
            get { return ConfigurationManager.AppSettings["ProductDocumentURL"] + string.Empty; }
        }

        public static string EnableSSOAutoLogin
        {
            get { return ConfigurationManager.AppSettings["EnableSSOAutoLogin"] + string.Empty; }
        }

        /// <summary>
        /// Base Sso auto login URL
        /// </summary>
        public static string SSOBaseURL
        {
            get { return ConfigurationManager.AppSettings["SSO_BASE_URL"] + string.Empty; }
        }

        /// <summary>
        /// SSO Auto Login URL
        /// </summary>
        public static string SSOAutoLoginURL
        {
            // The base URL is joined as is, so it must end with a slash; "base/sso/" gives
            // "base/sso/AutoLogin.aspx", and a missing key gives just "AutoLogin.aspx".
            get { return (ConfigurationManager.AppSettings["SSO_BASE_URL"] + string.Empty + "AutoLogin.aspx"); }
        }

        /// <summary>
        /// Get VendorBlock
        /// </summary>
        public static string VendorBlock
        {
            get { return ConfigurationManager.AppSettings["VendorBlock"] + string.Empty; }
        }
    }
}

/*
 * Exposes application settings as static properties, most read straight from appSettings on every
 * access. The vendor credentials and SSO service URL are looked up once through interface
 * parameters and kept in static fields. Those lookups are keyed by three other settings: interface
 * type, extension and parameter name. Shopping-cart credentials come from a registry key whose
 * path is itself an appSetting.
 */
using System;
using System.Configuration;
using Milerel.DataServices.Common.Helpers;
using Microsoft.Win32;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    public class ConfigHelper
    {
        /// <summary>
        /// These fields cache interface-parameter results for the process lifetime. An empty string
        /// means "not loaded yet", so a lookup that returns empty is repeated on every read.
        /// </summary>
        private static string _VendorUserName = string.Empty;
        private static string _VendorPassword = string.Empty;
        private static string _SSOServiceURL = string.Empty;

        /// <summary>
        /// Unlike the properties that append string.Empty, these return null when the key is
        /// absent.
        /// </summary>
        public static string CustomerImageURL
        {
            get
            {
                return ConfigurationManager.AppSettings["CustomerImageURL"];
            }
        }

        public static string CustomerImageURIPath
        {
            get
            {
                return ConfigurationManager.AppSettings["CustomerImageURIPath"];
            }
        }

        public static string ProductImageURL
        {
            get
            {
                return ConfigurationManager.AppSettings["ProductImageURL"];
            }
        }

        public static string GetAppPath()
        {
            string appPath = null;
            appPath = ConfigurationManager.AppSettings.Get("AppPath");
            if (string.IsNullOrEmpty(appPath) || string.Compare(appPath, "WEB") == 0)
            {
            }
            return appPath;
        }

        public static string DefaultSearchTerm
        {
            // Appending string.Empty turns a missing key (null) into "", so callers never get null
            // here.
            get { return ConfigurationManager.AppSettings["DefaultSearchTerm"] + string.Empty; }
        }

        /// <summary>
        /// These come from the authenticated user's context through Utils, not from the config
        /// file.
        /// </summary>
        public static string DefaultOrganizationId
        {
            get
            {
                return Utils.CurrentOrgIdOfAuthnUser;
            }
        }

        public static string DefaultOrganizationUnitId
        {
            get
            {
                return Utils.CurrentOrgUnitIdOfAuthnUser;
            }
        }

        public static bool IsAuthorizationModeSSO
        {
            get
            {
                // The comparison is case-sensitive, so "sso" gives false. If the key is absent,
                // the indexer yields null and this call throws.
                return ConfigurationManager.AppSettings["UserAuthentication"].Equals("SSO");
            }
        }

        public static string MilerelVersion
        {
            get
            {
                return ConfigurationManager.AppSettings["MilerelVersion"];
            }
        }

        public static string SSOInterfaceType
        {
            get
            {
                return ConfigurationManager.AppSettings["SSOInterfaceType"];
            }
        }

        public static string SSOInterfaceExtension
        {
            get
            {
                return ConfigurationManager.AppSettings["SSOInterfaceExtension"];
            }
        }

        public static string SSOVendorUserParameterName
        {
            get
            {
                return ConfigurationManager.AppSettings["SSOVendorUserParameterName"];
            }
        }

        public static string SSOVendorPasswordParameterName
        {
            get
            {
                return ConfigurationManager.AppSettings["SSOVendorPasswordParameterName"];
            }
        }

        public static string SSOWebServiceURLParameterName
        {
            get
            {
                return ConfigurationManager.AppSettings["SSOWebServiceURLParameterName"];
            }
        }

        public static string SSOPasswordStrengthRegularExpression
        {
            get
            {
                return ConfigurationManager.AppSettings["SSOPasswordStrengthRegularExpression"];
            }
        }

        public static string SSOPasswordStrengthErrorMessage
        {
            get
            {
                return ConfigurationManager.AppSettings["SSOPasswordStrengthErrorMessage"];
            }
        }

        public static string VendorUserName
        {
            get
            {
                if (string.IsNullOrEmpty(_VendorUserName))
                {
                    // The lookup uses the SSO interface type, extension and user parameter name,
                    // all read from appSettings at the time of the first call.
                    _VendorUserName = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(SSOInterfaceType, SSOInterfaceExtension,
                        SSOVendorUserParameterName);
                }
                return _VendorUserName;
            }
        }

        public static string VendorPassword
        {
            get
            {
                if (string.IsNullOrEmpty(_VendorPassword))
                {
                    _VendorPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(SSOInterfaceType, SSOInterfaceExtension,
                        SSOVendorPasswordParameterName);
                    // The stored parameter is decrypted once and cached in decrypted form. An
                    // empty result is fetched and decrypted again on the next read.
                    _VendorPassword = CALNENIX.Common.Encryption.Decrypt(_VendorPassword);
                }
                return _VendorPassword;
            }
        }

        public static string SSOServiceURL
        {
            get
            {
                if (string.IsNullOrEmpty(_SSOServiceURL))
                {

                    // This follows the same lazy pattern as the vendor credentials, but without
                    // decryption.
                    _SSOServiceURL = CALNENIX.Global.InterfaceParameters.GetParamDetailValue(SSOInterfaceType, SSOInterfaceExtension,
                        SSOWebServiceURLParameterName);
                }
                return _SSOServiceURL;
            }
        }

        public static string ShoppingCartServiceURL
        {
            get { return ConfigurationManager.AppSettings["DNNShoppingCartWebServiceUri"]; }
        }

        public static string ShoppingCartUserId
        {
            get
            {
                // Registry.GetValue returns null if the key path does not exist or the value name
                // is missing. A non-string registry value makes the cast throw.
                string RegistryPath = ConfigurationManager.AppSettings["RegistrySetting"];
                return (string)Registry.GetValue(RegistryPath, "RESTShoppingCart_AuthenticationUserId", null);
            }
        }

        public static string ShoppingCartPassword
        {
            get
            {
                string RegistryPath = ConfigurationManager.AppSettings["RegistrySetting"];
                return (string)Registry.GetValue(RegistryPath, "RESTShoppingCart_AuthenticationPassword", null);
            }
        }

        public static string MobileCustomerImages
        {
            get {
                return ConfigurationManager.AppSettings["MobileCustomerImages"] + string.Empty; 
            }
        }

        public static string MobileProductImages
        {
            get
            {
                return ConfigurationManager.AppSettings["MobileProductImages"] + string.Empty ;
            }
        }

        /// <summary>
        /// A missing key becomes "". All trailing slashes are removed, so "x/y//" becomes "x/y".
        /// </summary>
        public static string GeteBusinessURLByPageKey(string Key)
        {
            return (ConfigurationManager.AppSettings[Key] + string.Empty).TrimEnd('/');
        }

        public static string ProductDocumentURL
        {
            get
            {
                return ConfigurationManager.AppSettings["ProductDocumentURL"] + string.Empty;
            }
        }

        /// <summary>
        /// This returns the raw setting text rather than a bool, with "" when absent; callers must
        /// interpret it themselves.
        /// </summary>
        public static string EnableSSOAutoLogin
        {
            get
            {
                return ConfigurationManager.AppSettings["EnableSSOAutoLogin"] + string.Empty;
            }
        }

        public static string SSOBaseURL
        {
            get
            {
                return ConfigurationManager.AppSettings["SSO_BASE_URL"] + string.Empty;
            }
        }

        public static string SSOAutoLoginURL
        {
            get
            {
                // "AutoLogin.aspx" is appended with no separator, so SSO_BASE_URL must end with
                // '/'. For example, "base/" gives "base/AutoLogin.aspx", and a missing key gives
                // just "AutoLogin.aspx".
                return ConfigurationManager.AppSettings["SSO_BASE_URL"] + string.Empty + "AutoLogin.aspx";
            }
        }

        public static string VendorBlock
        {
            get
            {
                return ConfigurationManager.AppSettings["VendorBlock"] + string.Empty;
            }
        }
    }
}

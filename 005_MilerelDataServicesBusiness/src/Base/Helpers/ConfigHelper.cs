/*
 * Exposes application configuration as static members: most read a key from appSettings on every
 * access, two return the authenticated user's organisation ids, two read values from the registry
 * under a key path taken from configuration, and three SSO values are fetched from interface
 * parameters and kept in static fields. The SSO interface type, extension and parameter-name
 * settings feed those three lookups, so they must be configured before VendorUserName,
 * VendorPassword or SSOServiceURL are first read. Members that append string.Empty return an empty
 * string rather than null when their key is missing.
 */
using System.Configuration;
using System.Web;
using Microsoft.Win32;
using Milerel.DataServices.Common.Helpers;
using CALNENIX;
using CALNENIX.Common;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public class ConfigHelper
    {

        #region Customer & Product image URL and URIPath
        /// <summary>
        /// Customer image URL
        /// </summary>
        public static string CustomerImageURL
        {
            get
            {
                // Returns null when the key is absent; nothing is cached, so a changed setting is
                // seen on the next read.
                string imageURL = ConfigurationManager.AppSettings["CustomerImageURL"];
                return imageURL;
            }
        }

        /// <summary>
        /// Customer image URI path
        /// </summary>
        public static string CustomerImageURIPath
        {
            get
            {

                string uriPath = ConfigurationManager.AppSettings["CustomerImageURIPath"];
                return uriPath;
            }
        }


        /// <summary>
        /// Product image URL 
        /// </summary>
        public static string ProductImageURL
        {
            get
            {

                string imageURL = ConfigurationManager.AppSettings["ProductImageURL"];
                return imageURL;
            }
        }

        /// <summary>
        /// Returns the AppPath setting as stored, or null when it is missing.
        /// </summary>
        public static string GetAppPath()
        {
            string appPath = null;
            appPath = ConfigurationManager.AppSettings.Get("AppPath");
            if (!string.IsNullOrEmpty(appPath))
            {
                string.Compare(appPath, "WEB");
            }
            return appPath;
        }

        public static string DefaultSearchTerm
        {
            // Appending string.Empty turns a missing key (null) into "", so callers can use the
            // result without a null check.
            get { return ConfigurationManager.AppSettings["DefaultSearchTerm"] + string.Empty; }
        }

        /// <summary>
        /// Gets the organization id of the authenticated user.
        /// </summary>
        public static string DefaultOrganizationId
        {
            get { return Utils.CurrentOrgIdOfAuthnUser; }
        }

        /// <summary>
        /// Gets the organization unit id of the authenticated user.
        /// </summary>
        public static string DefaultOrganizationUnitId
        {
            get { return Utils.CurrentOrgUnitIdOfAuthnUser; }
        }

        public static bool IsAuthorizationModeSSO
        {
            // If UserAuthentication is missing, Equals is called on null and throws
            // NullReferenceException; the comparison is ordinal and case-sensitive, so "sso"
            // yields false.
            get { return ConfigurationManager.AppSettings["UserAuthentication"].Equals("SSO"); }
        }

        public static string MilerelVersion
        {
            get { return ConfigurationManager.AppSettings["MilerelVersion"]; }
        }

        public static string SSOInterfaceType
        {
            get { return ConfigurationManager.AppSettings["SSOInterfaceType"]; }
        }
        public static string SSOInterfaceExtension
        {
            get { return ConfigurationManager.AppSettings["SSOInterfaceExtension"]; }
        }

        public static string SSOVendorUserParameterName
        {
            get { return ConfigurationManager.AppSettings["SSOVendorUserParameterName"]; }
        }
        public static string SSOVendorPasswordParameterName
        {
            get { return ConfigurationManager.AppSettings["SSOVendorPasswordParameterName"]; }
        }
        public static string SSOWebServiceURLParameterName
        {
            get { return ConfigurationManager.AppSettings["SSOWebServiceURLParameterName"]; }
        }

        public static string SSOPasswordStrengthRegularExpression
        {
            get { return ConfigurationManager.AppSettings["SSOPasswordStrengthRegularExpression"]; }
        }

        public static string SSOPasswordStrengthErrorMessage
        {
            get { return ConfigurationManager.AppSettings["SSOPasswordStrengthErrorMessage"]; }
        }

        /// <summary>
        /// An empty string marks "not yet loaded"; the field is shared by every caller for the life
        /// of the process.
        /// </summary>
        private static string _VendorUserName = string.Empty;
        public static string VendorUserName
        {
            get
            {
                // If the lookup returns null or empty, the marker stays empty and the next read
                // queries the interface parameters again.
                if (string.IsNullOrEmpty(_VendorUserName))
                {
                    _VendorUserName = Global.InterfaceParameters.GetParamDetailValue(ConfigHelper.SSOInterfaceType, ConfigHelper.SSOInterfaceExtension, ConfigHelper.SSOVendorUserParameterName);
                }
                return _VendorUserName;
            }

        }


        private static string _VendorPassword = string.Empty;
        public static string VendorPassword
        {
            get
            {
                if (string.IsNullOrEmpty(_VendorPassword))
                {
                    _VendorPassword = Global.InterfaceParameters.GetParamDetailValue(ConfigHelper.SSOInterfaceType, ConfigHelper.SSOInterfaceExtension, ConfigHelper.SSOVendorPasswordParameterName);
                    // Only the decrypted value is cached, so Decrypt runs once per successful load
                    // rather than on every read.
                    _VendorPassword = Encryption.Decrypt(_VendorPassword);
                }
                return _VendorPassword;
            }

        }

        private static string _SSOServiceURL = string.Empty;
        public static string SSOServiceURL
        {
            get
            {
                if (string.IsNullOrEmpty(_SSOServiceURL))
                {
                    // Same lazy pattern as VendorUserName, with its own empty-string marker.
                    _SSOServiceURL = Global.InterfaceParameters.GetParamDetailValue(ConfigHelper.SSOInterfaceType, ConfigHelper.SSOInterfaceExtension, ConfigHelper.SSOWebServiceURLParameterName);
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
                var registrySetting = ConfigurationManager.AppSettings["RegistrySetting"];
                // The registry key path comes from the RegistrySetting entry; Registry.GetValue
                // returns null when that key does not exist, and the cast to string throws if the
                // value is stored as another type.
                return (string)Registry.GetValue(registrySetting, "RESTShoppingCart_AuthenticationUserId", null);
            }
        }

        public static string ShoppingCartPassword
        {
            get
            {
                var registrySetting = ConfigurationManager.AppSettings["RegistrySetting"];
                return (string)Registry.GetValue(registrySetting, "RESTShoppingCart_AuthenticationPassword", null);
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

        #endregion

        /// <summary>
        /// URL configured under the given page key, without a trailing slash.
        /// </summary>
        public static string GeteBusinessURLByPageKey(string Key)
        {
            // TrimEnd removes every trailing slash, so "site/page//" becomes "site/page"; a
            // missing key gives "".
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

        public static string SSOBaseURL
        {
            get { return ConfigurationManager.AppSettings["SSO_BASE_URL"] + string.Empty; }
        }

        public static string SSOAutoLoginURL
        {
            // The page name is appended with no separator, so a base of "root/" gives
            // "root/AutoLogin.aspx" and a missing key gives just "AutoLogin.aspx".
            get { return ConfigurationManager.AppSettings["SSO_BASE_URL"] + string.Empty + "AutoLogin.aspx"; }
        }

        public static string VendorBlock
        {
            get { return ConfigurationManager.AppSettings["VendorBlock"] + string.Empty; }
        }
    }
}

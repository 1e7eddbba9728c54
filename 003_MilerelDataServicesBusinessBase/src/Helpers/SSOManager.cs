/*
 * Lazily builds one shared SSO login manager from interface parameters and keeps it for the life
 * of the process. The LoginManager property uses double-checked locking and builds the manager
 * only on first access. GetSSOLoginManager reads the enable flag and the four connection settings,
 * decrypts the stored password and constructs the manager. If construction throws, the field stays
 * null, so the next access tries again.
 */
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.Business.Base.Helpers
{
    internal class SSOManager
    {
         private static readonly object instantiationLock = new object();

        /// <summary>
        /// Cached instance; it stays null until a GetSSOLoginManager call made through the property
        /// has succeeded.
        /// </summary>
        private static CALNENIX.SSOLoginManager loginManager;

        public static CALNENIX.SSOLoginManager LoginManager
        {
            get
            {
                // The outer check skips the lock once the manager exists. The inner check stops a
                // thread that waited on the lock from building a second manager.
                if (loginManager == null)
                {
                    lock (instantiationLock)
                    {
                        if (loginManager == null)
                        {
                            // if none exists, try and create a new session.
                            loginManager = GetSSOLoginManager();
                        }
                    }
                }

                return loginManager;
            }
        }
        /// <summary>
        /// Builds a fresh manager on every call and caches nothing. Only the LoginManager property
        /// stores the result.
        /// </summary>
        public static CALNENIX.SSOLoginManager GetSSOLoginManager()
        {
            CALNENIX.SSOLoginManager _loginManager = null;

            string sUserName = string.Empty;
            string sPassword = string.Empty;
            string sWebServiceURL = string.Empty;
            string sSSOEnabled = string.Empty;
            string sVendorIdentifier = string.Empty;

            sSSOEnabled = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "Enable SSO");
            // Only "Y", in any letter case, enables SSO. Anything else, including a missing value,
            // throws before the other settings are read.
            if (!string.Equals(sSSOEnabled, "Y", StringComparison.CurrentCultureIgnoreCase))
            {
                throw new Exception("SSO is not enabled in this environment");
            }
            sUserName = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO USERNAME");
            sPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO PASSWORD");
            sWebServiceURL = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO WEB SERVICE URL");
            sVendorIdentifier = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO VENDOR IDENTIFIER");

            // All four settings are required. An empty value for any one of them fails here,
            // before the password is decrypted.
            if (string.IsNullOrEmpty(sWebServiceURL) || string.IsNullOrEmpty(sUserName) || string.IsNullOrEmpty(sPassword) || string.IsNullOrEmpty(sVendorIdentifier))
            {
                throw new Exception("One or more SSO parameters were not not specified in this environment");
            }

            // Only the password is stored encrypted. The user name, URL and vendor identifier are
            // passed through as they were read.
            sPassword = CALNENIX.Common.Encryption.Decrypt(sPassword);
            _loginManager = new CALNENIX.SSOLoginManager(sUserName, sPassword, sWebServiceURL, sVendorIdentifier, true);

            return _loginManager;
        }
    }
}

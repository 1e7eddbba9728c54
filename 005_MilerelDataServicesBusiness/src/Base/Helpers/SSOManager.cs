/*
 * Supplies one shared SSO login manager, built on first use from the SSO interface parameters. The
 * LoginManager property creates it lazily under a lock through GetSSOLoginManager.
 * GetSSOLoginManager requires SSO to be enabled and all four vendor settings to be present. It
 * then decrypts the stored password and passes the values to the CALNENIX.SSOLoginManager
 * constructor.
 */
using System;


namespace Milerel.DataServices.Business.Base.Helpers
{
    internal class SSOManager
    {
         private static object instantiationLock = new object();
         /// <summary>
         /// Cached instance that LoginManager returns. It stays null until a GetSSOLoginManager
         /// call made inside the getter succeeds.
         /// </summary>
         private static CALNENIX.SSOLoginManager loginManager;
         public static CALNENIX.SSOLoginManager LoginManager
         {
             get
             {
                 if (loginManager == null) //don't lock until its null
                 {
                     //lock down the getting and creation of the login manager to be thread safe
                     lock (instantiationLock)
                     {
                         //since the lock was granted. make sure that the login manager is truly null
                         if (loginManager == null)
                         {
                             // If GetSSOLoginManager throws, the field stays null and the
                             // exception reaches the caller, so the next access retries the whole
                             // build.
                             loginManager=GetSSOLoginManager();
                         }
                     }
                 }
                 return loginManager;
             }
         }
         /// <summary>
         /// Builds a new manager on every call, so calling it directly skips the instance cached by
         /// LoginManager.
         /// </summary>
         public static CALNENIX.SSOLoginManager GetSSOLoginManager()
         {
             CALNENIX.SSOLoginManager loginManager = null;
             string strVendorUsername = string.Empty;
             string strEncryptedVendorPassword = string.Empty;
             string strVendorPassword = string.Empty;
             string strVendorURL = string.Empty;
             string strEnableSSO = string.Empty;
             string strVendorIdentifier = string.Empty;

             strEnableSSO = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "Enable SSO");

             // Only the value "Y", in any letter case, counts as enabled. A missing or different
             // value throws before any other parameter is read.
             if (!string.Equals(strEnableSSO, "Y", StringComparison.CurrentCultureIgnoreCase))
             {
                 throw new Exception("SSO is not enabled in this environment");
             }

             strVendorUsername = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO USERNAME");
             strEncryptedVendorPassword = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO PASSWORD");
             strVendorURL = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO WEB SERVICE URL");
             strVendorIdentifier = CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO VENDOR IDENTIFIER");


             // An empty or missing username, encrypted password, URL or vendor identifier throws,
             // so the constructor never gets a blank value for any of these.
             if (string.IsNullOrEmpty(strVendorURL) || string.IsNullOrEmpty(strVendorUsername) || string.IsNullOrEmpty(strEncryptedVendorPassword)
                 || string.IsNullOrEmpty(strVendorIdentifier))
             {
                 throw new Exception("One or more SSO parameters were not not specified in this environment");
             }

             // The parameter holds the password in encrypted form, and only the decrypted text
             // goes to the login manager.
             strVendorPassword = CALNENIX.Common.Encryption.Decrypt(strEncryptedVendorPassword);

             loginManager = new CALNENIX.SSOLoginManager(strVendorUsername, strVendorPassword, strVendorURL, strVendorIdentifier,true);

             return loginManager;
         }

    }
}

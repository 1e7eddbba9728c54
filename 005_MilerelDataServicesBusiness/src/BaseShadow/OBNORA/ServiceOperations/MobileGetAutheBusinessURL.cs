/*
 * Builds the URL a mobile client opens for a web page and returns it in outputURL. The target page
 * is the InputURL when one is given, otherwise the page configured for PageKey. When
 * EnableSSOAutoLogin is "Y", SvcSSOClient builds the link against AutoLogin.aspx under the SSO
 * base URL, using the vendor variant when VendorUserName is present. Otherwise the master and sub
 * customer IDs are encrypted into mcid and scid query parameters. An empty MasterCustomerId makes
 * the method return null instead of an output object.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Serialization;
    using CALNENIX;
    using CALNENIX.Common;

    /// <summary>
    /// MobileGetAutheBusinessURL class implements Authenticated URL Functionality
    /// </summary>
    internal class MobileGetAutheBusinessURL : IServiceOperationManager
    {
        /// <summary>
        /// DoProcess methods generates authenticated shopping cart page URL.
        /// </summary>
        /// <param name="StateMgr">BOC State Provider(optional)</param>
        /// <param name="o">Instance of the input entity type</param>
        /// <returns>Instance of the output entity type</returns>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetAutheBusinessURLInput autheBusinessURLInput = null;
            MobileGetAutheBusinessURLOutput autheCartURLOutput = null;
            string configURL = string.Empty;

            try
            {
                autheBusinessURLInput = (MobileGetAutheBusinessURLInput)o;

                // With no MasterCustomerId, no output object is created and null is returned.
                if (!string.IsNullOrEmpty(autheBusinessURLInput.MasterCustomerId))
                {
                    // The sub-customer check looks only at whether ToString yields any text.
                    if (!string.IsNullOrEmpty(autheBusinessURLInput.SubCustomerId.ToString()))
                    {
                        // A non-empty InputURL takes precedence; PageKey is used only when
                        // InputURL is null or empty.
                        configURL = (!string.IsNullOrEmpty(autheBusinessURLInput.InputURL)) ? autheBusinessURLInput.InputURL : ConfigHelper.GeteBusinessURLByPageKey(autheBusinessURLInput.PageKey);
                        autheCartURLOutput = new MobileGetAutheBusinessURLOutput();
                        // Only the exact string "Y" turns on the SSO branch; any other value
                        // builds the plain query-string URL.
                        if (ConfigHelper.EnableSSOAutoLogin == "Y")
                        {
                            // Without a vendor user name the customer credentials alone are
                            // passed; otherwise the vendor name, password, ID and block are passed
                            // as well.
                            if (string.IsNullOrEmpty(autheBusinessURLInput.VendorUserName))
                            {
                                autheCartURLOutput.outputURL = SvcSSOClient.ConstructSSOURL(configURL, ConfigHelper.SSOBaseURL.URLCombine("AutoLogin.aspx"), autheBusinessURLInput.UserName, autheBusinessURLInput.Password, false);
                            }
                            else
                            {
                                autheCartURLOutput.outputURL = SvcSSOClient.ConstructSSOURLForVendor(configURL, ConfigHelper.SSOBaseURL.URLCombine("AutoLogin.aspx"), autheBusinessURLInput.UserName, autheBusinessURLInput.Password, false, autheBusinessURLInput.VendorUserName, autheBusinessURLInput.VendorPassword, autheBusinessURLInput.VendorId, autheBusinessURLInput.VendorBlock);
                            }
                        }
                        else
                        {
                            // Both IDs go through Encryption.Encrypt before being appended, giving
                            // the form page?mcid=<encrypted>&scid=<encrypted>.
                            autheCartURLOutput.outputURL = configURL + "?mcid=" + Encryption.Encrypt(autheBusinessURLInput.MasterCustomerId) + "&scid=" + Encryption.Encrypt(autheBusinessURLInput.SubCustomerId.ToString());
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // Only the IDs and PageKey are written to the log, and a null input logs an empty
                // string.
                Utils.WriteToLog("Input Parameter : " + Environment.NewLine + ((autheBusinessURLInput == null) ? string.Empty : "MasterCustomerId=" + autheBusinessURLInput.MasterCustomerId + ", SubCustomerId=" + autheBusinessURLInput.SubCustomerId + ", PageKey=" + autheBusinessURLInput.PageKey));
                Utils.WriteToLog("Exception thrown inside MobileGetShoppingCartURL.DoProcess - " + ex.Message, ex);
                // The caller gets only this generic message; the details stay in the log.
                throw ValidationHelpers.CreateException("Exception thrown while fetching shopping cart URL");
            }

            return autheCartURLOutput;
        }
    }
}

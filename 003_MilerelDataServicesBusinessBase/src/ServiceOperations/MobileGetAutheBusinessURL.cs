/*
 * Builds a URL that opens an eBusiness page for a given customer and returns it in a
 * MobileGetAutheBusinessURLOutput. The target page is the caller's InputURL when given, otherwise
 * the configured URL for PageKey. With SSO auto-login set to "Y", the URL is built through
 * SvcSSOClient against AutoLogin.aspx under the SSO base URL, using vendor credentials when a
 * vendor user name is supplied. Without SSO, the encrypted master and sub customer IDs are
 * appended as query parameters.
 */
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.DataServices.Serialization;
    using Milerel.Persistence;
    using System;

    internal class MobileGetAutheBusinessURL : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileGetAutheBusinessURLInput _input = null;
            MobileGetAutheBusinessURLOutput _output = null;
            string _PageURL = string.Empty;

            try
            {

                _input = (MobileGetAutheBusinessURLInput)o;

                // When the master or sub customer ID is missing, no output object is created and
                // the method returns null instead of throwing.
                if (!string.IsNullOrEmpty(_input.MasterCustomerId) && !string.IsNullOrEmpty(_input.SubCustomerId.ToString()))
                {
                    _PageURL = !string.IsNullOrEmpty(_input.InputURL) ? _input.InputURL : ConfigHelper.GeteBusinessURLByPageKey(_input.PageKey);
                    _output = new MobileGetAutheBusinessURLOutput()
                    {
                    };

                    // Only the exact string "Y" enables SSO; any other value, such as "y", takes
                    // the plain query-string path.
                    if (ConfigHelper.EnableSSOAutoLogin == "Y")
                    {
                        if (string.IsNullOrEmpty(_input.VendorUserName))
                        {
                            _output.outputURL = SvcSSOClient.ConstructSSOURL(_PageURL, ModExtensions.URLCombine(ConfigHelper.SSOBaseURL, "AutoLogin.aspx"), _input.UserName, _input.Password, false);
                        }
                        else
                        {
                            _output.outputURL = SvcSSOClient.ConstructSSOURLForVendor(_PageURL, ModExtensions.URLCombine(ConfigHelper.SSOBaseURL, "AutoLogin.aspx"), _input.UserName, _input.Password, false, _input.VendorUserName, _input.VendorPassword, _input.VendorId, _input.VendorBlock);
                        }
                    }
                    else
                    {
                        // The IDs are joined with "?", so this assumes _PageURL carries no query
                        // string of its own.
                        _output.outputURL = _PageURL + "?mcid=" + CALNENIX.Common.Encryption.Encrypt(_input.MasterCustomerId) + "&scid=" + CALNENIX.Common.Encryption.Encrypt(_input.SubCustomerId.ToString());
                    }
                }

            }
            catch (Exception ex)
            {
                // The IsNull check lets this logging run even when the cast failed and _input was
                // never set; the caller then gets only a generic exception, and the details exist
                // only in this log.
                Utils.WriteToLog("Input Parameter : " + Environment.NewLine + (_input.IsNull() ? "" : "MasterCustomerId=" + _input.MasterCustomerId + ", SubCustomerId=" + _input.SubCustomerId));
                Utils.WriteToLog("Exception thrown inside MobileGetShoppingCartURL.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while fetching shopping cart URL");
            }

            return _output;
        }
    }
}

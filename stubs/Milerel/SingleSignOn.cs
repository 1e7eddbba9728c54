// Stand-in for the platform's single sign-on helper (Milerel.SingleSignOn): a vendor token is the
// redirect address with the vendor's credentials, encoded; no sign-in service is reached.
using System;
using System.Text;

namespace Milerel.SingleSignOn
{
    public static class VendorTokenProvider
    {
        static string Encode(params object[] parts)
        {
            return Convert.ToBase64String(Encoding.UTF8.GetBytes(string.Join("|", parts)));
        }

        public static string GetVendorToken(string redirectUrl, string vendorPassword, string vendorUserName)
        {
            return Encode(redirectUrl, vendorUserName, vendorPassword);
        }

        public static string GetVendorToken(string redirectUrl, string vendorPassword, string vendorBlock, string userId, string password, bool rememberMe)
        {
            return Encode(redirectUrl, vendorBlock, userId, password, rememberMe);
        }
    }
}

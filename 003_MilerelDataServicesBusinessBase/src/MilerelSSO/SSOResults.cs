/*
 * Gives XmlSerializer the shapes of the results that the single sign-on service's operations
 * return. Each type is a set of auto-properties that pairs an outcome (a flag, identifier or
 * token) with an Errors array. All of them share one XML namespace, which has to match the
 * service's responses.
 */
using System.Xml.Serialization;

namespace Milerel.DataServices.Business.Base.MilerelSSO
{
    // Result types of the SSO web service contract (serviceSoap) that the generated proxy files lack.

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class SSOCustomerUpdateResult
    {
        /// <summary>
        /// A response without this element leaves it false, so a missing result reads the same as a
        /// failure.
        /// </summary>
        public bool Result { get; set; }
        /// <summary>
        /// Stays null when the response has no Errors element, so check for null before reading it.
        /// </summary>
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class SSOCustomerGetResult
    {
        /// <summary>
        /// Defaults to false, so a response that lacks this element reads as no such user.
        /// </summary>
        public bool UserExists { get; set; }
        public string UserName { get; set; }
        public string Email { get; set; }
        public bool DisableAccountFlag { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class SSOCustomerRegisterResult
    {
        public bool Result { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class CALNENIXCustomerIdentifierGetResult
    {
        public string CustomerIdentifier { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class VendorSSOCustomerIdentifierGetResult
    {
        public string VendorSSOCustomerIdentifier { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class VendorSSOCustomerIdentifierSetResult
    {
        public bool Result { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class SSOCustomerLogoutResult
    {
        public bool Result { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class VendorTokenEncryptResult
    {
        public string VendorToken { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class CustomerTokenDecryptResult
    {
        public string CustomerToken { get; set; }
        public string[] Errors { get; set; }
    }

    [XmlType(Namespace = "http://TIMSSSSO/webservice")]
    public class AuthorizeAccessResult
    {
        /// <summary>
        /// A denial comes back only as Result being false, so callers must read it.
        /// </summary>
        public bool Result { get; set; }
        public string[] Errors { get; set; }
    }
}

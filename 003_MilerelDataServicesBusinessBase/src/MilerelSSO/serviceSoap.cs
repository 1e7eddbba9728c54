namespace Milerel.DataServices.Business.Base.MilerelSSO {
    using System.Xml.Serialization;
    using System.ServiceModel;
    
    
    /// <summary>
    ///Set of SSO services for the customer. These services allow authentication between customer applications and
    ///Milerel. These services also allow creation of customer accounts if not already present and initialization
    ///of the shopping cart etc.if account activation is performed after email authentication. 
    ///</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://TIMSSSSO/webservice", ConfigurationName="MilerelSSO.serviceSoap")]
    public interface serviceSoap {
        
        
        /// <summary>
        ///SSO operation to determine if a SSO customer token is valid 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerTokenIsValid", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerTokenIsValidResult SSOCustomerTokenIsValid(string vendorUsername, string vendorPassword, string customerToken);
        
        /// <summary>
        ///SSO operation to get a SSO customer's Id back from a SSO customer token lookup
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CALNENIXCustomerIdentifierGet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CALNENIXCustomerIdentifierGetResult CALNENIXCustomerIdentifierGet(string vendorUsername, string vendorPassword, string customerToken);
        
        /// <summary>
        ///SSO operation to set a SSO customer's Id with a SSO customer token lookup
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CALNENIXCustomerIdentifierSet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorSSOCustomerIdentifierSetResult CALNENIXCustomerIdentifierSet(string vendorUsername, string vendorPassword, string userName, string CALNENIXCustomerIdentifier);
        
        /// <summary>
        ///SSO operation to get a SSO customer's vendor SSO customer identifier back from a SSO customer token lookup
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/VendorSSOCustomerIdentifierGet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorSSOCustomerIdentifierGetResult VendorSSOCustomerIdentifierGet(string vendorUsername, string vendorPassword, string customerToken);
        
        /// <summary>
        ///SSO operation to set a SSO customer's vendor SSO customer identifier with a SSO customer token lookup
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/VendorSSOCustomerIdentifierSet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorSSOCustomerIdentifierSetResult VendorSSOCustomerIdentifierSet(string vendorUsername, string vendorPassword, string customerToken, string VendorsSSOCustomerIdentifier);
        
        /// <summary>
        ///SSO operation to determine invalidate SSO customer token (customer logout) 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerLogout", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerLogoutResult SSOCustomerLogout(string vendorUsername, string vendorPassword, string customerToken);
        
        /// <summary>
        ///SSO operation to encrypt vendor block by CALNENIX. 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/VendorTokenEncrypt", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorTokenEncryptResult VendorTokenEncrypt(string vendorUsername, string vendorPassword, string vendorBlock, string url);
        
        /// <summary>
        ///SSO operation to decrypt customer token by CALNENIX. 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerTokenDecrypt", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerTokenDecryptResult CustomerTokenDecrypt(string vendorUsername, string vendorPassword, string vendorBlock, string customerToken);
        
        /// <summary>
        ///SSO operation to authorize vendor access. 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/AuthorizeAccess", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        AuthorizeAccessResult AuthorizeAccess(string vendorUsername, string vendorPassword, string theVendorUsername, string theVendorPassword, string webServiceUri);
        
        /// <summary>
        ///SSO operation to getting a SSO customer's info by Id. 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGet(string vendorUsername, string vendorPassword, string CALNENIXCustomerId);
        
        /// <summary>
        ///SSO operation to getting a SSO customer's info by email address.
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGetByEmail", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGetByEmail(string vendorUsername, string vendorPassword, string EmailAddress);
        
        /// <summary>
        ///SSO operation to getting a SSO customer's info by UserName. 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGetByUsername", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGetByUsername(string vendorUsername, string vendorPassword, string UserName);
        
        /// <summary>
        ///SSO operation to getting a SSO customer's info by customer token. 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGetByCustomerToken", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGetByCustomerToken(string vendorUsername, string vendorPassword, string customerToken);
        
        /// <summary>
        ///SSO operation to register a customer with random password and obtain customer Id and customer token  
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerRegisterWithRandomPassword", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerRegisterResult SSOCustomerRegisterWithRandomPassword(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName, bool SSOCustomerTokenNeeded);
        
        /// <summary>
        ///SSO operation to register a customer and obtain customer Id and customer token 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerRegister", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerRegisterResult SSOCustomerRegister(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName);
        
        /// <summary>
        ///SSO operation to register a customer and login and obtain customer Id and customer token  
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerRegisterLogin", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerRegisterResult SSOCustomerRegisterLogin(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName, bool SSOCustomerTokenNeeded);
        
        /// <summary>
        ///SSO operation to update a customer's name 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateUserName(string vendorUsername, string vendorPassword, string CustomerEmailAddress, string newUserName);
        
        /// <summary>
        ///SSO operation to update a customer's email 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateEmail", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateEmail(string vendorUsername, string vendorPassword, string oldEmailAddress, string newEmailAddress);
        
        /// <summary>
        ///SSO operation to update a customer's password 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdatePassword", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdatePassword(string vendorUsername, string vendorPassword, string CustomerEmailAddress, string newPassword);
        
        /// <summary>
        ///SSO operation to authenticate a customer 
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerAuthenticate", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerAuthenticateResult SSOCustomerAuthenticate(string vendorUsername, string vendorPassword, string userName, string password);
        
        /// <summary>
        ///SSO operation to delete a duplicate customer
        ///This method is designed to ONLY be called from the duplicate customer merge utility 
        ///to delete a customer found to be a duplicate by the CALNENIX SSO team.  Duplicate checks are based on email and username.
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSODeleteDuplicateCustomer", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSODeleteDuplicateCustomerResult SSODeleteDuplicateCustomer(string vendorUsername, string vendorPassword, string DuplicateCustomerXML);
        
        /// <summary>
        ///SSO operation to get a vendor's customer by username
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerDoesVendorCustomerExist", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOVendorCustomerResult SSOCustomerDoesVendorCustomerExist(string vendorUsername, string vendorPassword, string username);
        
        /// <summary>
        ///SSO operation to authenticate a customer and get the customer's Id
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerAuthenticateAndGetId", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetId(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword);
        
        /// <summary>
        ///SSO operation to authenticate a customer and get the customer's info
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerAuthenticateAndGetCustomerInfo", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetCustomerInfo(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword, string calledFrom);
        
        /// <summary>
        ///SSO operation to authenticate a customer and get the customer's vendor Id
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerAuthenticateAndGetVendorCustomerId", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetVendorCustomerId(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword);
        
        /// <summary>
        ///SSO operation to update a customer's email by customer Id
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateEmailByCalnenixID", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateEmailByCalnenixID(string vendorUsername, string vendorPassword, string oldEmailAddress, string newEmailAddress, string CalnenixCustomerId);
        
        /// <summary>
        ///SSO operation to update a customer's email by UserName
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateEmailByUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateEmailByUserName(string vendorUsername, string vendorPassword, string newEmailAddress, string UserName);
        
        /// <summary>
        ///SSO operation to update a customer's name by customer Id
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateUserNameByCalnenixID", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateUserNameByCalnenixID(string vendorUsername, string vendorPassword, string newUserName, string CalnenixCustomerId);
        
        /// <summary>
        ///SSO operation to update a customer's password by customer Id
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdatePasswordByCalnenixID", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdatePasswordByCalnenixID(string vendorUsername, string vendorPassword, string CalnenixCustomerId, string newPassword);
        
        /// <summary>
        ///SSO operation to update a customer's password by UserName
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdatePasswordByUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdatePasswordByUserName(string vendorUsername, string vendorPassword, string UserName, string newPassword);
        
        /// <summary>
        ///SSO operation to send a password reset to a customer
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOSendPasswordReset", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool SSOSendPasswordReset(string vendorUsername, string vendorPassword, string emailAddress, string vendorIdentifier, string vendorToken);
        
        /// <summary>
        ///SSO operation to send a password reset to a customer by UserName
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOSendPasswordResetByUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool SSOSendPasswordResetByUserName(string vendorUsername, string vendorPassword, string UserName, string emailAddress, string vendorIdentifier, string vendorToken);
        
        /// <summary>
        ///SSO operation to enable or disable a customer's account
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOEnableDisableCustomerAccount", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOEnableDisableCustomerAccount(string vendorUsername, string vendorPassword, string UserName, bool DisableFlagValue);
        
        /// <summary>
        ///SSO operation to check whether a password is strong
        ///</summary>
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerPasswordIsStrong", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        string SSOCustomerPasswordIsStrong(string vendorUsername, string vendorPassword, string Password);
    }
}

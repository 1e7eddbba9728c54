namespace Milerel.DataServices.Business.Base.MilerelSSO {


    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://TIMSSSSO/webservice", ConfigurationName="MilerelSSO.serviceSoap")]
    public interface serviceSoap {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerTokenIsValid", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerTokenIsValidResult SSOCustomerTokenIsValid(string vendorUsername, string vendorPassword, string customerToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CALNENIXCustomerIdentifierGet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CALNENIXCustomerIdentifierGetResult CALNENIXCustomerIdentifierGet(string vendorUsername, string vendorPassword, string customerToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CALNENIXCustomerIdentifierSet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorSSOCustomerIdentifierSetResult CALNENIXCustomerIdentifierSet(string vendorUsername, string vendorPassword, string userName, string CALNENIXCustomerIdentifier);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/VendorSSOCustomerIdentifierGet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorSSOCustomerIdentifierGetResult VendorSSOCustomerIdentifierGet(string vendorUsername, string vendorPassword, string customerToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/VendorSSOCustomerIdentifierSet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorSSOCustomerIdentifierSetResult VendorSSOCustomerIdentifierSet(string vendorUsername, string vendorPassword, string customerToken, string VendorsSSOCustomerIdentifier);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerLogout", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerLogoutResult SSOCustomerLogout(string vendorUsername, string vendorPassword, string customerToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/VendorTokenEncrypt", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        VendorTokenEncryptResult VendorTokenEncrypt(string vendorUsername, string vendorPassword, string vendorBlock, string url);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerTokenDecrypt", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerTokenDecryptResult CustomerTokenDecrypt(string vendorUsername, string vendorPassword, string vendorBlock, string customerToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/AuthorizeAccess", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        AuthorizeAccessResult AuthorizeAccess(string vendorUsername, string vendorPassword, string theVendorUsername, string theVendorPassword, string webServiceUri);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGet", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGet(string vendorUsername, string vendorPassword, string CALNENIXCustomerId);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGetByEmail", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGetByEmail(string vendorUsername, string vendorPassword, string EmailAddress);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGetByUsername", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGetByUsername(string vendorUsername, string vendorPassword, string UserName);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerGetByCustomerToken", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerGetResult SSOCustomerGetByCustomerToken(string vendorUsername, string vendorPassword, string customerToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerRegisterWithRandomPassword", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerRegisterResult SSOCustomerRegisterWithRandomPassword(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName, bool SSOCustomerTokenNeeded);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerRegister", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerRegisterResult SSOCustomerRegister(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerRegisterLogin", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerRegisterResult SSOCustomerRegisterLogin(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName, bool SSOCustomerTokenNeeded);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateUserName(string vendorUsername, string vendorPassword, string CustomerEmailAddress, string newUserName);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateEmail", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateEmail(string vendorUsername, string vendorPassword, string oldEmailAddress, string newEmailAddress);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdatePassword", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdatePassword(string vendorUsername, string vendorPassword, string CustomerEmailAddress, string newPassword);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerAuthenticate", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerAuthenticateResult SSOCustomerAuthenticate(string vendorUsername, string vendorPassword, string userName, string password);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSODeleteDuplicateCustomer", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSODeleteDuplicateCustomerResult SSODeleteDuplicateCustomer(string vendorUsername, string vendorPassword, string DuplicateCustomerXML);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerDoesVendorCustomerExist", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOVendorCustomerResult SSOCustomerDoesVendorCustomerExist(string vendorUsername, string vendorPassword, string username);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerAuthenticateAndGetId", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetId(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerAuthenticateAndGetCustomerInfo", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetCustomerInfo(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword, string calledFrom);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/CustomerAuthenticateAndGetVendorCustomerId", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetVendorCustomerId(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateEmailByCalnenixID", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateEmailByCalnenixID(string vendorUsername, string vendorPassword, string oldEmailAddress, string newEmailAddress, string CalnenixCustomerId);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateEmailByUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateEmailByUserName(string vendorUsername, string vendorPassword, string newEmailAddress, string UserName);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdateUserNameByCalnenixID", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdateUserNameByCalnenixID(string vendorUsername, string vendorPassword, string newUserName, string CalnenixCustomerId);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdatePasswordByCalnenixID", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdatePasswordByCalnenixID(string vendorUsername, string vendorPassword, string CalnenixCustomerId, string newPassword);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerUpdatePasswordByUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOCustomerUpdatePasswordByUserName(string vendorUsername, string vendorPassword, string UserName, string newPassword);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOSendPasswordReset", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool SSOSendPasswordReset(string vendorUsername, string vendorPassword, string emailAddress, string vendorIdentifier, string vendorToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOSendPasswordResetByUserName", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool SSOSendPasswordResetByUserName(string vendorUsername, string vendorPassword, string UserName, string emailAddress, string vendorIdentifier, string vendorToken);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOEnableDisableCustomerAccount", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        SSOCustomerUpdateResult SSOEnableDisableCustomerAccount(string vendorUsername, string vendorPassword, string UserName, bool DisableFlagValue);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://TIMSSSSO/webservice/SSOCustomerPasswordIsStrong", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        string SSOCustomerPasswordIsStrong(string vendorUsername, string vendorPassword, string Password);
    }
}

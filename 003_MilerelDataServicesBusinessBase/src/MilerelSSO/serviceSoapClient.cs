#pragma warning disable 1591

namespace Milerel.DataServices.Business.Base.MilerelSSO {
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public partial class serviceSoapClient : System.ServiceModel.ClientBase<serviceSoap>, serviceSoap {
        
        public serviceSoapClient() {
        }
        
        public serviceSoapClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }
        
        public serviceSoapClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public serviceSoapClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public serviceSoapClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerTokenIsValidResult SSOCustomerTokenIsValid(string vendorUsername, string vendorPassword, string customerToken) {
            return base.Channel.SSOCustomerTokenIsValid(vendorUsername, vendorPassword, customerToken);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.CALNENIXCustomerIdentifierGetResult CALNENIXCustomerIdentifierGet(string vendorUsername, string vendorPassword, string customerToken) {
            return base.Channel.CALNENIXCustomerIdentifierGet(vendorUsername, vendorPassword, customerToken);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.VendorSSOCustomerIdentifierSetResult CALNENIXCustomerIdentifierSet(string vendorUsername, string vendorPassword, string userName, string CALNENIXCustomerIdentifier) {
            return base.Channel.CALNENIXCustomerIdentifierSet(vendorUsername, vendorPassword, userName, CALNENIXCustomerIdentifier);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.VendorSSOCustomerIdentifierGetResult VendorSSOCustomerIdentifierGet(string vendorUsername, string vendorPassword, string customerToken) {
            return base.Channel.VendorSSOCustomerIdentifierGet(vendorUsername, vendorPassword, customerToken);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.VendorSSOCustomerIdentifierSetResult VendorSSOCustomerIdentifierSet(string vendorUsername, string vendorPassword, string customerToken, string VendorsSSOCustomerIdentifier) {
            return base.Channel.VendorSSOCustomerIdentifierSet(vendorUsername, vendorPassword, customerToken, VendorsSSOCustomerIdentifier);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerLogoutResult SSOCustomerLogout(string vendorUsername, string vendorPassword, string customerToken) {
            return base.Channel.SSOCustomerLogout(vendorUsername, vendorPassword, customerToken);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.VendorTokenEncryptResult VendorTokenEncrypt(string vendorUsername, string vendorPassword, string vendorBlock, string url) {
            return base.Channel.VendorTokenEncrypt(vendorUsername, vendorPassword, vendorBlock, url);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.CustomerTokenDecryptResult CustomerTokenDecrypt(string vendorUsername, string vendorPassword, string vendorBlock, string customerToken) {
            return base.Channel.CustomerTokenDecrypt(vendorUsername, vendorPassword, vendorBlock, customerToken);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.AuthorizeAccessResult AuthorizeAccess(string vendorUsername, string vendorPassword, string theVendorUsername, string theVendorPassword, string webServiceUri) {
            return base.Channel.AuthorizeAccess(vendorUsername, vendorPassword, theVendorUsername, theVendorPassword, webServiceUri);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerGetResult SSOCustomerGet(string vendorUsername, string vendorPassword, string CALNENIXCustomerId) {
            return base.Channel.SSOCustomerGet(vendorUsername, vendorPassword, CALNENIXCustomerId);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerGetResult SSOCustomerGetByEmail(string vendorUsername, string vendorPassword, string EmailAddress) {
            return base.Channel.SSOCustomerGetByEmail(vendorUsername, vendorPassword, EmailAddress);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerGetResult SSOCustomerGetByUsername(string vendorUsername, string vendorPassword, string UserName) {
            return base.Channel.SSOCustomerGetByUsername(vendorUsername, vendorPassword, UserName);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerGetResult SSOCustomerGetByCustomerToken(string vendorUsername, string vendorPassword, string customerToken) {
            return base.Channel.SSOCustomerGetByCustomerToken(vendorUsername, vendorPassword, customerToken);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerRegisterResult SSOCustomerRegisterWithRandomPassword(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName, bool SSOCustomerTokenNeeded) {
            return base.Channel.SSOCustomerRegisterWithRandomPassword(vendorUsername, vendorPassword, userName, newPassword, emailAddress, firstName, lastName, SSOCustomerTokenNeeded);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerRegisterResult SSOCustomerRegister(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName) {
            return base.Channel.SSOCustomerRegister(vendorUsername, vendorPassword, userName, newPassword, emailAddress, firstName, lastName);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerRegisterResult SSOCustomerRegisterLogin(string vendorUsername, string vendorPassword, string userName, string newPassword, string emailAddress, string firstName, string lastName, bool SSOCustomerTokenNeeded) {
            return base.Channel.SSOCustomerRegisterLogin(vendorUsername, vendorPassword, userName, newPassword, emailAddress, firstName, lastName, SSOCustomerTokenNeeded);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdateUserName(string vendorUsername, string vendorPassword, string CustomerEmailAddress, string newUserName) {
            return base.Channel.SSOCustomerUpdateUserName(vendorUsername, vendorPassword, CustomerEmailAddress, newUserName);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdateEmail(string vendorUsername, string vendorPassword, string oldEmailAddress, string newEmailAddress) {
            return base.Channel.SSOCustomerUpdateEmail(vendorUsername, vendorPassword, oldEmailAddress, newEmailAddress);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdatePassword(string vendorUsername, string vendorPassword, string CustomerEmailAddress, string newPassword) {
            return base.Channel.SSOCustomerUpdatePassword(vendorUsername, vendorPassword, CustomerEmailAddress, newPassword);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerAuthenticateResult SSOCustomerAuthenticate(string vendorUsername, string vendorPassword, string userName, string password) {
            return base.Channel.SSOCustomerAuthenticate(vendorUsername, vendorPassword, userName, password);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSODeleteDuplicateCustomerResult SSODeleteDuplicateCustomer(string vendorUsername, string vendorPassword, string DuplicateCustomerXML) {
            return base.Channel.SSODeleteDuplicateCustomer(vendorUsername, vendorPassword, DuplicateCustomerXML);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOVendorCustomerResult SSOCustomerDoesVendorCustomerExist(string vendorUsername, string vendorPassword, string username) {
            return base.Channel.SSOCustomerDoesVendorCustomerExist(vendorUsername, vendorPassword, username);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetId(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword) {
            return base.Channel.CustomerAuthenticateAndGetId(vendorUsername, vendorPassword, customerUserName, customerPassword);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetCustomerInfo(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword, string calledFrom) {
            return base.Channel.CustomerAuthenticateAndGetCustomerInfo(vendorUsername, vendorPassword, customerUserName, customerPassword, calledFrom);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.CustomerAuthenticateAndGetCustomerIdResult CustomerAuthenticateAndGetVendorCustomerId(string vendorUsername, string vendorPassword, string customerUserName, string customerPassword) {
            return base.Channel.CustomerAuthenticateAndGetVendorCustomerId(vendorUsername, vendorPassword, customerUserName, customerPassword);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdateEmailByCalnenixID(string vendorUsername, string vendorPassword, string oldEmailAddress, string newEmailAddress, string CalnenixCustomerId) {
            return base.Channel.SSOCustomerUpdateEmailByCalnenixID(vendorUsername, vendorPassword, oldEmailAddress, newEmailAddress, CalnenixCustomerId);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdateEmailByUserName(string vendorUsername, string vendorPassword, string newEmailAddress, string UserName) {
            return base.Channel.SSOCustomerUpdateEmailByUserName(vendorUsername, vendorPassword, newEmailAddress, UserName);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdateUserNameByCalnenixID(string vendorUsername, string vendorPassword, string newUserName, string CalnenixCustomerId) {
            return base.Channel.SSOCustomerUpdateUserNameByCalnenixID(vendorUsername, vendorPassword, newUserName, CalnenixCustomerId);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdatePasswordByCalnenixID(string vendorUsername, string vendorPassword, string CalnenixCustomerId, string newPassword) {
            return base.Channel.SSOCustomerUpdatePasswordByCalnenixID(vendorUsername, vendorPassword, CalnenixCustomerId, newPassword);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOCustomerUpdatePasswordByUserName(string vendorUsername, string vendorPassword, string UserName, string newPassword) {
            return base.Channel.SSOCustomerUpdatePasswordByUserName(vendorUsername, vendorPassword, UserName, newPassword);
        }
        
        public bool SSOSendPasswordReset(string vendorUsername, string vendorPassword, string emailAddress, string vendorIdentifier, string vendorToken) {
            return base.Channel.SSOSendPasswordReset(vendorUsername, vendorPassword, emailAddress, vendorIdentifier, vendorToken);
        }
        
        public bool SSOSendPasswordResetByUserName(string vendorUsername, string vendorPassword, string UserName, string emailAddress, string vendorIdentifier, string vendorToken) {
            return base.Channel.SSOSendPasswordResetByUserName(vendorUsername, vendorPassword, UserName, emailAddress, vendorIdentifier, vendorToken);
        }
        
        public Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult SSOEnableDisableCustomerAccount(string vendorUsername, string vendorPassword, string UserName, bool DisableFlagValue) {
            return base.Channel.SSOEnableDisableCustomerAccount(vendorUsername, vendorPassword, UserName, DisableFlagValue);
        }
        
        public string SSOCustomerPasswordIsStrong(string vendorUsername, string vendorPassword, string Password) {
            return base.Channel.SSOCustomerPasswordIsStrong(vendorUsername, vendorPassword, Password);
        }
    }
}

#pragma warning restore 1591

/*
 * Creates a guest customer with privacy-restricted defaults and returns its master and sub
 * customer ids. The password is first checked for strength against the SSO service and is not set
 * on the customer. The customer is built from the input as type "I" and marked as a GUEST with
 * guest checkout and an SSO token needed. Solicitation, directory and publishing options are
 * switched off, while internal mail and system notifications stay on. Each communication and
 * address is made private, and each GDPR consent item from the input is added as a row. The
 * collection is then saved; any failure throws a BusinessException, so output is built only after
 * a successful save.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Helpers.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Core.Provider;
using Milerel.DataServices.EF.Model.OBNORA;
using DataModel = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX;
using Milerel.DataServices.Common.Exceptions;
using Milerel.Persistence;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.SecurityInfo;
using CALNENIX.Enumerations;
using Milerel.Logging;
using Milerel.DataServices.Entity.Parameters.ActivityTrckerInfo;
using Milerel.DataServices.Entity.Parameters.CustomerInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Input = DataModel.SaveCustomerInput;
    using Output = DataModel.SaveCustomerOutput;

    /// <summary>
    ///	Service Code
    /// OperationName: SaveGuestCustomer
    /// OperationDesc: To Create a guest customer
    /// </summary>
    internal class SaveGuestCustomer : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider stateProvider, BusinessEntity entity)
        {
            // A direct cast is used, so an entity of another type throws InvalidCastException.
            var input = (Input)entity;

            // Import customer into Milerel
            ICustomers customers = CreateCustomer(input);

            // Save customer into database
            SaveCustomerColection(customers);

            // The ids are read after the save.
            var customer = customers[0];

            //Builds the output
            return new Output
            {
                MasterCustomerId = customer.MasterCustomerId,
                SubCustomerId = customer.SubCustomerId,
                operationResult = true
            };

        }

        /// <summary>
        /// Runs the password check before building anything, so a weak or missing password throws
        /// without creating a customer object.
        /// </summary>
        private ICustomers CreateCustomer(Input input)
        {
            ValidatePassword(input);

            _logger.Trace("Trying to create guest customer: {0}", input.WebUserId);

            //Creates a new customer with the passed values
            var customers = CustomerHelpers.BuildCustomerObject(input, "I");
            // A null or empty result from the builder is treated as a failure, which guards the
            // index 0 access below.
            if ((customers == null) || (customers.Count == 0))
            {
                _logger.Error("Cannot create guest customer");
                throw new BusinessException("Cannot create guest customer");
            }

            ICustomer customer = customers[0];
            customer.CustomerClassCodeString = "GUEST";
            customer.GuestCheckoutFlag = true;
            customer.SSOCustomerTokenNeeded = true;

            // All opt-in marketing and publishing flags are forced off, whatever the input sent.
            customer.AllowSolicitationFlag = false;
            customer.AllowFaxFlag = false;
            customer.AllowEmailFlag = false;
            customer.AllowPhoneFlag = false;
            customer.AllowLabelSalesFlag = false;
            customer.AllowAdvocacyFlag = false;
            customer.IncludeInDirectoryFlag = false;
            customer.IncludeInWebMobileDirectoryFlag = false;
            customer.PublishPrimaryPhoneFlag = false;
            customer.PublishPrimaryFaxFlag = false;
            customer.PublishPrimaryEmailFlag = false;
            customer.PublishHomePhoneFlag = false;
            customer.PublishWorkPhoneFlag = false;
            // Internal mail and system notifications are the only contact flags left on.
            customer.AllowInternalMailFlag = true;
            customer.AllowSystemNotificationFlag = true;

            // These privacy settings apply to every communication and address that
            // BuildCustomerObject created from the input.
            foreach (ICustomerCommunication item in customer.Communications)
            {
                item.DoNotCallFlag = true;
                item.WebMobileDirectory = false;
                item.PublishFlag = false;
            }

            foreach (ICustomerAddressDetail item in customer.AddressDetails)
            {
                item.DirectoryFlag = false;
                item.WebMobileDirectory = false;
                item.ConfidentialFlag = true;
            }

            // GDPR data
            if (input.GDPRConsentOptInOptOuts != null && input.GDPRConsentOptInOptOuts.Count > 0)
            {
                foreach (DataModel.GDPRConsentData gdprData in input.GDPRConsentOptInOptOuts)
                {
                    var cust_gdpr = customer.GDPRConsentOptInOptOut.AddNew();
                    cust_gdpr.DataCategoryString = gdprData.DataCategory;
                    // A null consent flag is stored as false (opt-out). OptInDate is set only for
                    // a true flag; for example, {category, null} gives a row with flag false and
                    // no date.
                    cust_gdpr.OptInOptOutFlag = gdprData.OptInOptOutFlag ?? false;
                    if ((gdprData.OptInOptOutFlag ?? false) == true)
                    {
                        cust_gdpr.OptInDate = Global.ServerDateTime.Date;
                    }
                }
            }

            // The MasterCustomerId logged here is the one on the unsaved object.
            _logger.Trace("New customer #{0} has been created", customer.MasterCustomerId);
            AddModOperHelper.SetAddModOper(customers, input);

            return customers;
        }

        /// <summary>
        /// The first customer's id is used for logging only. A failed save throws a
        /// BusinessException with the collection's validation issues, so DoProcess continues only
        /// after success.
        /// </summary>
        private void SaveCustomerColection(ICustomers customers)
        {
            string masterCustomerId = customers[0].MasterCustomerId;
            _logger.Debug("Trying to save customer #{0} to database", masterCustomerId);
            //Save customer information
            bool saveResult = ValidationHelpers.SaveBusinessObjectCollection(customers);
            if (!saveResult)
            {
                _logger.Debug("Error occured while saving customer #{0}", masterCustomerId);
                throw new BusinessException(customers.ValidationIssues);
            }
            _logger.Debug("Customer #{0} has been saved successfully", masterCustomerId);

        }

        /// <summary>
        /// A null or empty WebPassword is rejected before the SSO service is called. The service's
        /// reply is read as "strong" when it is empty, and any non-empty reply becomes the
        /// exception message.
        /// </summary>
        private void ValidatePassword(Input input)
        {
            string password = input.WebPassword;
            if (string.IsNullOrEmpty(password))
            {
                throw new BusinessException("User password is not provided");
            }

            // here we check only a password format but do not set it to the customer
            _logger.Debug("Checking if guest customer's password is strong enough");
            // The strength check authenticates with the vendor credentials that SvcSSOClient
            // supplies.
            string msg = SvcSSOClient.Current.SSOCustomerPasswordIsStrong(SvcSSOClient.GetVendorUsername(),
                SvcSSOClient.GetVendorPassword(), password);

            // if it's not strong enough, the request is rejected
            if (!string.IsNullOrEmpty(msg))
            {
                _logger.Debug("Password validation failed. {0}", msg);
                throw new BusinessException(msg);
            }
        }
    }
}

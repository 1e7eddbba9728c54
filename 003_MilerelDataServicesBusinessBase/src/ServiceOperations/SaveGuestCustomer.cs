/*
 * Registers a guest customer from a save request. The password is checked with the SSO service
 * before the customer object is built. Contact, directory and publishing options are forced to
 * their most private values, consent choices are recorded, and the customer is saved. The new
 * master and sub ids are then returned. A rejected password, a customer object that could not be
 * built and a failed save each raise a BusinessException.
 */
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core;
using CALNENIX.API.ApplicationInfo;
using CALNENIX;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class SaveGuestCustomer : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #region IServiceOperationManager

        /// <summary>
        /// The entity must be a SaveCustomerInput; the returned ids are read from the first
        /// customer after the save has succeeded.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider stateProvider, BusinessEntity entity)
        {
            var input = (SaveCustomerInput)entity;

            var customer = CreateCustomer(input);
            SaveCustomerColection(customer);

            var guestCustomer = customer[0];
            return new SaveCustomerOutput()
            {
                MasterCustomerId = guestCustomer.MasterCustomerId,
                SubCustomerId = guestCustomer.SubCustomerId,
                operationResult = true
            };
        }

        #endregion IServiceOperationManager

        #region Private methods

        /// <summary>
        /// Builds the guest customer in memory only; nothing is saved here.
        /// </summary>
        private ICustomers CreateCustomer(SaveCustomerInput input)
        {
            // Runs first, so a missing or weak password stops the operation before any customer
            // object is built.
            ValidatePassword(input);

            // create customer object
            _logger.Trace("Trying to create guest customer: {0}", input.WebUserId);
            var customers = CustomerHelpers.BuildCustomerObject(input, "I");
            // A null or empty collection from the builder is treated as failure rather than being
            // indexed.
            if (customers == null || customers.Count == 0)
            {
                _logger.Error("Cannot create guest customer");
                throw new BusinessException("Cannot create guest customer");
            }
            var guestCustomer = customers[0];

            // Guests get the GUEST class, and every outward contact, directory and publishing flag
            // is switched off; only internal mail and system notifications stay on.
            guestCustomer.CustomerClassCodeString = "GUEST";
            guestCustomer.GuestCheckoutFlag = true;
            guestCustomer.SSOCustomerTokenNeeded = true;
            guestCustomer.AllowSolicitationFlag = false;
            guestCustomer.AllowFaxFlag = false;
            guestCustomer.AllowEmailFlag = false;
            guestCustomer.AllowPhoneFlag = false;
            guestCustomer.AllowLabelSalesFlag = false;
            guestCustomer.AllowAdvocacyFlag = false;
            guestCustomer.IncludeInDirectoryFlag = false;
            guestCustomer.IncludeInWebMobileDirectoryFlag = false;
            guestCustomer.PublishPrimaryPhoneFlag = false;
            guestCustomer.PublishPrimaryFaxFlag = false;
            guestCustomer.PublishPrimaryEmailFlag = false;
            guestCustomer.PublishHomePhoneFlag = false;
            guestCustomer.PublishWorkPhoneFlag = false;
            guestCustomer.AllowInternalMailFlag = true;
            guestCustomer.AllowSystemNotificationFlag = true;

            // set communications
            foreach (ICustomerCommunication communication in guestCustomer.Communications)
            {
                // Each communication channel is made do-not-call and hidden from directories.
                communication.DoNotCallFlag = true;
                communication.WebMobileDirectory = false;
                communication.PublishFlag = false;
            }

            // set addresses
            foreach (ICustomerAddressDetail address in guestCustomer.AddressDetails)
            {
                // Each address is hidden from directories and marked confidential.
                address.DirectoryFlag = false;
                address.WebMobileDirectory = false;
                address.ConfidentialFlag = true;
            }

            // One consent record is added per supplied item; a null flag is stored as opt-out, and
            // only opt-ins get a date, taken from the server date with the time dropped.
            if(input.GDPRConsentOptInOptOuts!=null && input.GDPRConsentOptInOptOuts.Count>0)
            foreach (var item in input.GDPRConsentOptInOptOuts)
            {
                    var masterConsent = guestCustomer.GDPRConsentOptInOptOut.AddNew();
                    masterConsent.DataCategoryString = item.DataCategory;
                    masterConsent.OptInOptOutFlag = item.OptInOptOutFlag ?? false;

                    if (item.OptInOptOutFlag ?? false)
                    {
                        masterConsent.OptInDate = Global.ServerDateTime.Date;
                    }
            }

            _logger.Trace("New customer #{0} has been created", guestCustomer.MasterCustomerId);

            // set Add/Mod operation
            AddModOperHelper.SetAddModOper(customers, input);

            return customers;
        }

        /// <summary>
        /// The first customer's id is used only for logging; if the collection save returns false,
        /// the collection's validation issues are thrown as a BusinessException.
        /// </summary>
        private void SaveCustomerColection(ICustomers customers)
        {
            // save collection
            var masterCustomerId = customers[0].MasterCustomerId;
            _logger.Debug("Trying to save customer #{0} to database", masterCustomerId);
            var result = ValidationHelpers.SaveBusinessObjectCollection(customers);
            if (!result)
            {
                _logger.Debug("Error occured while saving customer #{0}", masterCustomerId);
                throw new BusinessException(customers.ValidationIssues);
            }
            _logger.Debug("Customer #{0} has been saved successfully", masterCustomerId);
        }

        /// <summary>
        /// A null or empty password is rejected before the SSO service is called.
        /// </summary>
        private void ValidatePassword(SaveCustomerInput input)
        {
            var password = input.WebPassword;

            if (string.IsNullOrEmpty(password))
            {
                throw new BusinessException("User password is not provided");
            }

            _logger.Debug("Checking if guest customer's password is strong enough");
            // The strength check runs under the vendor credentials; an empty reply means the
            // password passed, and any other reply becomes the exception message.
            var result = SvcSSOClient.Current.SSOCustomerPasswordIsStrong(
              SvcSSOClient.GetVendorUsername(),
              SvcSSOClient.GetVendorPassword(),
              password);

            if (!string.IsNullOrEmpty(result))
            {
                _logger.Debug("Password validation failed. {0}", result);
                throw new BusinessException(result);
            }
        }

        #endregion Private methods
    }
}

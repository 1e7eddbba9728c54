/*
 * Applies a mobile client's profile edits to one customer business record and returns the
 * refreshed profile. DoProcess picks the organization, loads the customer collection for the
 * master and sub ids, and passes it to HandleCustomers, HandleAddresses and HandleCommunications,
 * which all change customers[0] in place. The phone helpers turn free-text numbers into country,
 * area, number and extension parts through SplitPhoneNumber and the cached phone structures.
 * Validation and save follow: non-error issues are pruned, length and address issues stop the
 * save, and a failed save may be retried once. On success MobileGetProfile is run to build the
 * output; any failure becomes an exception from ValidationHelpers.CreateException.
 */
#region Using directives
using Milerel.DataServices.Common.Interfaces;
using System;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.CustomerInfo;
using System.Collections.Specialized;
using CALNENIX.API.Core.Validation;
using System.Text.RegularExpressions;
using CALNENIX.API.CachedApplicationData;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;
using Milerel.DataServices.Serialization;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Core;
using static CALNENIX.Global;
using System.Text;
using CALNENIX.Enumerations;

#endregion

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Service operation with one entry point, DoProcess. It keeps no instance state, and each
    /// private helper works on the first customer of the collection that DoProcess loads.
    /// </summary>
    internal class MobileAddUpdateProfile : IServiceOperationManager
    {
        /// <summary>
        /// Shared by all instances. Every catch block logs through it before it throws a
        /// replacement exception, so the original exception detail appears only in the log.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Initializes a new instance of the MobileAddUpdateProfile class.
        /// </summary>
        public MobileAddUpdateProfile()
        {
        }

        /// <summary>
        /// Process Service Operation
        /// </summary>
        /// <param name="StateMgr">State Provider for persistance</param>
        /// <param name="o">Business entity combined with nested operation information in an array</param> 
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Declared before the try so that the catch block and the checks after the try can
            // still reach them.
            MobileFullProfile profile = null;
            MobileGetProfileOutput retValue = null;
            MobileGetProfile getProfile = null;
            MobileGetProfileInput getProfileParams = null;
            ICustomers customers = null;
            // Set by length issues during validation or by a failed save; it is read after the try
            // so its exception is thrown outside the catch.
            bool isDataValidationError = false;
            // Set when validation reports an address that cannot be updated or deleted; the caller
            // then gets a fixed address message rather than the issue text.
            bool isAddressValidationError = false;
            // Collects issue messages, each followed by a line break, for the data-error exception
            // thrown at the end.
            StringBuilder sbIssueMessages = new StringBuilder();

            try
            {
                profile = (MobileFullProfile)o;
                    // Replaced by the MobileGetProfile result whenever neither validation flag is
                    // set; when a flag is set the method throws instead of returning.
                    retValue = new MobileGetProfileOutput();

                string orgId, orgUnitId;
                // If either id is missing, both fall back to the ProductHelpers defaults, so a
                // profile organization is never paired with a default unit or the reverse.
                if (string.IsNullOrEmpty(profile.OrganizationId) || string.IsNullOrEmpty(profile.OrganizationUnitId))
                {
                    orgId = ProductHelpers.OrgId;
                    orgUnitId = ProductHelpers.OrgUnitId;
                }
                else
                {
                    orgId = profile.OrganizationId;
                    orgUnitId = profile.OrganizationUnitId;
                }

                // The "as" cast yields null when the returned collection does not implement
                // ICustomers; that case then fails at Fill and is reported through the generic
                // catch below.
                customers = CALNENIX.Global.GetCollection(orgId, orgUnitId, CALNENIX.Enumerations.NamespaceEnum.CustomerInfo, 
                                "Customers") as ICustomers;

                // int.Parse throws on an empty or non-numeric SubCustomerId; the catch below turns
                // that into the generic add/update error.
                customers.Fill(profile.MasterCustomerId, int.Parse(profile.SubCustomerId));
                // The three handlers run only when a record was loaded, because each of them
                // indexes customers[0].
                if (customers.Count > 0)
                {
                    HandleCustomers(customers, profile);
                    HandleAddresses(customers, profile);
                    HandleCommunications(customers, profile);
                }

                // Collection validation and address validation both run before the issue list is
                // examined, whether or not any handler changed something.
                customers.Validate();
                customers[0].Addresses.Validate();

                if (customers.ValidationIssues.Count > 0)
                {
                    // Each address detail is flagged as validated before pruning; the bound i <=
                    // Count - 1 is the same as i < Count.
                    for (int i = 0; i <= customers[0].AddressDetails.Count - 1; i++)
                    {
                        customers[0].AddressDetails[i].Address.IsAddressValidated = true;
                    }

                    // Removes warnings only when at least one error-severity issue exists; see
                    // RemoveAllNonErrorValidationIssues.
                    RemoveAllNonErrorValidationIssues(customers);

                    // Issues are matched by a substring of their key. A length issue adds its
                    // message and blocks the save; an address update or delete issue blocks the
                    // save without adding its text.
                    for (int i = 0; i <= customers.ValidationIssues.Count - 1; i++)
                    {
                        if (customers.ValidationIssues[i].Key.Contains("InvalidLengthIssue"))
                        {
                            isDataValidationError = true;
                            sbIssueMessages.Append(customers.ValidationIssues[i].Message);
                            sbIssueMessages.AppendLine();
                        }

                        if (customers.ValidationIssues[i].Key.Contains("CannotUpdateAddressIssue") || customers.ValidationIssues[i].Key.Contains("DeleteAddressIssue"))
                        {
                            isAddressValidationError = true;
                        }
                    }
                }

                // Runs on both paths, before the decision whether to save.
                AddModOperHelper.SetAddModOper(customers, profile);

                if (!isDataValidationError && !isAddressValidationError)
                {
                    // A save is attempted only when the scan above found no blocking issue; a
                    // false return means the save did not go through.
                    if (!customers.Save())
                    {
                        // With error-severity issues present, addresses are flagged as validated
                        // again and warnings pruned, and the save is tried a second time;
                        // otherwise the messages of all remaining issues are reported at once.
                        if (customers.ValidationIssues.ErrorCount() > 0)
                        {
                            for (int i = 0; i <= customers[0].AddressDetails.Count - 1; i++)
                            {
                                customers[0].AddressDetails[i].Address.IsAddressValidated = true;
                            }

                            RemoveAllNonErrorValidationIssues(customers);

                            // If the retry also fails, every remaining issue message is collected
                            // and the new-address ids are reset.
                            if (!customers.Save())
                            {
                                isDataValidationError = true;
                                foreach (IIssue issue in customers.ValidationIssues)
                                {
                                    sbIssueMessages.Append(issue.Message);
                                    sbIssueMessages.AppendLine();
                                }

                                foreach (var address in profile.Addresses)
                                {
                                    // HandleAddresses gave new addresses ids such as "57:NEWID".
                                    // Resetting them to "0" puts them back to the value
                                    // HandleAddresses treats as a new address.
                                    if (address.Id.Contains("NEWID"))
                                        address.Id = "0";
                                }
                            }
                        }
                        else
                        {
                            isDataValidationError = true;
                            foreach (IIssue issue in customers.ValidationIssues)
                            {
                                sbIssueMessages.Append(issue.Message);
                                sbIssueMessages.AppendLine();
                            }
                        }
                    }             
                }

                // The profile is read back only after a save with no blocking issue, so the caller
                // gets the stored state rather than the submitted one.
                if (!isDataValidationError && !isAddressValidationError)
                {
                    // The same customer is both the subject and the requester, with IsStaff set,
                    // so the read is made for the customer's own record of the given RecordType.
                    getProfileParams = new MobileGetProfileInput
                                        {
                                            MasterCustomerId = profile.MasterCustomerId,
                                            SubCustomerId = System.Convert.ToInt32(profile.SubCustomerId),
                                            ReqMasterCustomerId = profile.MasterCustomerId,
                                            ReqSubCustomerId = System.Convert.ToInt32(profile.SubCustomerId),
                                            IsStaff = true,
                                            RecordType = profile.Type
                                        };

                    getProfile = new MobileGetProfile();
                    // The "as" cast makes retValue null if MobileGetProfile returns some other
                    // output type.
                    retValue = getProfile.DoProcess(StateMgr, getProfileParams) as MobileGetProfileOutput;
                }
            }
            catch (Exception ex)
            {
                // Logs the serialized input and then the exception. The caller only ever sees the
                // fixed message, and that includes validation exceptions thrown by the helpers,
                // which were already wrapped once inside each helper.
                _logger.Error("Input Parameter : " + Environment.NewLine + profile.ToSerializedXml());
                _logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Error: Exception thrown while adding / updating a customer profile.");
            }

            // Checked outside the try so this message is not replaced by the generic one. When
            // both flags are set, the data-error message wins.
            if (isDataValidationError)
            {
                // The issue text is joined directly after the final sentence with no separator;
                // each issue message ends with a line break.
                throw ValidationHelpers.CreateException("Cannot update profile due to the following reasons. Please check back later or contact our office staff." + sbIssueMessages.ToString());
            }

            if (isAddressValidationError)
            {
                throw ValidationHelpers.CreateException("Cannot update address. Address associated with unfulfilled order. Please check back later or contact our office staff.");
            }

            return retValue;
        }

        /// <summary>
        /// Compares the incoming profile object with BO object, and then updates only the properties that has been changed
        /// </summary>
        /// <param name="pCustomers">ICustomers object to be updated</param>
        /// <param name="profile">Mobile profile object</param>
        private void HandleCustomers(ICustomers pCustomers, MobileFullProfile profile)
        {
            try
            {
                // Only the first entry of the Name list is used. Each field is written only when
                // CheckIfValueChanged reports a difference, so unchanged fields are left alone,
                // and null values are stored as empty strings.
                if (!profile.Name.IsNull() && profile.Name.Count > 0)
                {
                    if (pCustomers[0].FirstName.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).GivenName))
                    {
                        pCustomers[0].FirstName = profile.Name.ElementAtOrDefault(0).GivenName.GetNullAsEmptyString();
                    }

                    if (pCustomers[0].LastName.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).FamilyName))
                    {
                        pCustomers[0].LastName = profile.Name.ElementAtOrDefault(0).FamilyName.GetNullAsEmptyString();
                    }

                    if (pCustomers[0].MiddleName.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).MiddleName))
                    {
                        pCustomers[0].MiddleName = profile.Name.ElementAtOrDefault(0).MiddleName.GetNullAsEmptyString();
                    }

                    if (pCustomers[0].NamePrefixString.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).HonorificPrefix))
                    {
                        pCustomers[0].NamePrefixString = profile.Name.ElementAtOrDefault(0).HonorificPrefix.GetNullAsEmptyString();
                    }

                    if (pCustomers[0].NameSuffixString.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).HonorificSuffix))
                    {
                        pCustomers[0].NameSuffixString = profile.Name.ElementAtOrDefault(0).HonorificSuffix.GetNullAsEmptyString();
                    }
                }

                // A null flag leaves the stored value as it is. A non-null flag is always
                // assigned, even when it equals the current value.
                if (profile.IncludeInDirectory.HasValue)
                {
                    pCustomers[0].IncludeInDirectoryFlag = profile.IncludeInDirectory.Value;
                }

                if (profile.IncludeInMobileDirectory.HasValue)
                {
                    pCustomers[0].IncludeInWebMobileDirectoryFlag = profile.IncludeInMobileDirectory.Value;
                }

                // The job title lives on the primary address rather than on the customer. It is
                // assigned as given, so a null is not turned into an empty string here.
                if (pCustomers[0].PrimaryAddress.JobTitle.CheckIfValueChanged(profile.JobTitle))
                {
                    pCustomers[0].PrimaryAddress.JobTitle = profile.JobTitle;
                }
            }
            catch (Exception ex)
            {
                // Any failure, including a missing primary address, is logged and replaced by a
                // generic comparison message.
                _logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.HandleCustomers - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while comparing current customer values with updated ones.");
            }          
        }

        /// <summary>
        /// Handles each submitted address in one of three ways: deletes it when marked, creates it
        /// when its id is empty or zero, or otherwise copies changed fields onto the stored address
        /// with the same id.
        /// </summary>
        private void HandleAddresses(ICustomers pCustomers, MobileFullProfile profile) {
            ICustomerAddressDetail customerAddressDetail = null;
            try {
                customerAddressDetail = null;

                // A null or empty address list leaves the customer's addresses untouched.
                if (profile.Addresses == null || profile.Addresses.Count == 0) {
                    return;
                }

                foreach (MobileProfileAddresses address in profile.Addresses) {
                    // Only an explicit true deletes. The id is parsed as a long together with the
                    // address type, and continue skips the create and update steps for that entry.
                    if (address.MarkForDelete.HasValue) {
                        if (address.MarkForDelete.Value) {
                            pCustomers[0].DeleteCustomerAddress(System.Convert.ToInt64(address.Id), address.Type);
                            continue;
                        }
                    }

                    // An empty id or one that parses to 0 means a new address. Any other id must
                    // be numeric here, because Convert.ToInt32 throws on text such as "57:NEWID"
                    // and the whole call is then reported with the address error message.
                    if (string.IsNullOrEmpty(address.Id) || System.Convert.ToInt32(address.Id) == 0) {
                        // The new address detail comes from the customer's default template. The
                        // profile display name becomes its label, and null source fields are
                        // stored as empty strings.
                        customerAddressDetail = pCustomers[0].CreateDefaultAddress();
                        customerAddressDetail.AddressTypeCode.Code = address.Type;
                        customerAddressDetail.LabelName = profile.DisplayName.GetNullAsEmptyString();
                        customerAddressDetail.Address.CountryCode.Code = address.Country.GetNullAsEmptyString();
                        customerAddressDetail.Address.Address1 = address.StreetAddress.GetNullAsEmptyString();
                        customerAddressDetail.Address.Address2 = address.Address2.GetNullAsEmptyString();
                        customerAddressDetail.Address.Address3 = address.Address3.GetNullAsEmptyString();
                        customerAddressDetail.Address.Address4 = address.Address4.GetNullAsEmptyString();
                        customerAddressDetail.Address.State = address.Region.GetNullAsEmptyString();
                        customerAddressDetail.Address.City = address.Locality.GetNullAsEmptyString();
                        customerAddressDetail.Address.PostalCode = address.PostalCode.GetNullAsEmptyString();
                        // Set only on newly created addresses and not on updated ones.
                        customerAddressDetail.Address.IsAddressValidationAutoRespond = true;

                        // To update the profile's address detail id with actual id
                        address.Id = System.Convert.ToString(customerAddressDetail.CustomerAddressId) + ":" + "NEWID";
                        // For a new address with CustomerAddressId 57, the id becomes "57:NEWID";
                        // DoProcess resets it to "0" if the save fails. Formatted is read from
                        // FormattedDetail right after creation, before any save.
                        address.Formatted = customerAddressDetail.FormattedDetail;
                    }
                    else {
                        // To update the profile's address 
                        foreach (ICustomerAddress customerAddress in pCustomers[0].Addresses) {
                            // To update the profile's address with address detail if any
                            if (string.Compare(customerAddress.CustomerAddressId.ToString(), address.Id) == 0) {
                                // To update edit-enabled address only
                                if (address.CanEdit.GetValueOrDefault()) {
                                    // Edits apply only to the stored address whose id string
                                    // equals the profile id exactly, and only when CanEdit is
                                    // true; a null CanEdit counts as false. An id with no match
                                    // changes nothing and does not create an address. Type and
                                    // label are never changed for existing addresses.
                                    if (customerAddress.CountryCode.Code.CheckIfValueChanged(address.Country.GetNullAsEmptyString())) {
                                        customerAddress.CountryCode.Code = address.Country.GetNullAsEmptyString();
                                    }

                                    if (customerAddress.Address1.CheckIfValueChanged(address.StreetAddress.GetNullAsEmptyString())) {
                                        customerAddress.Address1 = address.StreetAddress.GetNullAsEmptyString();
                                    }

                                    if (customerAddress.Address2.CheckIfValueChanged(address.Address2.GetNullAsEmptyString())) {
                                        customerAddress.Address2 = address.Address2.GetNullAsEmptyString();
                                    }

                                    if (customerAddress.Address3.CheckIfValueChanged(address.Address3.GetNullAsEmptyString())) {
                                        customerAddress.Address3 = address.Address3.GetNullAsEmptyString();
                                    }

                                    if (customerAddress.Address4.CheckIfValueChanged(address.Address4.GetNullAsEmptyString())) {
                                        customerAddress.Address4 = address.Address4.GetNullAsEmptyString();
                                    }

                                    if (customerAddress.State.CheckIfValueChanged(address.Region.GetNullAsEmptyString())) {
                                        customerAddress.State = address.Region.GetNullAsEmptyString();
                                    }

                                    if (customerAddress.City.CheckIfValueChanged(address.Locality.GetNullAsEmptyString())) {
                                        customerAddress.City = address.Locality.GetNullAsEmptyString();
                                    }

                                    if (customerAddress.PostalCode.CheckIfValueChanged(address.PostalCode.GetNullAsEmptyString())) {
                                        customerAddress.PostalCode = address.PostalCode.GetNullAsEmptyString();
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex) {
                // Wraps any failure, including id conversion errors, in a generic address message
                // after logging it.
                _logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.HandleAddresses - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while comparing current customer addresses with updated ones.");
            }
        }

        /// <summary>
        /// Emails and URLs share one handler, and phones have their own. Each list is walked
        /// directly, so a null list throws and is reported with the communication message. A null
        /// MarkForDelete counts as false.
        /// </summary>
        private void HandleCommunications(ICustomers pCustomers, MobileFullProfile profile)
        {
            try
            {
                // To update the email record one by one
                foreach (MobileNameValues email in profile.Emails)
                {
                    // To update a record
                    UpdateEmailorURLCommRecords(pCustomers, email.Id, email.Value,
                        (email.MarkForDelete.HasValue && email.MarkForDelete.Value));
                }

                // To update the url record one by one
                foreach (MobileNameValues url in profile.Urls)
                {
                    // URLs follow the same id format and the same rules as emails.
                    UpdateEmailorURLCommRecords(pCustomers, url.Id, url.Value,
                        (url.MarkForDelete.HasValue && url.MarkForDelete.Value));
                }

                // To update the phone record one by one
                foreach (MobilePhoneNumbers phone in profile.PhoneNumbers)
                {
                    // The country goes with each phone entry so the number can be split using that
                    // country's phone structure.
                    UpdatePhoneCommRecords(pCustomers, phone.Id, phone.Country, phone.Value,
                        (phone.MarkForDelete.HasValue && phone.MarkForDelete.Value));
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.HandleCommunications - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while updating customer communication information.");
            }
        }

        /// <summary>
        /// The profile id must contain a comma: the text before it is the communication type code
        /// and the text after it is the location code, so "T,L" yields type T and location L. An id
        /// without a comma throws IndexOutOfRangeException, which is wrapped below.
        /// </summary>
        private void UpdateEmailorURLCommRecords(ICustomers pCustomers, string profileID, string formattedAddress, bool markForDelete)
        {
            ICustomerCommunication communication = null;
            ListDictionary findObjKeys = null;
            string commTypeCode = string.Empty;
            string commLocationCode = string.Empty;

            try
            {
                communication = null;
                commTypeCode = profileID.Split(',')[0];
                commLocationCode = profileID.Split(',')[1];

                // To seek for the bo object to update
                findObjKeys = new ListDictionary();
                // The record is looked up by both codes together, so a matching type with a
                // different location counts as no match.
                findObjKeys.Add("CommTypeCode", commTypeCode);
                findObjKeys.Add("CommLocationCode", commLocationCode);

                communication = pCustomers[0].Communications.FindObject(findObjKeys) as ICustomerCommunication;

                if (communication != null)       // To update the existing object
                {
                    // The delete flag is checked only for an existing record. When nothing
                    // matches, the else branch below inserts a new record even if markForDelete is
                    // true.
                    if (markForDelete)
                    {
                        // To remove the bo object
                        pCustomers[0].Communications.Remove(communication);
                    }
                    else
                    {
                        // To update the bo object
                        if (communication.FormattedPhoneAddress.CheckIfValueChanged(formattedAddress.GetNullAsEmptyString()))
                        {
                            // The search field is kept the same as the formatted value, and both
                            // are written only when the formatted value changed.
                            communication.FormattedPhoneAddress = formattedAddress.GetNullAsEmptyString();
                            communication.SearchPhoneAddress = formattedAddress.GetNullAsEmptyString();
                        }
                    }
                }
                else        // To insert a new record
                {
                    // A new record gets its type and location from the code lists of the new
                    // object itself, is never marked primary, and uses the formatted value for
                    // both the display field and the search field.
                    ICustomerCommunication customerCommunication =
                        pCustomers[0].Communications.AddNew();

                    customerCommunication.CommTypeCodeString =
                        customerCommunication.CommTypeCode.List[commTypeCode].ToCodeObject().Code;

                    customerCommunication.CommLocationCodeString =
                        customerCommunication.CommLocationCode.List[commLocationCode].ToCodeObject().Code;

                    customerCommunication.FormattedPhoneAddress = formattedAddress.GetNullAsEmptyString();
                    customerCommunication.PrimaryFlag = false;
                    customerCommunication.SearchPhoneAddress = formattedAddress.GetNullAsEmptyString();
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.UpdateEmailorURLCommRecords - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while updating URL or email communication records.");
            }
        }

        /// <summary>
        /// Uses the same "type,location" id format and lookup as the email and URL handler, but
        /// splits the number into structured parts through SplitPhoneNumber.
        /// </summary>
        private void UpdatePhoneCommRecords(ICustomers pCustomers, string profileID, string country, string formattedAddress, bool markForDelete)
        {
            ICustomerCommunication communication = null;
            ICustomerCommunication customerCommunication = null;
            StructuredPhone structPhone = null;
            string commTypeCode = string.Empty;
            string commLocationCode = string.Empty;
            string phoneNumber = string.Empty;
            ListDictionary findObjKeys = null;

            try
            {
                communication = null;
                structPhone = null;
                commTypeCode = profileID.Split(',')[0];
                commLocationCode = profileID.Split(',')[1];

                // To seek for the bo object to update
                findObjKeys = new ListDictionary();
                findObjKeys.Add("CommTypeCode", commTypeCode);
                findObjKeys.Add("CommLocationCode", commLocationCode);

                communication = pCustomers[0].Communications.FindObject(findObjKeys) as ICustomerCommunication;

                if (communication != null)       // To update the existing object
                {
                    if (markForDelete)
                    {
                        // To remove the bo object
                        pCustomers[0].Communications.Remove(communication);
                    }
                    else
                    {
                        // To update the bo object
                        if (communication.FormattedPhoneAddress.CheckIfValueChanged(formattedAddress))
                        {
                            // Removes the stored dialing prefix before re-splitting. With
                            // PhoneCountryCode "1", "15551234567" becomes "5551234567". An empty
                            // prefix matches any string and strips nothing, while a null prefix
                            // makes StartsWith throw.
                            phoneNumber = formattedAddress.StartsWith( communication.PhoneCountryCode) ? formattedAddress.Substring(communication.PhoneCountryCode.Length) : formattedAddress;
                            // The country is updated before the split so the new country's phone
                            // structure is used. FormattedPhoneAddress itself is not reassigned on
                            // this path.
                            communication.CountryCode = country;
                            structPhone = SplitPhoneNumber(communication.CountryCode, phoneNumber);
                            // A split error is thrown here but then wrapped by the catch below, so
                            // its specific text appears only in the log.
                            if (structPhone.IsError)
                                throw ValidationHelpers.CreateException(structPhone.ErrorMessage);

                            communication.PhoneCountryCode = structPhone.PhoneCountryCode;
                            communication.PhoneAreaCode = structPhone.AreaCode;
                            communication.PhoneNumber = structPhone.PhoneNumber;
                            communication.PhoneExtension = structPhone.Extension;
                            // On update the search value is the number with the prefix removed,
                            // while on insert it is the raw formatted value.
                            communication.SearchPhoneAddress = phoneNumber.GetNullAsEmptyString();
                        }
                    }
                }
                else        // To insert a new record
                {
                    // New numbers are split as given, with no prefix removed, and the record is
                    // created only after a successful split so that no half-filled record is
                    // added.
                    structPhone = SplitPhoneNumber(country, formattedAddress);
                    if (structPhone.IsError)
                        throw ValidationHelpers.CreateException(structPhone.ErrorMessage);

                    customerCommunication = pCustomers[0].Communications.AddNew();
                    customerCommunication.CommTypeCodeString = customerCommunication.CommTypeCode.List[commTypeCode].ToCodeObject().Code;
                    customerCommunication.CommLocationCodeString = customerCommunication.CommLocationCode.List[commLocationCode].ToCodeObject().Code;
                    customerCommunication.CountryCode = country.GetNullAsEmptyString();
                    customerCommunication.PhoneCountryCode = structPhone.PhoneCountryCode;
                    customerCommunication.PhoneAreaCode = structPhone.AreaCode.GetNullAsEmptyString();
                    customerCommunication.PhoneNumber = structPhone.PhoneNumber.GetNullAsEmptyString();
                    customerCommunication.PhoneExtension = structPhone.Extension.GetNullAsEmptyString();
                    customerCommunication.PrimaryFlag = false;
                    customerCommunication.SearchPhoneAddress = formattedAddress.GetNullAsEmptyString();
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.UpdatePhoneCommRecords - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while updating phone records.");
            }
        }

        /// <summary>
        /// Function to split single phone number into structured phone and extention
        /// </summary>
        /// <param name="country"></param>
        /// <param name="phoneNumber"></param>
        /// <returns></returns>
        private StructuredPhone SplitPhoneNumber(string country, string phoneNumber)
        {
            StructuredPhone structPhone = null;
            ICustomerPhoneStructures phoneStructures = null;
            ICustomerPhoneStructure tempStructure = null;
            // Structure set used when the country has none of its own.
            string DEFAULT_PHONE_STRUCTURE = "ALL";
            string strCleanPhoneNumber = string.Empty;
            string remainingPhoneNumber = string.Empty;
            int areaCodeMaxLength = 0;
            IApplicationCountries countries = null;
            IApplicationCountry tempCountry = null;
            string[] phoneAndExt;

            try
            {
                // Setup structured Phone return object
                structPhone = new StructuredPhone();
                // Every string starts out empty, so callers never see nulls even when a structure
                // is missing or an early error is returned.
                structPhone.AreaCode = string.Empty;
                structPhone.PhoneCountryCode = string.Empty;
                structPhone.PhoneNumber = string.Empty;
                structPhone.ErrorMessage = string.Empty;
                structPhone.IsError = false;
                structPhone.Extension = string.Empty;

                // Structures come from the application data cache by country. An empty result
                // falls back to the "ALL" set, and a non-empty result is used as is.
                phoneStructures = ApplicationDataCache.get_PhoneStructures(country);

                if (phoneStructures.Count == 0)
                    //no structures, use default
                    phoneStructures = ApplicationDataCache.get_PhoneStructures(DEFAULT_PHONE_STRUCTURE);

                // Parse out illegal Characters
                phoneNumber.ToCharArray().ToList().ForEach(ch =>
                {
                    // To remove non alphabet or digit characters
                    if (Char.IsLetterOrDigit(ch))
                        strCleanPhoneNumber += ch;
                });

                // An unknown country leaves PhoneCountryCode empty; this does not count as an
                // error.
                countries = ApplicationDataCache.Countries;
                tempCountry = countries.FindObject("CountryCode", country) as IApplicationCountry;

                //Get the phone rules
                if (tempCountry != null)
                    structPhone.PhoneCountryCode = tempCountry.PhoneCountryCode;

                // To get area code from the phone number
                tempStructure = phoneStructures.FindObject("FieldName", "PHONE_AREA_CODE") as ICustomerPhoneStructure;
                // Without an area-code structure, areaCodeMaxLength stays 0 and the whole cleaned
                // number is passed to the phone-number step.
                if (tempStructure != null)
                {
                    //Parse out areacode
                    areaCodeMaxLength = tempStructure.MaxLength;

                    // To handle the filled area code case
                    if (strCleanPhoneNumber.Length < areaCodeMaxLength)
                    { // To return current phone with error message
                        structPhone.IsError = true;
                        structPhone.ErrorMessage = "Invalid Phone Area Code";

                        return structPhone;
                    }

                    // To store the area code
                    structPhone.AreaCode = strCleanPhoneNumber.Substring(0, areaCodeMaxLength);
                }

                // To get phone number from the phone number
                tempStructure = phoneStructures.FindObject("FieldName", "PHONE_NUMBER") as ICustomerPhoneStructure;
                if (tempStructure != null)
                {
                    //after parsing out the areacode, remaining stuff is phonenumber.  with no delimiters, whatever is remaining is the extension
                    remainingPhoneNumber = strCleanPhoneNumber.Substring(areaCodeMaxLength, strCleanPhoneNumber.Length - (areaCodeMaxLength));

                    // A remainder within the MinLength to MaxLength range is taken as the number
                    // as it is, even if it contains letters. Outside that range, "ext" is looked
                    // for first and then "x"; with MaxLength 7, "1234567x89" splits into number
                    // "1234567" and extension "89". Only the first two split parts are kept.
                    if (remainingPhoneNumber.Length < tempStructure.MinLength || remainingPhoneNumber.Length > tempStructure.MaxLength)
                    {
                        // Only handles ext or x no X1283 nonsense
                        phoneAndExt = null;
                        if (remainingPhoneNumber.IndexOf("ext", 0, StringComparison.OrdinalIgnoreCase) != -1)
                        {
                            phoneAndExt = Regex.Split(remainingPhoneNumber, "ext", RegexOptions.IgnoreCase);
                            structPhone.PhoneNumber = phoneAndExt[0];
                            structPhone.Extension = phoneAndExt[1];
                        }
                        else if (remainingPhoneNumber.IndexOf("x", 0, StringComparison.OrdinalIgnoreCase) != -1)
                        {
                            phoneAndExt = Regex.Split(remainingPhoneNumber, "x", RegexOptions.IgnoreCase);
                            structPhone.PhoneNumber = phoneAndExt[0];
                            structPhone.Extension = phoneAndExt[1];
                        }
                        else
                        {
                            // Errors are reported through IsError and ErrorMessage, not thrown;
                            // the callers check the flag and throw themselves.
                            structPhone.IsError = true;
                            structPhone.ErrorMessage = "Invalid Phone Number";
                        }
                    }
                    else
                    {
                        // If no PHONE_NUMBER structure exists, this step is skipped and
                        // PhoneNumber stays empty without an error.
                        structPhone.PhoneNumber = remainingPhoneNumber;
                    }
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.SplitPhoneNumber - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while computing a phone record");
            }

            return structPhone;
        }

        /// <summary>
        /// Does something only when at least one error-severity issue exists. Non-error issues of
        /// type UpdatePrimaryJobTitleOnCustomerIssue are kept but answered with their first
        /// response; all other non-error issues are removed.
        /// </summary>
        private void RemoveAllNonErrorValidationIssues(ICustomers pCustomers)
        {
            List<IIssue> removedIssues = null;
            if (pCustomers.ValidationIssues.ErrorCount() > 0)
            {
                // Issues are collected first and removed in a second loop, because removing them
                // during the indexed loop would shift the indexes and skip entries.
                removedIssues = new List<IIssue>();
                for (int i = 0; i <= pCustomers.ValidationIssues.Count - 1; i++)
                {
                    if (pCustomers.ValidationIssues[i].Severity != IssueSeverityEnum.Error)
                    {
                        //try to get rid of specific thing if we can
                        if (pCustomers.ValidationIssues[i].GetType().Name == "UpdatePrimaryJobTitleOnCustomerIssue")
                        {
                            pCustomers.ValidationIssues[i].Responses.SelectedResponse = pCustomers.ValidationIssues[i].Responses[0];
                        }
                        else
                        {
                            removedIssues.Add(pCustomers.ValidationIssues[i]);
                        }
                    }
                }

                for (int i = 0; i <= removedIssues.Count - 1; i++)
                {
                    pCustomers.ValidationIssues.Remove(removedIssues[i]);
                }
            }
        }
    }

    /// <summary>
    /// Result of SplitPhoneNumber. When IsError is true, ErrorMessage holds the reason and the
    /// parts may be only partly filled; SplitPhoneNumber sets every string to empty before parsing.
    /// </summary>
    public class StructuredPhone
    {
        /// <summary>
        /// Dialing prefix taken from the application country table; it stays empty for an unknown
        /// country.
        /// </summary>
        public string PhoneCountryCode;
        public string AreaCode;
        public string PhoneNumber;
        public string Extension;
        /// <summary>
        /// Set together with ErrorMessage when the area code is too short or the number length is
        /// out of range with no extension marker.
        /// </summary>
        public bool IsError;
        public string ErrorMessage;
    }
}

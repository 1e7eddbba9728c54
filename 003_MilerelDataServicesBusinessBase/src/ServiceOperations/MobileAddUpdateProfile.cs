/*
 * Applies a mobile client's profile edits to a stored customer record, saves it, and returns the
 * profile as read back through MobileGetProfile. DoProcess loads the customer collection and, when
 * a customer is found, copies name and directory flags, addresses, and email, URL and phone
 * records onto the first customer through the Handle methods, which call the communication
 * updaters and SplitPhoneNumber. It then validates, filters issues with
 * RemoveAllNonErrorValidationIssues, calls Save at most twice, and turns any remaining problem
 * into a thrown exception rather than a return value. Each helper logs its own exception and
 * rethrows a generic one, so a deep failure reaches the caller as DoProcess's generic message.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using System.Collections.Specialized;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.ApplicationInfo;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System.Text;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using System.Text.RegularExpressions;
using Milerel.DataServices.Business.Base.Helpers;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
	/// <summary>
	/// Service operation whose entry point is DoProcess; the private methods below only change the
	/// in-memory customer collection, and nothing is persisted until DoProcess calls Save.
	/// </summary>
	internal class MobileAddUpdateProfile : IServiceOperationManager
	{
		/// <summary>
		/// One logger is shared by all instances; every catch block logs the original exception
		/// here before rethrowing a generic one.
		/// </summary>
		private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

		/// <summary>Validating and Updates profile in the system.</summary>
		/// <param name="StateMgr">State Management instance used when reading back the updated profile.</param>
		/// <param name="o">MobileFullProfile object which has the profile to be inserted.</param>
		/// <returns>MobileGetProfileOutput object containing the full profile information(if the profile update succeeds).</returns>
		public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
		{
			// These locals are declared before the try so that the catch can log profileData and
			// the code after the try can read the two flags and the collected messages.
			MobileFullProfile profileData=null;
			MobileGetProfileOutput outputProfile = null;
			MobileGetProfile mobileGetProfile = null;
			MobileGetProfileInput mobileGetProfileInput = null;
			ICustomers customers = null;

			// hasInvalidLength also becomes true when Save fails for any reason, and it then
			// carries every remaining issue message, not only length issues; both flags are
			// checked after the try and turned into exceptions.
			bool hasInvalidLength = false;
			bool hasUnfulfilledOrders = false;
			StringBuilder InvalidLenghMessages = new StringBuilder();

			try
			{
				profileData = (MobileFullProfile)o;
				outputProfile = new MobileGetProfileOutput();
				
				string organizationId;
				string organizationUnitId;

				// The organization pair is taken from the input only when both values are present;
				// if either is empty, both fall back to the ProductHelpers defaults, so a supplied
				// OrganizationId with an empty unit id is ignored.
				if (string.IsNullOrEmpty(profileData.OrganizationId) || string.IsNullOrEmpty(profileData.OrganizationUnitId))
				{
					organizationId = ProductHelpers.OrgId;
					organizationUnitId = ProductHelpers.OrgUnitId;
				}
				else
				{
					organizationId = profileData.OrganizationId;
					organizationUnitId = profileData.OrganizationUnitId;
				}

				// SubCustomerId goes through int.Parse, so a non-numeric value throws a
				// FormatException here, which the catch below replaces with the generic add/update
				// error.
				customers = CALNENIX.Global.GetCollection(organizationId, organizationUnitId, CALNENIX.Enumerations.NamespaceEnum.BusinessObjects, "Customers") as ICustomers;
				customers.Fill(profileData.MasterCustomerId, int.Parse(profileData.SubCustomerId));

				//If the customer Info is found
				if (customers.Count > 0)
				{
					// The order matters only in that all three helpers write onto customers[0]
					// before Validate runs, so validation sees the complete set of edits.
					HandleCustomers(customers, profileData);
					HandleAddresses(customers, profileData);
					HandleCommunications(customers, profileData);
				}

				customers.Validate();
				customers[0].Addresses.Validate();

				if (customers.ValidationIssues.Count > 0)
				{
					// Every address detail is flagged as validated before the issue list is
					// filtered, and the same is done again before the second Save attempt further
					// down.
					for (int i = 0; i <= customers[0].AddressDetails.Count - 1; i++)
					{
						customers[0].AddressDetails[i].Address.IsAddressValidated = true;
					}

					// Only when error-severity issues exist does this drop the non-error ones;
					// otherwise the list is left untouched and the key scan below runs over all
					// issues.
					RemoveAllNonErrorValidationIssues(customers);

					for (int i = 0; i <= customers.ValidationIssues.Count - 1; i++)
					{
						// Issues are recognized by substring of their Key, so any key containing
						// the text counts; length messages are collected one per line for the
						// final exception text.
						if (customers.ValidationIssues[i].Key.Contains("InvalidLengthIssue"))
						{
							hasInvalidLength = true;
							InvalidLenghMessages.Append(customers.ValidationIssues[i].Message);
							InvalidLenghMessages.AppendLine();
						}

						// Either address update or address delete issue sets hasUnfulfilledOrders,
						// which later produces the fixed unfulfilled-order message instead of the
						// issue text.
						if (customers.ValidationIssues[i].Key.Contains("CannotUpdateAddressIssue") || customers.ValidationIssues[i].Key.Contains("DeleteAddressIssue"))
						{
							hasUnfulfilledOrders = true;
						}

					}

				}


				// Runs after validation and before Save on every path, whether or not a save is
				// attempted.
				AddModOperHelper.SetAddModOper(customers, profileData);

				// Save is attempted only when neither flag is set; because of short-circuiting, a
				// set flag skips Save entirely and the block below runs only when Save returned
				// false.
				if (!hasInvalidLength && !hasUnfulfilledOrders && !customers.Save())
				{
					// When the failed save left error issues, the addresses are marked validated
					// again, non-error issues stripped, and Save retried once; when it left none,
					// the remaining messages are collected directly.
					if (customers.ValidationIssues.ErrorCount() > 0)
					{
						for (int i = 0; i <= customers[0].AddressDetails.Count - 1; i++)
						{
							customers[0].AddressDetails[i].Address.IsAddressValidated = true;
						}

						RemoveAllNonErrorValidationIssues(customers);

						if (!customers.Save())
						{
							hasInvalidLength = true;
							foreach (IIssue issue in customers.ValidationIssues)
							{
								InvalidLenghMessages.Append(issue.Message);
								InvalidLenghMessages.AppendLine();
							}

							// New addresses carry an Id ending in ":NEWID" from HandleAddresses;
							// resetting them to "0" means that if the same profile object is sent
							// again, HandleAddresses treats those entries as new rather than as
							// existing ids.
							foreach (MobileProfileAddresses pAddresses in profileData.Addresses)
							{
								if (pAddresses.Id.Contains("NEWID"))
								{
									pAddresses.Id = "0";
								}
							}
						}
					}
					else
					{
						hasInvalidLength = true;
						foreach (IIssue issue in customers.ValidationIssues)
						{
							InvalidLenghMessages.Append(issue.Message);
							InvalidLenghMessages.AppendLine();
						}
					}
				}

				//If all validations succeed, pull up the updated customer information
				if (!hasInvalidLength && !hasUnfulfilledOrders)
				{
					// The updated profile is read back with the same customer as both target and
					// requester and IsStaff set to true; this runs only when nothing above flagged
					// a problem.
					mobileGetProfileInput = new MobileGetProfileInput()
					{
						MasterCustomerId = profileData.MasterCustomerId,
						SubCustomerId = Convert.ToInt32(profileData.SubCustomerId),
						ReqMasterCustomerId = profileData.MasterCustomerId,
						ReqSubCustomerId = Convert.ToInt32(profileData.SubCustomerId),
						IsStaff = true,
						RecordType = profileData.Type
					};

					mobileGetProfile = new MobileGetProfile();
					outputProfile = mobileGetProfile.DoProcess(StateMgr, mobileGetProfileInput) as MobileGetProfileOutput;
				}
			}
			catch (Exception ex)
			{
				// profileData is serialized into the log before the error is replaced with a
				// generic message, so the caller never sees ex.Message.
				_logger.Error("Input Parameter : " + Environment.NewLine + profileData.ToSerializedXml());
				_logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.DoProcess - " + ex.Message, ex);
				throw ValidationHelpers.CreateException("Error: Exception thrown while adding / updating a customer profile.");
			}

			//Scenario 1. - Validations fail, customer info is not updated. Return the reason(s) for non updation.
			if (hasInvalidLength)
			{
				// Reached only when the try finished without an exception; the collected messages
				// are appended directly after the fixed sentence.
				throw ValidationHelpers.CreateException("Cannot update profile due to the following reasons. Please check back later or contact our office staff." + InvalidLenghMessages.ToString());
			}

			//Scenario 2. - Validations fail, customer info is not updated. Return the reason(s) for non updation.
			if (hasUnfulfilledOrders)
			{
				throw ValidationHelpers.CreateException("Cannot update address. Address associated with unfulfilled order. Please check back later or contact our office staff.");
			}

			//Scenario 3. - Validations succeed, customer info is updated. Return the updated customer info.
			return outputProfile;
		}

		/// <summary>Handles customer name updation.</summary>
		/// <param name="pCustomers">CustomerInfo collection  object.</param>
		/// <param name="profile">MobileFullProfile object which contains customer name information.</param>
		private void HandleCustomers(ICustomers pCustomers, MobileFullProfile profile)
		{
			// Only the first entry of profile.Name is used; each name part is assigned only when
			// CheckIfValueChanged reports a difference, passing the new value through
			// GetNullAsEmptyString.
			try
			{
                //handle name updation.
                if (!profile.Name.IsNull() && profile.Name.Count > 0)
				{
                    if (pCustomers[0].FirstName.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).GivenName))
                        pCustomers[0].FirstName = profile.Name.ElementAtOrDefault(0).GivenName.GetNullAsEmptyString();

                    if (pCustomers[0].LastName.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).FamilyName))
                        pCustomers[0].LastName = profile.Name.ElementAtOrDefault(0).FamilyName.GetNullAsEmptyString();

                    if (pCustomers[0].MiddleName.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).MiddleName))
                        pCustomers[0].MiddleName = profile.Name.ElementAtOrDefault(0).MiddleName.GetNullAsEmptyString();

                    if (pCustomers[0].NamePrefixString.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).HonorificPrefix))
                        pCustomers[0].NamePrefixString = profile.Name.ElementAtOrDefault(0).HonorificPrefix.GetNullAsEmptyString();

                    if (pCustomers[0].NameSuffixString.CheckIfValueChanged(profile.Name.ElementAtOrDefault(0).HonorificSuffix))
                        pCustomers[0].NameSuffixString = profile.Name.ElementAtOrDefault(0).HonorificSuffix.GetNullAsEmptyString();
				}

				// A null IncludeInDirectory or IncludeInMobileDirectory leaves the stored flag as
				// it was; only a supplied true or false overwrites it.
				if (profile.IncludeInDirectory.HasValue)
				{
					pCustomers[0].IncludeInDirectoryFlag = profile.IncludeInDirectory.Value;
				}

				if (profile.IncludeInMobileDirectory.HasValue)
				{
					pCustomers[0].IncludeInWebMobileDirectoryFlag = profile.IncludeInMobileDirectory.Value;
				}

                //handle job title updation.
                if (pCustomers[0].PrimaryAddress.JobTitle.CheckIfValueChanged(profile.JobTitle))
                {
                    // Unlike the name fields, the job title is written to the primary address as
                    // received, without GetNullAsEmptyString.
                    pCustomers[0].PrimaryAddress.JobTitle = profile.JobTitle;
                }
			}
			catch (Exception e)
			{
				_logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.HandleCustomers - " + e.Message, e);
				throw ValidationHelpers.CreateException("Exception thrown while comparing current customer values with updated ones.");
			}
		}

		/// <summary>Handles customer address updation.</summary>
		/// <param name="pCustomers">CustomerInfo collection  object.</param>
		/// <param name="profile">MobileFullProfile object which contains customer address information.</param>
		private void HandleAddresses(ICustomers pCustomers, MobileFullProfile profile)
		{
			// A null or empty address list returns without touching the customer, so existing
			// addresses are kept.
			ICustomerAddressDetail newAddressDetail = null;

			try
			{
				newAddressDetail = null;

				//if profile has no address details, return.
				if (profile.Addresses == null || profile.Addresses.Count == 0)
				{
					return;
				}

			for (int i = 0; i < profile.Addresses.Count; i++)
			{
				// Each entry is handled in one of three ways: delete when MarkForDelete is true,
				// add when Id is empty or "0", otherwise update the matching existing address.
				if (profile.Addresses[i].MarkForDelete.HasValue && profile.Addresses[i].MarkForDelete.Value)
				{
					// Delete uses the Id parsed as a 64-bit number together with the entry's Type.
					pCustomers[0].DeleteCustomerAddress(Convert.ToInt64(profile.Addresses[i].Id), profile.Addresses[i].Type);
				}
				else
				{
					//if new address detail is to be added, insert the new address into the address detail collection.
					if (string.IsNullOrEmpty(profile.Addresses[i].Id) || Convert.ToInt32(profile.Addresses[i].Id) == 0)
					{
						// New addresses take the profile's DisplayName as label and have
						// IsAddressValidationAutoRespond set.
						newAddressDetail = pCustomers[0].CreateDefaultAddress();

								newAddressDetail.AddressTypeCode.Code = profile.Addresses[i].Type;
								newAddressDetail.LabelName = profile.DisplayName.GetNullAsEmptyString();
								newAddressDetail.Address.CountryCode.Code = profile.Addresses[i].Country.GetNullAsEmptyString();
								newAddressDetail.Address.Address1 = profile.Addresses[i].StreetAddress.GetNullAsEmptyString();
								newAddressDetail.Address.Address2 = profile.Addresses[i].Address2.GetNullAsEmptyString();
								newAddressDetail.Address.Address3 = profile.Addresses[i].Address3.GetNullAsEmptyString();
								newAddressDetail.Address.Address4 = profile.Addresses[i].Address4.GetNullAsEmptyString(); 
								newAddressDetail.Address.State = profile.Addresses[i].Region.GetNullAsEmptyString();
								newAddressDetail.Address.City = profile.Addresses[i].Locality.GetNullAsEmptyString();
								newAddressDetail.Address.PostalCode = profile.Addresses[i].PostalCode.GetNullAsEmptyString();
								newAddressDetail.Address.IsAddressValidationAutoRespond = true;

								// The entry's Id is rewritten as the new detail's
								// CustomerAddressId followed by ":NEWID", and Formatted is filled
								// from the detail, so the caller's object reflects the pending
								// address; DoProcess looks for this marker after a failed save.
								profile.Addresses[i].Id = Convert.ToString(newAddressDetail.CustomerAddressId) + ":NEWID";
								profile.Addresses[i].Formatted = newAddressDetail.FormattedDetail;
							
					}
					//if the customer existing address is to be changed, update the address detail.
					else
					{
						// Every customer address is scanned, not only the first match, and each
						// field is written only when CheckIfValueChanged reports a difference.
						foreach (ICustomerAddress pDetail in pCustomers[0].Addresses)
						{
							// An address is updated only when its id matches exactly as text and
							// CanEdit is true; a null CanEdit counts as false, so such entries are
							// ignored.
							if ((string.Compare(pDetail.CustomerAddressId.ToString(),profile.Addresses[i].Id) == 0) && (profile.Addresses[i].CanEdit.GetValueOrDefault()))
							{
								if (pDetail.CountryCode.Code.CheckIfValueChanged(profile.Addresses[i].Country.GetNullAsEmptyString()))
								{
									pDetail.CountryCode.Code = profile.Addresses[i].Country.GetNullAsEmptyString();
								}
								if (pDetail.Address1.CheckIfValueChanged(profile.Addresses[i].StreetAddress.GetNullAsEmptyString()))
								{
									pDetail.Address1 = profile.Addresses[i].StreetAddress.GetNullAsEmptyString();
								}
								if (pDetail.Address2.CheckIfValueChanged(profile.Addresses[i].Address2.GetNullAsEmptyString()))
								{
									pDetail.Address2 = profile.Addresses[i].Address2.GetNullAsEmptyString();
								}
								if (pDetail.Address3.CheckIfValueChanged(profile.Addresses[i].Address3.GetNullAsEmptyString()))
								{
									pDetail.Address3 = profile.Addresses[i].Address3.GetNullAsEmptyString();
								}
								if (pDetail.Address4.CheckIfValueChanged(profile.Addresses[i].Address4.GetNullAsEmptyString()))
								{
									pDetail.Address4 = profile.Addresses[i].Address4.GetNullAsEmptyString();
								}
								if (pDetail.State.CheckIfValueChanged(profile.Addresses[i].Region.GetNullAsEmptyString()))
								{
									pDetail.State = profile.Addresses[i].Region.GetNullAsEmptyString();
								}
								if (pDetail.City.CheckIfValueChanged(profile.Addresses[i].Locality.GetNullAsEmptyString()))
								{
									pDetail.City = profile.Addresses[i].Locality.GetNullAsEmptyString();
								}
								if (pDetail.PostalCode.CheckIfValueChanged(profile.Addresses[i].PostalCode.GetNullAsEmptyString()))
								{
									pDetail.PostalCode = profile.Addresses[i].PostalCode.GetNullAsEmptyString();
								}
							}
						}
					}
				}
			}
		}
			catch (Exception e)
			{
				_logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.HandleAddresses - " + e.Message, e);
				throw ValidationHelpers.CreateException("Exception thrown while comparing current customer addresses with updated ones.");
			}
		}

		/// <summary>Handles customer communication record updation.</summary>
		/// <param name="pCustomers">CustomerInfo collection  object.</param>
		/// <param name="profile">MobileFullProfile object which contains customer communication information.</param>
		private void HandleCommunications(ICustomers pCustomers, MobileFullProfile profile)
		{
			try
			{
				// Emails and URLs share one updater and phones use another; a null Emails, Urls or
				// PhoneNumbers list throws inside this try and comes out as the generic
				// communication error.
				foreach (MobileNameValues pMobileNameValues in profile.Emails)
				{
					UpdateEmailorURLCommRecords(pCustomers, pMobileNameValues.Id, pMobileNameValues.Value, (pMobileNameValues.MarkForDelete.HasValue && pMobileNameValues.MarkForDelete.Value));
				}

				foreach (MobileNameValues pMobileNameValues in profile.Urls)
				{
					UpdateEmailorURLCommRecords(pCustomers, pMobileNameValues.Id, pMobileNameValues.Value, (pMobileNameValues.MarkForDelete.HasValue && pMobileNameValues.MarkForDelete.Value));
				}

				foreach (MobilePhoneNumbers pPhoneNo in profile.PhoneNumbers)
				{
					UpdatePhoneCommRecords(pCustomers, pPhoneNo.Id, pPhoneNo.Country, pPhoneNo.Value, (pPhoneNo.MarkForDelete.HasValue && pPhoneNo.MarkForDelete.Value));
				}
			}
			catch (Exception e)
			{
				_logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.HandleCommunications - " + e.Message, e);
				throw ValidationHelpers.CreateException("Exception thrown while updating customer communication information.");
			}
		}

		/// <summary>Updates existing email or URI records.</summary>
		/// <param name="pCustomers">CustomerInfo collection object.</param>
		/// <param name="profileID">Id property of either the email or the URI record.</param>
		/// <param name="formattedAddress">Either the email or URI that needs to be updated.</param>
		/// <param name="markForDelete">Indicates if the email or URI record is to be removed.</param>
		private void UpdateEmailorURLCommRecords(ICustomers pCustomers, string profileID, string formattedAddress, bool markForDelete)
		{
			// profileID must contain a comma: the part before it is the communication type code
			// and the part after it is the location code, so "TYPE,LOC" gives "TYPE" and "LOC"; an
			// id without a comma throws at the second Split.
			ICustomerCommunication pComm = null;
			ListDictionary listDictionary = null;
			string commTypeCode = string.Empty;
			string commLocation = string.Empty;

			try
			{
				pComm = null;
				commTypeCode = profileID.Split(',')[0];
				commLocation = profileID.Split(',')[1];

				listDictionary = new ListDictionary();
				listDictionary.Add("CommTypeCode", commTypeCode);
				listDictionary.Add("CommLocationCode", commLocation);

				//check if the Id is present in the collection. 
				pComm = pCustomers[0].Communications.FindObject(listDictionary) as ICustomerCommunication;

				//if the Id is present, check if email has been removed or updated.
				if (pComm != null)
				{
					//if the email or URL has been removed, remove that record.
					if (markForDelete)
					{
						// Removal applies only to a record that already exists; a delete request
						// for an unmatched pair falls to the else branch and adds a new record.
						pCustomers[0].Communications.Remove(pComm);
					}
					else
					{
						// The formatted and search values are always set together, so they stay
						// equal for email and URL records.
						if (pComm.FormattedPhoneAddress.CheckIfValueChanged(formattedAddress.GetNullAsEmptyString()))
						{
							pComm.FormattedPhoneAddress = formattedAddress.GetNullAsEmptyString();
							pComm.SearchPhoneAddress = formattedAddress.GetNullAsEmptyString();
						}
					}
				}
				else
				{
					// The codes are resolved through each field's code list rather than assigned
					// as raw strings, and new records are never primary.
					var newComm = pCustomers[0].Communications.AddNew();
					newComm.CommTypeCodeString = newComm.CommTypeCode.List[commTypeCode].ToCodeObject().Code;
					newComm.CommLocationCodeString = newComm.CommLocationCode.List[commLocation].ToCodeObject().Code;
					newComm.FormattedPhoneAddress = formattedAddress.GetNullAsEmptyString();
					newComm.PrimaryFlag = false;
					newComm.SearchPhoneAddress = formattedAddress.GetNullAsEmptyString();
				}
			}
			catch (Exception e)
			{
				_logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.UpdateEmailorURLCommRecords - " + e.Message, e);
				throw ValidationHelpers.CreateException("Exception thrown while updating URL or email communication records.");
            }
        }

		/// <summary>Updates existing phone records.</summary>
		/// <param name="pCustomers">CustomerInfo collection object.</param>
		/// <param name="profileID">Id property of the phone record.</param>
		/// <param name="country">Country code of the country in which the phone number resides.</param>
		/// <param name="formattedAddress">Phone number that needs to be updated.</param>
		/// <param name="markForDelete">Indicates if the phone record is to be removed.</param>
		private void UpdatePhoneCommRecords(ICustomers pCustomers, string profileID, string country, string formattedAddress, bool markForDelete)
		{
			// Phone records use the same comma-separated type and location id as emails; existing
			// numbers are reparsed only when the formatted value changed.
			ICustomerCommunication pExistingPhoneRecord = null;
      		ICustomerCommunication pNewPhoneRecord = null;
			StructuredPhone pStructPhone = null;
			string commTypeCode = string.Empty;
			string commLocation = string.Empty;
			string cleanStructPhone = string.Empty;

			ListDictionary listDictionary = null;

			try
			{
				pExistingPhoneRecord = null;
				pStructPhone = null;
				commTypeCode = profileID.Split(',')[0];
				commLocation = profileID.Split(',')[1];
				listDictionary = new ListDictionary();

				listDictionary.Add("CommTypeCode", commTypeCode);
				listDictionary.Add("CommLocationCode", commLocation);

				//check if the Id is present in the collection. 
				pExistingPhoneRecord = pCustomers[0].Communications.FindObject(listDictionary) as ICustomerCommunication;

				//if the Id is present, check if phone record has been removed or updated.
				if (pExistingPhoneRecord != null)
				{
					//if the phone number has been removed, remove that record.
					if (markForDelete)
					{
						// As with email, a delete request for an unmatched pair does not remove
						// anything and goes to the add branch.
						pCustomers[0].Communications.Remove(pExistingPhoneRecord);
					}
					else
					{
						if (pExistingPhoneRecord.FormattedPhoneAddress.CheckIfValueChanged(formattedAddress))
						{
							// A leading stored phone country code is stripped before parsing; with
							// PhoneCountryCode "44", input "442071234567" becomes "2071234567".
							cleanStructPhone = formattedAddress.StartsWith(pExistingPhoneRecord.PhoneCountryCode)
												? formattedAddress.Substring(pExistingPhoneRecord.PhoneCountryCode.Length)
												: formattedAddress;
							// CountryCode is replaced with the new country before
							// SplitPhoneNumber, so the phone structure of the new country drives
							// the split.
							pExistingPhoneRecord.CountryCode = country;
							pStructPhone = SplitPhoneNumber(pExistingPhoneRecord.CountryCode, cleanStructPhone);
							if (pStructPhone.IsError)
							{
								// The parse error message is thrown here but is caught by this
								// method's own catch, so only the generic phone message leaves the
								// method.
								throw ValidationHelpers.CreateException(pStructPhone.ErrorMessage);
							}

							pExistingPhoneRecord.PhoneCountryCode = pStructPhone.PhoneCountryCode;
							pExistingPhoneRecord.PhoneAreaCode = pStructPhone.AreaCode;
							pExistingPhoneRecord.PhoneNumber = pStructPhone.PhoneNumber;
							pExistingPhoneRecord.PhoneExtension = pStructPhone.Extension;
							// Existing records store the stripped number as the search value,
							// while new records below store the full input.
							pExistingPhoneRecord.SearchPhoneAddress = cleanStructPhone.GetNullAsEmptyString();
						}
					}
				}
				else
				{
					// New numbers are parsed as received, without stripping any country code
					// prefix.
					pStructPhone = SplitPhoneNumber(country, formattedAddress);
					if (pStructPhone.IsError)
					{
						throw ValidationHelpers.CreateException(pStructPhone.ErrorMessage);
					}

					pNewPhoneRecord = pCustomers[0].Communications.AddNew();

					// New phone records resolve both codes through the code lists, take the
					// country as received, and are never primary.
					pNewPhoneRecord.CommTypeCodeString = pNewPhoneRecord.CommTypeCode.List[commTypeCode].ToCodeObject().Code;
					pNewPhoneRecord.CommLocationCodeString = pNewPhoneRecord.CommLocationCode.List[commLocation].ToCodeObject().Code;
					pNewPhoneRecord.CountryCode = country.GetNullAsEmptyString();
					
					pNewPhoneRecord.PhoneCountryCode = pStructPhone.PhoneCountryCode;
					pNewPhoneRecord.PhoneAreaCode = pStructPhone.AreaCode.GetNullAsEmptyString();
					pNewPhoneRecord.PhoneNumber = pStructPhone.PhoneNumber.GetNullAsEmptyString();
					pNewPhoneRecord.PhoneExtension = pStructPhone.Extension.GetNullAsEmptyString();
					
					pNewPhoneRecord.PrimaryFlag = false;
					pNewPhoneRecord.SearchPhoneAddress = formattedAddress.GetNullAsEmptyString();
				}
			}
			catch (Exception e)
			{
				_logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.UpdatePhoneCommRecords - " + e.Message, e);
				throw ValidationHelpers.CreateException("Exception thrown while updating phone records.");
			}
		}

		/// <summary>Splits the formatted phone number into phone area code, number, country code and extension.</summary>
		/// <param name="country">Country of the phone number.</param>
		/// <param name="phoneNumber">Formatted value of the phone number.</param>
		/// <returns>StructPhone object containing its attributes and error and error message(if any).</returns>
		private StructuredPhone SplitPhoneNumber(string country, string phoneNumber)
		{
			// The result starts with every text field empty and IsError false, so callers can read
			// any field even after an early error return.
			StructuredPhone structPhone = null;
			ICustomerPhoneStructures pStructPhones = null;
			ICustomerPhoneStructure pStructPhone = null;
			string fieldName = "ALL";
			string strCleanPhoneNumber = string.Empty;
			string strPhoneNumber = string.Empty;
			int maxLength = 0;

			try
			{
				structPhone = new StructuredPhone()
				{
					AreaCode = string.Empty,
					PhoneCountryCode = string.Empty,
					PhoneNumber = string.Empty,
					ErrorMessage = string.Empty,
					IsError = false,
					Extension = string.Empty
				};

				// When the country has no phone structure, the structures registered under "ALL"
				// are used instead.
				pStructPhones = ApplicationDataCache.get_PhoneStructures(country);

				if (pStructPhones.Count == 0)
				{
					pStructPhones = ApplicationDataCache.get_PhoneStructures(fieldName);
				}

                // Only letters and digits are kept, so "(555) 123-4567 x89" becomes
                // "5551234567x89" and the extension marker survives for the split below.
                phoneNumber.ToCharArray().ToList().ForEach(ch => { if (char.IsLetterOrDigit(ch)) strCleanPhoneNumber = strCleanPhoneNumber + ch; });

                IApplicationCountries pCountries = ApplicationDataCache.Countries;
				// An unknown country leaves PhoneCountryCode empty without raising an error.
				IApplicationCountry pCountry = (IApplicationCountry)pCountries.FindObject("CountryCode", country);

				if (pCountry != null)
				{
					structPhone.PhoneCountryCode = pCountry.PhoneCountryCode;
				}

				// The area code structure's MaxLength fixes how many leading characters form the
				// area code; without that structure maxLength stays 0 and the whole cleaned string
				// goes to the number part.
				pStructPhone = pStructPhones.FindObject("FieldName", "PHONE_AREA_CODE") as ICustomerPhoneStructure;
				if (pStructPhone != null)
				{
					maxLength = pStructPhone.MaxLength;

					if (strCleanPhoneNumber.Length < maxLength)
					{
						structPhone.IsError = true;
						structPhone.ErrorMessage = "Invalid Phone Area Code";
						return structPhone;
					}

					// With maxLength 3, "5551234567x89" gives area code "555".
					structPhone.AreaCode = strCleanPhoneNumber.Substring(0, maxLength);
				}

				pStructPhone = pStructPhones.FindObject("FieldName", "PHONE_NUMBER") as ICustomerPhoneStructure;
				if (pStructPhone != null)
				{
					// The number part is everything after the area code, "1234567x89" in the
					// running example.
					strPhoneNumber = strCleanPhoneNumber.Substring(maxLength, (strCleanPhoneNumber.Length - maxLength));

					// An extension is looked for only when the number part falls outside the
					// structure's length range; a value within range is stored as is, letters
					// included.
					if (strPhoneNumber.Length < pStructPhone.MinLength || strPhoneNumber.Length > pStructPhone.MaxLength)
					{
						string[] temp = null;

						// "ext" is checked before "x" because "ext" contains an x; splitting
						// "1234567ext89" on "x" would leave "1234567e" as the number and "t89" as
						// the extension.
						if (strPhoneNumber.IndexOf("ext", 0, StringComparison.OrdinalIgnoreCase) != -1)
						{
							temp = Regex.Split(strPhoneNumber, "ext", RegexOptions.IgnoreCase);
							structPhone.PhoneNumber = temp[0];
							structPhone.Extension = temp[1];
						}

						else if (strPhoneNumber.IndexOf("x", 0, StringComparison.OrdinalIgnoreCase) != -1)
						{
							// Only the first two pieces are used, so text after a second marker is
							// dropped.
							temp = Regex.Split(strPhoneNumber, "x", RegexOptions.IgnoreCase);
							structPhone.PhoneNumber = temp[0];
							structPhone.Extension = temp[1];
						}

						else
						{
							// An out-of-range number with no extension marker is reported through
							// IsError rather than thrown; the caller decides whether to throw.
							structPhone.IsError = true;
							structPhone.ErrorMessage = "Invalid Phone Number";
						}
					}

					else
					{
						// A number part whose length is within range is stored without checking
						// for an extension marker.
						structPhone.PhoneNumber = strPhoneNumber;
					}
				}
			}
			catch (Exception e)
			{
				_logger.ErrorException("Exception thrown inside MobileAddUpdateProfile.SplitPhoneNumber - " + e.Message, e);
				throw ValidationHelpers.CreateException("Exception thrown while computing a phone record");
			}

			return structPhone;
		}

		/// <summary>Removes all validation issues that are not of a particular issueSeverityEnum or "UpdatePrimaryJobTitleOnCustomerIssue"</summary>
		/// <param name="pCustomers">CustomerInfo collection instance.</param>
		private void RemoveAllNonErrorValidationIssues(ICustomers pCustomers)
		{
			List<IIssue> removableIssues = null;

			// Nothing is removed unless at least one error-severity issue exists, so a list with
			// only warnings stays complete.
			if (pCustomers.ValidationIssues.ErrorCount() > 0)
			{
				removableIssues = new List<IIssue>();
                

                for (int i=0; i<=pCustomers.ValidationIssues.Count - 1; i++)
				{
					// Issues are collected first and removed in a second loop, so removal does not
					// shift the indexes the first loop is walking.
					if (pCustomers.ValidationIssues[i].Severity != IssueSeverityEnum.Error)
					{
						// The job title issue is matched by its runtime class name and kept, with
						// its first response selected, instead of being removed.
						if (pCustomers.ValidationIssues[i].GetType().Name == "UpdatePrimaryJobTitleOnCustomerIssue")
						{
							pCustomers.ValidationIssues[i].Responses.SelectedResponse = pCustomers.ValidationIssues[i].Responses[0];
						}
						else
						{
							removableIssues.Add(pCustomers.ValidationIssues[i]);
						}
					}
				}

                for (int i = 0; i <= removableIssues.Count - 1; i++)
				{
					pCustomers.ValidationIssues.Remove(removableIssues[i]);
				}
        }
        }
	}

	/// <summary>
	/// Result of SplitPhoneNumber: the parsed phone parts, plus IsError and ErrorMessage to report
	/// a failed split without throwing.
	/// </summary>
	public class StructuredPhone 
	{
		public string PhoneCountryCode;
		public string AreaCode;
		public string PhoneNumber;
		public string Extension;
		public bool IsError;
		public string ErrorMessage;
	}
}

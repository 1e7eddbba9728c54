/*
 * Builds customer business objects from a SaveCustomerInput request, checks SSO passwords, and
 * saves the result while reporting duplicate-customer details. BuildCustomerObject either loads
 * the customer named by MasterCustomerId or adds a new one. It then calls HandleCustomers for
 * name, class and web-login fields, HandleAddresses for address rows, address links and employment
 * relationships, and HandleCommunication for communication rows. SaveCustomer takes such a
 * collection and saves it; after a failed save it either retries with default validation responses
 * or reports the duplicate found. For anonymous users, CheckAndCreateAddressesForAnonymousUser
 * reuses an address that CheckDuplicateAddress matches, and creates one only when none matches.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Milerel.Logging;
using CALNENIX;
using CALNENIX.API;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core;
using CALNENIX.API.Base;
using CALNENIX.API.Base.CustomerInfo;
using CALNENIX.API.WebInfo;
using Milerel.DataServices.Common.Definition;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.ServiceInfoDefinition;
using System.Collections.Specialized;
using Milerel.DataServices.Business.Base;
using System.Text.RegularExpressions;
using CALNENIX.Enumerations;
namespace Milerel.DataServices.Business.Base.Helpers
{
    internal static class CustomerHelpers
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #region BuildCustomerObjet
        /// <summary>
        /// Returns the whole collection rather than the single customer, so that SaveCustomer can
        /// call Save and read ValidationIssues on it. Customer-level fields are applied first, then
        /// addresses, then communications; nothing in this method saves.
        /// </summary>
        internal static ICustomers BuildCustomerObject(SaveCustomerInput oCusParams, string RecordType, List<ICustomerAddressDetail> addressesToCopyNew = null)
        {
            // An empty list lets HandleAddresses run its FirstOrDefault lookup without its own
            // null check; with an empty list, no address is forced into the replace-with-new-row
            // path.
            if (addressesToCopyNew == null)
            {
                addressesToCopyNew = new List<ICustomerAddressDetail>();
            }
            string orgId = ConfigHelper.DefaultOrganizationId;
            string orgUnitId = ConfigHelper.DefaultOrganizationUnitId;
            // The input is checked before any collection is created, so a null request fails with
            // RuntimeException before any API object is built.
            if (oCusParams == null)
                throw new RuntimeException(@"Save Individual Customer Input is empty");
            ICustomers oCustomers = (ICustomers)Global.GetCollection(orgId, orgUnitId, CALNENIX.Enumerations.NamespaceEnum.Customers, "Customers");  // Create collection of Customer objects
            // Without a MasterCustomerId nothing is filled, and the collection stays empty. A
            // missing SubCustomerId is treated as 0.
            if (!String.IsNullOrEmpty(oCusParams.MasterCustomerId))
            {
                // Existing customer update
                oCustomers.Fill(oCusParams.MasterCustomerId, oCusParams.SubCustomerId ?? 0);
            }
            // Count is 0 when no id was given or when Fill found no match, and both cases add a
            // new customer. For example, MasterCustomerId "X" with no stored match still yields a
            // new customer here.
            ICustomer oCustomer = oCustomers.Count > 0 ? oCustomers[0] : (ICustomer)oCustomers.AddNew();

            // For an existing customer with SaveAddressCommunicationOnly true, record type, source
            // code, class, names and login fields are left as stored, and only addresses and
            // communications are applied. A new customer always gets these fields, whatever the
            // flag says.
            if (!oCusParams.SaveAddressCommunicationOnly.GetValueOrDefault() || oCustomer.IsNewObjectFlag)
            {
                oCustomers[0].SSONewCustomerChoosePassword = false;
                oCustomer.RecordType = RecordType;                                              // Sets Customer record type - I-Individual, C-Corporation
                IApplicationParameters oAppParams =
                    (IApplicationParameters)
                    Global.GetCollection(orgId, orgUnitId, CALNENIX.Enumerations.NamespaceEnum.ApplicationDefaults, "ApplicationParameters");
                // Reads the CUS / WEB_NEW_CUSTOMER_SOURCE_CODE application parameter, which
                // supplies the source code for new web customers.
                oAppParams.Fill("CUS", "WEB_NEW_CUSTOMER_SOURCE_CODE");
                // The configured value is used only when it is non-blank and is found in the
                // OriginalSourceCode code list. A value missing from that list leaves the source
                // code unchanged instead of being assigned.
                if (oAppParams.Count > 0 && !string.IsNullOrWhiteSpace(oAppParams[0].ParameterValue) && !oCustomer.OriginalSourceCode.List[oAppParams[0].ParameterValue].IsNull())
                {
                    oCustomer.OriginalSourceCodeString = oAppParams[0].ParameterValue;
                }
                // The same class code is written again by HandleCustomers. That method also
                // supplies a default when none is given here.
                if (!String.IsNullOrEmpty(oCusParams.CustomerClassCode))
                {
                    oCustomer.CustomerClassCodeString = oCusParams.CustomerClassCode;
                }
                // Runs after RecordType is assigned, because HandleCustomers picks the default
                // class code from RecordType.
                HandleCustomers(oCustomer, oCusParams);
            }
            HandleAddresses(oCustomer, oCusParams, addressesToCopyNew);                          // Create addresses
            HandleCommunication(oCustomer, oCusParams);                                     // Create phones - office, home etc.

            return oCustomers;
        }

        /// <summary>
        /// Copies only the input fields that are not null, so an update that omits a field keeps
        /// the stored value. An explicit CustomerClassCode always wins. Otherwise record type "I"
        /// gives INDIV, "C" gives COMPANY, and any other record type leaves the class code
        /// unchanged.
        /// </summary>
        internal static void HandleCustomers(ICustomer pCustomer, SaveCustomerInput p)
        {
            if (!p.FirstName.IsNull())
            {
                pCustomer.FirstName = p.FirstName;
            }
            if (!p.LastName.IsNull())
            {
                pCustomer.LastName = p.LastName;
            }
            if (String.IsNullOrEmpty(p.CustomerClassCode))
            {
                if (pCustomer.RecordType == "I")
                {
                    pCustomer.CustomerClassCodeString = "INDIV";
                }
                if (pCustomer.RecordType == "C")
                {
                    pCustomer.CustomerClassCodeString = "COMPANY";
                }
            }
            else
            {
                pCustomer.CustomerClassCodeString = p.CustomerClassCode;
            }
            if (!p.WebUserId.IsNull())
            {
                pCustomer.WebUserID = p.WebUserId;
            }
            // The password is copied as given; checkPasswordStrength is not called on this path.
            if (!p.WebPassword.IsNull())
            {
                pCustomer.WebPassword = p.WebPassword;
            }
            if (!p.SSOToken.IsNull())
            {
                pCustomer.SSOCustomerToken = p.SSOToken;
            }
        }
        #endregion
        #region Anon User
        /// <summary>
        /// Requires at least one customer in pCustomers, because pCustomers[0] is read. When
        /// CheckDuplicateAddress finds a matching stored address, that address is returned and
        /// nothing is created. Otherwise a new address is built from the input, and null is
        /// returned when p.Addresses is empty.
        /// </summary>
        internal static ICustomerAddress CheckAndCreateAddressesForAnonymousUser(ICustomers pCustomers, SaveCustomerInput p, bool DefaultBillShipAddress)
        {
            ICustomerAddress address = null;
            ListDictionary searchData = new ListDictionary();
            // Override industry duplicate checking, as address table may have multiple addresses
            ICustomerAddress oDuplicateAddress = CustomerHelpers.CheckDuplicateAddress(pCustomers, p);
            if (oDuplicateAddress != null)
            {
                return oDuplicateAddress;  //no need to create new address.
            }
            // The loop ends with break, so only the first SaveAddressInput produces an address and
            // later entries are ignored.
            if (address == null && p.Addresses.Count > 0)
            {
                foreach (SaveAddressInput saveAddress in p.Addresses)   
                {
                    searchData.Add("MasterCustomerId", pCustomers[0].MasterCustomerId);
                    searchData.Add("SubCustomerId", pCustomers[0].SubCustomerId);
                    if (!string.IsNullOrEmpty(saveAddress.CountryCode))
                    {
                        searchData.Add("CountryCode", saveAddress.CountryCode);
                    }
                    if (!string.IsNullOrEmpty(saveAddress.Address1))
                    {
                        searchData.Add("Address1", saveAddress.Address1);
                    }
                    if (!string.IsNullOrEmpty(saveAddress.Address2))
                    {
                        searchData.Add("Address2", saveAddress.Address2);
                    }
                    if (!string.IsNullOrEmpty(saveAddress.Address3))
                    {
                        searchData.Add("Address3", saveAddress.Address3);
                    }
                    if (!string.IsNullOrEmpty(saveAddress.Address4))
                    {
                        searchData.Add("Address4", saveAddress.Address4);
                    }
                    if (!string.IsNullOrEmpty(saveAddress.City))
                    {
                        searchData.Add("City", saveAddress.City);
                    }
                    if (!string.IsNullOrEmpty(saveAddress.PostalCode))
                    {
                        searchData.Add("PostalCode", saveAddress.PostalCode);
                    }
                    if (!string.IsNullOrEmpty(saveAddress.State))
                    {
                        searchData.Add("State", saveAddress.State);
                    }
                    // DefaultBillShipAddress sets both the ship-to and bill-to flags of the new
                    // row to the same value.
                    address = CreateNewAddressForAnonymousUser(pCustomers[0], saveAddress, DefaultBillShipAddress);
                    break;
                }
            }
            return address;
        }

        /// <summary>
        /// Creates a default address detail on the customer and fills it. The type, country and
        /// status strings are turned into code objects through their code lists. Status is set to
        /// GOOD on both the detail and the address, directory listing is turned off, and the label
        /// name comes from the customer. The address is added to pCustomer.Addresses and is
        /// returned, not the detail.
        /// </summary>
        private static ICustomerAddress CreateNewAddressForAnonymousUser(ICustomer pCustomer, SaveAddressInput oAddr, bool DefaultBillShipAddress)
        {
            ICustomerAddressDetail addressDetails;
            ICustomerAddress pcstAddress = null;
            addressDetails = pCustomer.CreateDefaultAddress();
            addressDetails.AddressTypeCode = addressDetails.AddressTypeCode.List[oAddr.AddressTypeCode].ToCodeObject();
            addressDetails.LabelName = pCustomer.LabelName;
            addressDetails.ShipToFlag = DefaultBillShipAddress;
            addressDetails.BillToFlag = DefaultBillShipAddress;
            addressDetails.DirectoryFlag = false;
            addressDetails.AddressStatusCode = addressDetails.AddressStatusCode.List["GOOD"].ToCodeObject();
            pcstAddress = addressDetails.Address;
            pcstAddress.CountryCode = pcstAddress.CountryCode.List[oAddr.CountryCode].ToCodeObject();
            pcstAddress.Address1 = oAddr.Address1;
            pcstAddress.Address2 = oAddr.Address2;
            pcstAddress.Address3 = oAddr.Address3;
            // A null Address4 is stored as an empty string, while Address1 to Address3 are copied
            // as given, null included.
            pcstAddress.Address4 = oAddr.Address4 == null ? "" : oAddr.Address4;
            pcstAddress.AddressStatusCode = pcstAddress.AddressStatusCode.List["GOOD"].ToCodeObject();
            pcstAddress.City = oAddr.City;
            pcstAddress.IsAddressValidationAutoRespond = true;
            pcstAddress.State = oAddr.State;
            pcstAddress.PostalCode = oAddr.PostalCode;
            // A null OverrideAddressValidation counts as false, so the address is marked validated
            // only when the caller sends true.
            pcstAddress.IsAddressValidated = oAddr.OverrideAddressValidation.GetValueOrDefault(false);
            pCustomer.Addresses.Add(pcstAddress);
            return pcstAddress;
        }
        #endregion
        #region Handle Addresses
        /// <summary>
        /// For each input address, decides whether to edit the stored detail row in place or to
        /// create a new row and retire the old one. A new row is created in these cases:
        /// CustomerAddressId is null or 0, or no stored row has that id; the id is listed in
        /// addressesToCopyNew; the address type changes; a linked row is no longer to be linked; or
        /// the row is to be linked to a different owner. The retired row is marked BAD and moved
        /// below the new row in priority.
        /// </summary>
        internal static void HandleAddresses(ICustomer pCustomer, SaveCustomerInput p, List<ICustomerAddressDetail> addressesToCopyNew)
        {
            // Declared outside the loop, but every branch below assigns it before it is used, so
            // no value carries over from the previous address.
            ICustomerAddressDetail addressDetails = null;
            ICustomerAddressDetail oldAddressDetails;
            foreach (SaveAddressInput address in p.Addresses)
            {
                oldAddressDetails = null;
                // An empty array means that no stored row exists; it stays empty when
                // CustomerAddressId is null or 0.
                CALNENIX.API.Core.IBusinessObject[] customerAddressDetails = new CALNENIX.API.Core.IBusinessObject[0];
                if (address.CustomerAddressId.GetValueOrDefault(0) != 0)
                {
                    var addressId = address.CustomerAddressId.GetValueOrDefault(0);
                    // A match in addressesToCopyNew sends the address to the branch at 237, so the
                    // stored row is always replaced, even when nothing else differs.
                    oldAddressDetails = addressesToCopyNew.FirstOrDefault(a => a.CustomerAddressId == addressId);
                    customerAddressDetails = pCustomer.GetAddressDetailArray(address.CustomerAddressId.GetValueOrDefault(0));
                }
                if (customerAddressDetails.Length > 0)
                {
                    if (oldAddressDetails == null)
                    {
                        // Update the address
                        addressDetails = (ICustomerAddressDetail)customerAddressDetails[0];
                        // For example, stored type HOME with input type WORK creates a new row and
                        // retires the HOME row. A linked stored row whose input has
                        // LinkToOwnersAddress null or false is also replaced by a new, unlinked
                        // row.
                        if (addressDetails.AddressTypeCodeString != address.AddressTypeCode ||
                            (addressDetails.IsAddressLinked && !address.LinkToOwnersAddress.GetValueOrDefault()))
                        {
                            addressDetails = pCustomer.CreateDefaultAddress();
                            oldAddressDetails = (ICustomerAddressDetail)customerAddressDetails[0];
                        }
                        else
                        {

                            // If a copy of the row exists, create a new row
                            // Copy of a row, when CustomerCode is BLANK and we link them in the next step
                            if (!address.OwnerMasterCustomer.IsNull() && address.OwnerMasterCustomer.Length > 0 && !address.LinkToOwnersAddress.IsNull())
                            {
                                // Linking to the owner already stored in CompanyMasterCustomer
                                // edits the row in place, while linking to a different owner
                                // creates a new row and retires the old one.
                                if (address.LinkToOwnersAddress == true && addressDetails.CompanyMasterCustomer != address.OwnerMasterCustomer)
                                {
                                    addressDetails = pCustomer.CreateDefaultAddress();
                                    oldAddressDetails = (ICustomerAddressDetail)customerAddressDetails[0];
                                }
                            }
                        }
                    }
                    else
                    {
                        addressDetails = pCustomer.CreateDefaultAddress();
                        oldAddressDetails = (ICustomerAddressDetail)customerAddressDetails[0];
                    }
                }
                else
                {
                    addressDetails = pCustomer.CreateDefaultAddress();
                }
                // Applies only to a new customer that has more than one address detail, and only
                // when this row's PrioritySeq is still 0. For example, if the details have
                // PrioritySeq 0 and 2, the maximum is 2 and this row gets 3.
                if (pCustomer.IsNewObjectFlag)
                {
                    var customerAddresses = pCustomer.AddressDetails;
                    if (customerAddresses.Count > 1 && addressDetails.PrioritySeq == 0)
                    {
                        var maxPriority = (from ICustomerAddressDetail d in customerAddresses select d.PrioritySeq).Max();
                        addressDetails.PrioritySeq = maxPriority + 1;
                    }
                }
                // The new row takes over the old row's bill-to and ship-to flags only when they
                // are set, so a flag already on is never cleared here. It also takes the old
                // PrioritySeq. For example, an old seq of 2 gives the new row 2 and the old row 3.
                // An old seq of 0 gives the new row 1, which is then made primary, and the old row
                // becomes 1.
                if (oldAddressDetails != null)
                {
                    oldAddressDetails.AddressStatusCode = new Code("BAD");
                    oldAddressDetails.ManualBadStatusFlag = true;
                    if (oldAddressDetails.BillToFlag) addressDetails.BillToFlag = oldAddressDetails.BillToFlag;
                    if (oldAddressDetails.ShipToFlag) addressDetails.ShipToFlag = oldAddressDetails.ShipToFlag;
                    addressDetails.PrioritySeq = oldAddressDetails.PrioritySeq; //assign prioritySeq from the exiting address. ( when there is a change in one field) 
                    if (addressDetails.PrioritySeq == 0)
                    {
                        addressDetails.PrioritySeq = 1; //if prioritySeq is 0 then make it to 1 and assign it as primary in case if the exiting record doesn't exists.
                        addressDetails.MakeAddressPrimary();
                    }
                    oldAddressDetails.PrioritySeq = oldAddressDetails.PrioritySeq + 1; // Bad address record with old priority seq + 1
                }
                // When no type is sent, the type stays as stored or as CreateDefaultAddress set
                // it.
                if (!address.AddressTypeCode.IsNull())
                {
                    addressDetails.AddressTypeCodeString = address.AddressTypeCode;
                } // Made optional (by adding If Loop) There may be scenarios where we just want to save country code.

                if (address.PrioritySeq != null)
                {
                    if (address.PrioritySeq == 0 && addressDetails.PrioritySeq != 0)
                    {
                        addressDetails.MakeAddressPrimary();
                        var customerAddresses = pCustomer.AddressDetails;
                        foreach (ICustomerAddressDetail d in customerAddresses)
                        {
                            if (d.PrioritySeq == 0) d.PrioritySeq += 1;
                        }
                    }
                    if (address.PrioritySeq == 0)
                    {
                        // when saving primary address, ShipToFlag and BillToFlag should be ON for this (primary) address
                        address.BillToFlag = true;
                        address.ShipToFlag = true;

                        addressDetails.ShipToFlag = true;
                        addressDetails.BillToFlag = true;                        
                    }
                    addressDetails.PrioritySeq = (Int32)address.PrioritySeq;
                }

                // The country is written only when it is non-blank and differs from the stored
                // value; a blank country leaves the stored one.
                if (!string.IsNullOrWhiteSpace(address.CountryCode) && addressDetails.Address.CountryCodeString != address.CountryCode)
                {
                    addressDetails.Address.CountryCodeString = address.CountryCode;
                }
                if (!string.IsNullOrWhiteSpace(address.County))
                {
                    addressDetails.Address.County = address.County;
                }
               
                if (!address.BillToFlag.IsNull())
                {
                    addressDetails.BillToFlag = address.BillToFlag.Value;
                }
                if (!address.ShipToFlag.IsNull())
                {
                    addressDetails.ShipToFlag = address.ShipToFlag.Value;
                }
                if (!address.JobTitle.IsNull())
                {
                    addressDetails.JobTitle = address.JobTitle;
                }
                if (!address.AttentionLine.IsNull())
                {
                    addressDetails.AttentionLine = address.AttentionLine;
                }
                if (!address.MailStop.IsNull())
                {
                    addressDetails.MailStop = address.MailStop;
                }
                if (!address.LabelName.IsNull())
                {
                    addressDetails.LabelName = address.LabelName;
                }
                if (!address.ConfidentialFlag.IsNull())
                {
                    addressDetails.ConfidentialFlag = address.ConfidentialFlag.Value;
                }
                // This runs after ConfidentialFlag is copied, so any address listed in the
                // directory or the web/mobile directory ends up not confidential, even if the
                // caller sent ConfidentialFlag true.
                if ((address.DirectoryFlag == true && address.DirectoryFlag.HasValue) || (address.WebMobileDirectory == true && address.WebMobileDirectory.HasValue))
                {
                    addressDetails.ConfidentialFlag = false;
                }
                if (!address.DirectoryFlag.IsNull())
                {
                    addressDetails.DirectoryFlag = address.DirectoryFlag.Value;
                }
                if (!address.WebMobileDirectory.IsNull())
                {
                    addressDetails.WebMobileDirectory = address.WebMobileDirectory.Value;
                }
                if (!address.SeasonalStartDate.IsNull())
                {
                    addressDetails.SeasonalStartDate = address.SeasonalStartDate.Value;
                }
                if (!address.SeasonalEndDate.IsNull())
                {
                    addressDetails.SeasonalEndDate = address.SeasonalEndDate.Value;
                }
                if (!address.RecurFlag.IsNull())
                {
                    addressDetails.RecurFlag = address.RecurFlag.Value;
                }
                // Linking requires a non-empty owner id and LinkToOwnersAddress true. The company
                // fields are set before the input is validated, so they are already on the row
                // when BusinessException is thrown. Convert.ToInt32 turns a null OwnerSubCustomer
                // into 0.
                if (!address.OwnerMasterCustomer.IsNull() && address.OwnerMasterCustomer.Length > 0 && !address.LinkToOwnersAddress.IsNull() && address.LinkToOwnersAddress == true)
                {
                    // Set LinkedAddress Fields
                    addressDetails.CompanyMasterCustomer = address.OwnerMasterCustomer;
                    addressDetails.CompanySubCustomer = Convert.ToInt32(address.OwnerSubCustomer);
                   
                    // Link the address
                    if (IfDataIsValidForLinkAddresses(address))
                    {
                        addressDetails.LinkAddress(address.OwnerMasterCustomer, Convert.ToInt32(address.OwnerSubCustomer),
                            address.OwnerRecordType,
                            address.OwnerCompanyName, address.OwnerAddressStatusCode,
                            address.OwnerAddressId.Value);
                    }
                    else
                    {
                        throw new BusinessException(@"For Linked Addresses, Owner Customer Id, Owner Record Type, Owner Company Name, Owner Address Status Code, Owner Address Id is required.");
                    } 
                }

                // Runs only when the owner differs from the address's own MasterCustomerId.
                // Relationships are filled, and an Employment relationship with the same owner
                // master and sub id (null sub counts as 0) means nothing more is done. Otherwise,
                // a primary request without linking creates a primary Employment relationship
                // dated at today's server date. A primary request with linking only sets
                // CreateCorporateRelationshipFlag on the row. A non-primary request creates a
                // relationship only when CreateRelationshipRecord is true.
                if (!address.OwnerMasterCustomer.IsNull() && address.OwnerMasterCustomer.Length > 0 && address.OwnerMasterCustomer != address.MasterCustomerId)
                {
                    var setRelationshipAsPrimary = address.SetRelationshipAsPrimary ?? false;
                    var createRelationshipRecord = address.CreateRelationshipRecord ?? false;

                    pCustomer.Relationships.Fill();
                    bool ifEmploymentRelationshipExist = false;
                    foreach (ICustomerRelationship oRelationship in pCustomer.Relationships)
                    {
                        if (oRelationship.RelationshipTypeString == @"Employment")
                        {
                            var ownerSubCustomer = (address.OwnerSubCustomer ?? 0);
                            if (oRelationship.RelatedMasterCustomerId == address.OwnerMasterCustomer && oRelationship.RelatedSubCustomerId == ownerSubCustomer)
                            {
                                ifEmploymentRelationshipExist = true;
                            }
                        }
                    }
                    if (!ifEmploymentRelationshipExist)
                    {
                        if (setRelationshipAsPrimary)
                        {
                            // A null LinkToOwnersAddress is treated like false here.
                            if (address.LinkToOwnersAddress == false || address.LinkToOwnersAddress.IsNull())
                            {
                                var primaryRelation = pCustomer.CreateRelationship(address.OwnerMasterCustomer, address.OwnerSubCustomer ?? 0,
                                    "Employment", "Employee", "Employer", Global.App.ServerDateTime.Date, false);
                                primaryRelation.PrimaryEmployerFlag = true;
                                // We need to override the default 1/1/01 from Business Tier. Even if the value from parameter is null, we want to 
                                // set the value that is passed in via WCF.
                                if (p.RelationshipStartDate != null && p.RelationshipStartDate != DateTime.MinValue)
                                    primaryRelation.BeginDate = p.RelationshipStartDate.Value.Date;
                            }
                            else
                            {
                                addressDetails.CreateCorporateRelationshipFlag = createRelationshipRecord;
                            }
                            
                        }
                        else if (createRelationshipRecord)
                        {
                            var notPrimaryRelation = pCustomer.CreateRelationship(address.OwnerMasterCustomer, address.OwnerSubCustomer ?? 0,
                                "Employment", "Employee", "Employer", Global.App.ServerDateTime.Date, false);
                            notPrimaryRelation.PrimaryEmployerFlag = false;
                            // A supplied RelationshipCode makes the relationship primary and sets
                            // its codes explicitly. Otherwise, it becomes primary only when the
                            // created relationship already has both codes non-blank.
                            if (!string.IsNullOrWhiteSpace(p.RelationshipCode))
                            {
                                notPrimaryRelation.PrimaryEmployerFlag = true;
                                notPrimaryRelation.RelationshipCodeString = p.RelationshipCode;
                                notPrimaryRelation.ReciprocalCodeString = "Employer";
                            }
                            else if (!string.IsNullOrWhiteSpace(notPrimaryRelation.RelationshipCodeString) &&
                                     !string.IsNullOrWhiteSpace(notPrimaryRelation.ReciprocalCodeString))
                            {
                                notPrimaryRelation.PrimaryEmployerFlag = true;
                            }
                            // We need to override the default 1/1/01 from Business Tier. Even if the value from parameter is null, we want to 
                            // set the value that is passed in via WCF.
                            if (p.RelationshipStartDate != null && p.RelationshipStartDate != DateTime.MinValue) 
                                notPrimaryRelation.BeginDate = p.RelationshipStartDate.Value.Date;
                        }
                    }
                }

                // Company name and address lines are written only for unlinked rows. A linked row
                // keeps the values it already has or those LinkAddress gave it, and any lines in
                // the input are ignored.
                if (!addressDetails.IsAddressLinked)  // if not linked set these fields
                {
                    if (!address.CompanyName.IsNull())
                    {
                        addressDetails.CompanyName = address.CompanyName;
                    }
                    if (!address.Address1.IsNull())
                    {
                        addressDetails.Address.Address1 = address.Address1;
                    }
                    if (!address.Address2.IsNull())
                    {
                        addressDetails.Address.Address2 = address.Address2;
                    }
                    if (!address.Address3.IsNull())
                    {
                        addressDetails.Address.Address3 = address.Address3;
                    }
                    if (!address.Address4.IsNull())
                    {
                        addressDetails.Address.Address4 = address.Address4;
                    }
                    if (!address.City.IsNull())
                    {
                        addressDetails.Address.City = address.City;
                    }
                    if (!address.State.IsNull())
                    {
                        addressDetails.Address.State = address.State;
                    }
                    if (!address.PostalCode.IsNull())
                    {
                        addressDetails.Address.PostalCode = address.PostalCode;
                    }
                }

                // Only true changes the validated state; false or null leaves an existing row's
                // IsAddressValidated as stored.
                if (address.OverrideAddressValidation.HasValue && address.OverrideAddressValidation == true)
                {
                    addressDetails.Address.IsAddressValidated = true;
                }
                addressDetails.Address.IsAddressValidationAutoRespond = true; // always set this to true. We dont have field to set dynamically.

                // Only the exact, case-sensitive value "BAD" is acted on; any other status string
                // is not applied by this method.
                if (address.AddressStatusCode == "BAD")
                {
                    addressDetails.MakeAddressBad();
                }
            }
        }


        /// <summary>
        /// Returns true only when all six values are present: LinkToOwnersAddress is true,
        /// OwnerAddressId is non-null and non-zero, OwnerAddressStatusCode, OwnerMasterCustomer and
        /// OwnerRecordType are non-empty, and OwnerSubCustomer is non-null.
        /// </summary>
        internal static bool IfDataIsValidForLinkAddresses(SaveAddressInput pAddr)
        {
            bool ifDataIsValidForLinkAddresses = false;

            // If all input fields are there
            if (!pAddr.LinkToOwnersAddress.IsNull() && pAddr.LinkToOwnersAddress == true &&
                    !pAddr.OwnerAddressId.IsNull() && pAddr.OwnerAddressId != 0 &&
                    !string.IsNullOrEmpty(pAddr.OwnerAddressStatusCode) &&
                    !string.IsNullOrEmpty(pAddr.OwnerMasterCustomer) &&
                    !pAddr.OwnerSubCustomer.IsNull() &&
                    !string.IsNullOrEmpty(pAddr.OwnerRecordType))
            {
                ifDataIsValidForLinkAddresses = true;
            }

            return ifDataIsValidForLinkAddresses;
        }
        #endregion
        #region Handle Communication
        /// <summary>
        /// Handle the Communication
        /// </summary>
        internal static void HandleCommunication(ICustomer oCustomer, SaveCustomerInput CustomerParams)
        {
            ICustomerCommunication oCustomerCommunication;

            // Each input item appends a new row through AddNew; stored communications are never
            // matched or updated, so sending the same phone twice adds two rows. Type and location
            // codes are always assigned, even when null, while every other field is copied only
            // when it is not null.
            foreach (CusCommunicationInput item in CustomerParams.Communication)
            {
                oCustomerCommunication = oCustomer.Communications.AddNew();
                oCustomerCommunication.CommTypeCodeString = item.CommTypeCode;
                oCustomerCommunication.CommLocationCodeString = item.CommLocationCode;
                if (!item.ActiveFlag.IsNull())
                {
                    oCustomerCommunication.ActiveFlag = item.ActiveFlag.Value;
                }
                if (!item.Comments.IsNull())
                {
                    oCustomerCommunication.Comments = item.Comments;
                }
                if (!item.CountryCode.IsNull())
                {
                    oCustomerCommunication.CountryCode = item.CountryCode;
                }
                if (!item.DoNotCallDate.IsNull())
                {
                    oCustomerCommunication.DoNotCallDate = item.DoNotCallDate.Value;
                }
                if (!item.DoNotCallFlag.IsNull())
                {
                    oCustomerCommunication.DoNotCallFlag = item.DoNotCallFlag.Value;
                }
                if (!item.PhoneAreaCode.IsNull())
                {
                    oCustomerCommunication.PhoneAreaCode = item.PhoneAreaCode;
                }
                if (!item.PhoneCountryCode.IsNull())
                {
                    oCustomerCommunication.PhoneCountryCode = item.PhoneCountryCode;
                }
                if (!item.PhoneExtension.IsNull())
                {
                    oCustomerCommunication.PhoneExtension = item.PhoneExtension;
                }
                if (!item.PhoneNumber.IsNull())
                {
                    oCustomerCommunication.PhoneNumber = item.PhoneNumber;
                }
                if (!item.FormattedPhoneAddress.IsNull())
                {
                    oCustomerCommunication.FormattedPhoneAddress = item.FormattedPhoneAddress;
                }
                if (!item.PrimaryFlag.IsNull())
                {
                    oCustomerCommunication.PrimaryFlag = item.PrimaryFlag.Value;
                }
                if (!item.PublishFlag.IsNull())
                {
                    oCustomerCommunication.PublishFlag = item.PublishFlag.Value;
                }
                if (!item.UseForDigitalSubscriptionFlag.IsNull())
                {
                    oCustomerCommunication.UseForDigitalSubscriptionFlag = item.UseForDigitalSubscriptionFlag.Value;
                }
            }
        }
        #endregion
        #region check PassWord Strength
        /// <summary>
        /// Returns normally for an acceptable password and throws BusinessException with a message
        /// otherwise. With a configured regex, the password must match it; Regex.IsMatch finds a
        /// match anywhere unless the pattern is anchored, and throws ArgumentNullException for a
        /// null password. A failure uses the configured error message, or the built-in text when
        /// none is configured.
        /// </summary>
        internal static void checkPasswordStrength(string password)
        {
            bool IsNewPasswordAcceptable = false;
            string strErrorMessage = String.Empty;
            string regexPassword = String.Empty;

            regexPassword = ConfigHelper.SSOPasswordStrengthRegularExpression;

            if (!string.IsNullOrEmpty(regexPassword))
            {
                IsNewPasswordAcceptable = Regex.IsMatch(password, regexPassword);

                if (!IsNewPasswordAcceptable)
                {
                    strErrorMessage = ConfigHelper.SSOPasswordStrengthErrorMessage;

                    if (string.IsNullOrEmpty(strErrorMessage))
                    {
                        strErrorMessage = "Password must be six or more characters and have at least one numeral and alpha character.";
                    }                    
                }               
            }
            else
            {
                // Without a regex, the SSO service judges the password using the vendor
                // credentials. Any non-empty string it returns counts as a rejection and becomes
                // the exception message.
                strErrorMessage = SvcSSOClient.Current.SSOCustomerPasswordIsStrong(SvcSSOClient.GetVendorUsername(), SvcSSOClient.GetVendorPassword(), password);
                IsNewPasswordAcceptable = string.IsNullOrEmpty(strErrorMessage);
            }

            if (!IsNewPasswordAcceptable)
            {
                throw new BusinessException(strErrorMessage);
            }
        }
        #endregion
        #region SaveCustomer
        /// <summary>
        /// A first Save that succeeds returns IsCustomerSaved true with nothing else set. A failure
        /// on a collection with more than one customer returns false without a retry. With one
        /// customer, the result depends on whether a DuplicateCustomerMatchesFoundIssue was raised.
        /// Without that issue, default responses are applied and Save is tried once more. With it,
        /// the service's configured default response and SaveDuplicateCustomer decide between
        /// reporting the duplicate and retrying.
        /// </summary>
        internal static CustomerSaveResult SaveCustomer(ICustomers oCustomers, SaveCustomerInput oCusParams)
        {
            bool retSave = true;
            bool hasDuplicates = false;
            bool hasSingleDuplicate = false;
            bool duplicateHasSSO = false;
            bool alertDuplicateCustomerToContinue = false;
            string emailOfDuplicateCustomer = String.Empty;
            if (!oCustomers.Save())
            {
                if (oCustomers.Count == 1)
                {
                    string keyValue = DuplicateCustomerMatchesFoundIssue.GetKey(oCustomers[0]);
                    bool ifSaveCanProceed = false;
                    string firstCustomerId = string.Empty;
                    if (!string.IsNullOrEmpty(keyValue) && oCustomers.ValidationIssues.Contains(keyValue))
                    {
                        DuplicateCustomerMatchesFoundIssue issue = (DuplicateCustomerMatchesFoundIssue)oCustomers.ValidationIssues[keyValue];
                        hasSingleDuplicate = issue.DuplicatesCount == 1;
                        firstCustomerId = issue.FirstCustomer;
                        var oModuleInfo = Global.get_ServiceInformation("Milerel.DataServices.EF.Model.OBNORA");
                        var oValidationIssues = oModuleInfo.ValidationIssues.Where(oVi => oVi.Name.Equals("DuplicateCustomerMatchesFoundIssue")).ToList();
                        // && binds tighter than ||, so the test reads (response is not "Yes") or
                        // (response is "Yes" and SaveDuplicateCustomer is false). A null
                        // SaveDuplicateCustomer counts as true. A response of "No" always reports
                        // the duplicate. "Yes" with null or true retries the save, and "Yes" with
                        // false reports it. No configured issue retries.
                        if( oValidationIssues.Count > 0
                            && oValidationIssues[0] != null
                            && !oValidationIssues[0].DefaultResponse.Equals("Yes")
                            || oValidationIssues.Count > 0
                            && oValidationIssues[0] != null
                            && oValidationIssues[0].DefaultResponse.Equals("Yes")
                            && !oCusParams.SaveDuplicateCustomer.GetValueOrDefault(true))
                        {
                            // validation messages are set via API Profile parameters. only pass messages to client when
                            // 1. verification is not handled by WCF service - saveCustomer called without SaveDuplicateCustomer param 
                            // 2. SaveDuplicateCustomer param is FALSE (pass error messages)
                            // 3. verification handled by WCF service and SaveDuplicateCustomer param is TRUE (overide set off the WCF service level)
                            hasDuplicates = true;
                            retSave = false; 
                            // This can be true only in the "Yes" plus SaveDuplicateCustomer false
                            // case, because the other case has a response that is not "Yes".
                            alertDuplicateCustomerToContinue = oValidationIssues.Count > 0
                            && oValidationIssues[0] != null
                            && oValidationIssues[0].DefaultResponse.Equals("Yes");
                            // FirstCustomer is read as "master-sub"; for example, "000123-0" fills
                            // master "000123" with sub 0. A sub part that is not numeric makes
                            // Convert.ToInt32 throw FormatException.
                            if (hasSingleDuplicate && !String.IsNullOrEmpty(firstCustomerId))
                            {
                                var customerData = firstCustomerId.Split("-".ToCharArray());
                                ICustomers duplicateCustomers =
                                    (ICustomers)
                                    Global.GetCollection(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId, CALNENIX.Enumerations.NamespaceEnum.Customers, "Customers");
                                if (customerData.Length >= 2 && duplicateCustomers != null)
                                {
                                    duplicateCustomers.Fill(customerData[0], Convert.ToInt32(customerData[1]));
                                    if (duplicateCustomers.Count == 1)
                                    {
                                        ICustomer duplicatCustomer = duplicateCustomers[0];
                                        emailOfDuplicateCustomer = duplicatCustomer.PrimaryEmailAddress;
                                        SSOCustomerResult sOcustomerResult = duplicatCustomer.GetSSOLoginManager().GetSSOCustomerRecordByVendorCustomerId(
                                            duplicatCustomer.MasterCustomerId, duplicatCustomer.SubCustomerId);
                                        // Switching the ids changes only the unsaved in-memory
                                        // customer; this branch leaves retSave false, so nothing
                                        // is saved with the new ids.
                                        if (sOcustomerResult.UserExists)
                                        {
                                            duplicateHasSSO = true;
                                            //set the same master customer and sub customer to the selected duplicate customer values, so that when passed during the login, we will be able to log in using the ssousercustomer api.
                                            oCustomers[0].MasterCustomerId = customerData[0];
                                            oCustomers[0].SubCustomerId = Convert.ToInt32(customerData[1]);
                                        }
                                    }
                                }
                            }
                        }
                        else
                        {
                            ifSaveCanProceed = true;
                        }
                    }
                    else
                    {
                        ifSaveCanProceed = true;
                    }
                    if (ifSaveCanProceed)
                    {
                        //Validation issues are not properly piped servicer level
                        ValidationHelpers.SetDefaultResponses(oCustomers.ValidationIssues);
                        // The result of this second Save is final; a second failure is returned as
                        // not saved, without duplicate details.
                        retSave = oCustomers.Save();
                    }
                }
            }
            // Fields beyond IsCustomerSaved are set only on failure, each level depending on the
            // one before: duplicates, then a single duplicate, then SSO, then the email.
            CustomerSaveResult result = new CustomerSaveResult();

            result.IsCustomerSaved = retSave;
            if (!retSave)
            {
                result.AlertDuplicateCustomerToContinue = alertDuplicateCustomerToContinue;
                result.HasDuplicates = hasDuplicates;
                if (hasDuplicates)
                {
                    result.HasSingleDuplicate = hasSingleDuplicate;
                    if (hasSingleDuplicate)
                    {
                        result.DoesDuplicateHasSSO = duplicateHasSSO;
                        if (duplicateHasSSO)
                        {
                            result.EmailOfDuplicateCustomer = emailOfDuplicateCustomer;
                        }
                    }
                }
            }
            return result;
        }
        #endregion
        #region Check duplicate Address
        /// <summary>
        /// Builds a match key from the trimmed first 3 characters of Address1, City, State,
        /// CountryCode and the first 5 characters of PostalCode. The same key is built for each
        /// stored address of pCustomers[0], and the two are compared without regard to case. The
        /// first stored address that matches is returned, or null when none does. For example, "123
        /// Main St", "Springfield", "IL", "US", "62704-1234" gives "123SpringfieldILUS62704". Empty
        /// input fields add nothing to the key.
        /// </summary>
        internal static ICustomerAddress CheckDuplicateAddress(ICustomers pCustomers, SaveCustomerInput p)
        {
            string addressStoreData;
            StringBuilder addressBuilder = new StringBuilder();
            foreach (SaveAddressInput saveAddress in p.Addresses)
            {
                if (!string.IsNullOrEmpty(saveAddress.Address1))
                {
                    if (saveAddress.Address1.Length >= 3)
                    {
                        // Trim runs after Substring, so an Address1 of " 12 Oak" gives "12" and
                        // not "12 ".
                        addressBuilder.Append(saveAddress.Address1.Substring(0, 3).Trim());
                    }
                    else
                    {
                        addressBuilder.Append(saveAddress.Address1.Trim());
                    }
                }
                if (!string.IsNullOrEmpty(saveAddress.City))
                {
                    addressBuilder.Append(saveAddress.City.Trim());
                }
                if (!string.IsNullOrEmpty(saveAddress.State))
                {
                    addressBuilder.Append(saveAddress.State.Trim());
                }
                if (!string.IsNullOrEmpty(saveAddress.CountryCode))
                {
                    addressBuilder.Append(saveAddress.CountryCode.Trim());
                }
                if (!string.IsNullOrEmpty(saveAddress.PostalCode))
                {
                    if (saveAddress.PostalCode.Length >= 5)
                    {
                        addressBuilder.Append(saveAddress.PostalCode.Substring(0, 5).Trim());
                    }
                    else
                    {
                        addressBuilder.Append(saveAddress.PostalCode.Trim());
                    }
                }
                // Each stored address is reduced the same way: first 5 characters of its postal
                // code, first 3 of Address1, plus trimmed city, state and country code.
                foreach (ICustomerAddress address in pCustomers[0].Addresses)
                {
                    string postalCode = String.Empty;
                    string addr1 = String.Empty;
                    if (!string.IsNullOrEmpty(address.PostalCode))
                    {
                        if (address.PostalCode.Length >= 5)
                        {
                            postalCode = address.PostalCode.Substring(0, 5).Trim();
                        }
                        else
                        {
                            postalCode = address.PostalCode.Trim();
                        }
                    }
                    if (!string.IsNullOrEmpty(address.Address1))
                    {
                        if (address.Address1.Length >= 3)
                        {
                            addr1 = address.Address1.Substring(0, 3).Trim();
                        }
                        else
                        {
                            addr1 = address.Address1.Trim();
                        }
                    }
                    addressStoreData = addr1 + address.City.Trim() + address.State.Trim() + address.CountryCodeString.Trim() + postalCode;
                    if (addressBuilder.ToString().ToLower() == addressStoreData.ToLower())
                    {
                        return address;
                    }
                }
            }
            return null;
        }
        #endregion
    }
}

/*
 * Builds and saves customer records in the CALNENIX customer API from a save input.
 * BuildCustomerObject loads an existing customer by master and sub id, or adds a new one, and
 * passes it through HandleCustomers, HandleAddresses and HandleCommunication. The collection comes
 * back unsaved, and SaveCustomer saves it afterwards, reacting to a duplicate-customer validation
 * issue. For the anonymous-user path, CheckAndCreateAddressesForAnonymousUser reuses a matching
 * existing address (via CheckDuplicateAddress) or creates one from the first input address.
 * checkPasswordStrength stands alone and raises a BusinessException when a password fails the
 * configured regular expression or the SSO service check.
 */
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Linq;
using System.Text;
using Milerel.DataServices.Common.CodeTable;
using Milerel.DataServices.Common.ExtensionMethods;
using Milerel.DataServices.Common.ServiceInfoDefinition;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.ServiceClient.WcfClients;
using CALNENIX.API.Base.CustomerInfo;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Core;
using CALNENIX.Enumerations;
using System.Text.RegularExpressions;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Builds CALNENIX customer objects from save inputs and saves them, with duplicate handling for
    /// customers and addresses and a password strength check.
    /// </summary>
    internal static class CustomerHelpers
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        #region BuildCustomerObject
        /// <summary>
        /// Returns the customers collection with one customer at index 0, filled from the store
        /// when MasterCustomerId is given and created otherwise. addressesToCopyNew holds address
        /// details cached from earlier saves, and HandleAddresses looks entries up in it by
        /// CustomerAddressId. Nothing is saved here; pass the result to SaveCustomer.
        /// </summary>
        internal static ICustomers BuildCustomerObject(SaveCustomerInput oCusParams, string RecordType, List<ICustomerAddressDetail> addressesToCopyNew = null)
        {
            // A null list is replaced by an empty one so HandleAddresses can call FirstOrDefault
            // on it without a null check.
            if (addressesToCopyNew == null)
            {
                addressesToCopyNew = new List<ICustomerAddressDetail>();
            }
            string UserName = ConfigHelper.DefaultOrganizationId;
            string RoleName = ConfigHelper.DefaultOrganizationUnitId;
            if (oCusParams == null)
            {
                throw new RuntimeException("Save Individual Customer Input is empty");
            }
            // Every collection in this class is requested with the configured default organization
            // and organization unit, not with values from the input.
            ICustomers oCustomers = (ICustomers)Global.GetCollection(UserName, RoleName, NamespaceEnum.CustomerInfo, "Customers");

            if (!string.IsNullOrEmpty(oCusParams.MasterCustomerId))
            {
                // A missing SubCustomerId is read as 0, so a master id on its own loads
                // sub-customer 0.
                oCustomers.Fill(oCusParams.MasterCustomerId, oCusParams.SubCustomerId.GetValueOrDefault(0));
            }

            // If Fill found nothing, or no master id was supplied, AddNew creates the customer
            // that the rest of the method edits.
            ICustomer pCustomer = (oCustomers.Count > 0) ? oCustomers[0] : oCustomers.AddNew();

            // Customer-level fields are skipped only when the caller asks for an address and
            // communication update on an existing customer. A new customer always gets its record
            // type, source code and customer fields, whatever the flag says.
            if (!(oCusParams.SaveAddressCommunicationOnly ?? false) || pCustomer.IsNewObjectFlag)
            {
                oCustomers[0].SSONewCustomerChoosePassword = false;

                pCustomer.RecordType = RecordType;
                IApplicationParameters oAppParamCollection = (IApplicationParameters)Global.GetCollection(UserName, RoleName, NamespaceEnum.ApplicationInfo, "ApplicationParameters");
                // Reads application parameter CUS / WEB_NEW_CUSTOMER_SOURCE_CODE to use as the
                // customer's original source code.
                oAppParamCollection.Fill("CUS", "WEB_NEW_CUSTOMER_SOURCE_CODE");

                // The parameter is applied only when it is non-blank and also appears as an entry
                // in the OriginalSourceCode code list. Otherwise the customer keeps its current
                // source code.
                if (oAppParamCollection.Count > 0 && !string.IsNullOrWhiteSpace(oAppParamCollection[0].ParameterValue) && !oAppParamCollection[0].ParameterValue.IsNull() && !(pCustomer.OriginalSourceCode.List[oAppParamCollection[0].ParameterValue]).IsNull())
                    pCustomer.OriginalSourceCodeString = oAppParamCollection[0].ParameterValue;

                if (!string.IsNullOrEmpty(oCusParams.CustomerClassCode))
                {
                    pCustomer.CustomerClassCodeString = oCusParams.CustomerClassCode;
                }

                // Handle Customer parameters
                HandleCustomers(pCustomer, oCusParams);
            }

            // Handle Address/Addresses
            HandleAddresses(pCustomer, oCusParams, addressesToCopyNew);

            // Handle Communication/Communications
            HandleCommunication(pCustomer, oCusParams);

            // The whole collection is returned, not pCustomer, because SaveCustomer saves and
            // inspects validation issues at collection level.
            return oCustomers;
        }
        #endregion

        #region HandleCustomers
        /// <summary>
        /// Copies name, web credentials and SSO token from the input only when each value is not
        /// null, so an omitted field leaves the stored value unchanged. Customer class is the
        /// exception and is decided on every call.
        /// </summary>
        internal static void HandleCustomers(
            ICustomer pCustomer, SaveCustomerInput p)
        {
            if (!p.FirstName.IsNull())
            {
                pCustomer.FirstName = p.FirstName;
            }

            if (!p.LastName.IsNull())
            {
                pCustomer.LastName = p.LastName;
            }

            if (string.IsNullOrEmpty(p.CustomerClassCode))
            {
                if (pCustomer.RecordType == "I") // Set CustomerClassCode = "INDIV" when RecordType = "Individual" And "" is passed into CustomerCustomerClassCode
                {
                    pCustomer.CustomerClassCodeString = "INDIV";
                }

                if (pCustomer.RecordType == "C")
                {
                    pCustomer.CustomerClassCodeString = "COMPANY"; // Set CustomerClassCode = "COMPANY" when RecordType = "Company" And "" is passed into CustomerCustomerClassCode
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

        /// <summary>
        /// Returns an existing customer address that matches the input by CheckDuplicateAddress's
        /// key, or otherwise a newly created address built from an input address. It returns null
        /// when there is no match and the input has no addresses. DefaultBillShipAddress becomes
        /// both the bill-to and the ship-to flag of a new address.
        /// </summary>
        internal static ICustomerAddress CheckAndCreateAddressesForAnonymousUser(ICustomers pCustomers, SaveCustomerInput p,bool DefaultBillShipAddress)
        {
            ICustomerAddress pNewAddress = null;
            ListDictionary AddressInput = new ListDictionary();
            // The duplicate search looks at pCustomers[0] only, so the collection must already
            // hold the customer.
            ICustomerAddress pDuplicateAddress = CheckDuplicateAddress(pCustomers, p);
            if (pDuplicateAddress != null)
            {
                pNewAddress = pDuplicateAddress;
            }
            if (pNewAddress == null && p.Addresses.Count > 0)
            {
                SaveAddressInput oAddresses = new SaveAddressInput();
                // The loop returns during its first pass, so only the first entry of p.Addresses
                // is ever turned into a new address.
                foreach (SaveAddressInput p2 in p.Addresses)
                {
                    AddressInput.Add("MasterCustomerId", pCustomers[0].MasterCustomerId);
                    AddressInput.Add("SubCustomerId", pCustomers[0].SubCustomerId);
                    if (!string.IsNullOrEmpty(p2.CountryCode))
                    {
                        AddressInput.Add("CountryCode", p2.CountryCode);
                    }
                    if (!string.IsNullOrEmpty(p2.Address1))
                    {
                        AddressInput.Add("Address1", p2.Address1);
                    }
                    if (!string.IsNullOrEmpty(p2.Address2))
                    {
                        AddressInput.Add("Address2", p2.Address2);
                    }
                    if (!string.IsNullOrEmpty(p2.Address3))
                    {
                        AddressInput.Add("Address3", p2.Address3);
                    }
                    if (!string.IsNullOrEmpty(p2.Address4))
                    {
                        AddressInput.Add("Address4", p2.Address4);
                    }
                    if (!string.IsNullOrEmpty(p2.City))
                    {
                        AddressInput.Add("City", p2.City);
                    }
                    if (!string.IsNullOrEmpty(p2.PostalCode))
                    {
                        AddressInput.Add("PostalCode", p2.PostalCode);
                    }
                    if (!string.IsNullOrEmpty(p2.State))
                    {
                        AddressInput.Add("State", p2.State);
                    }
                    pNewAddress = CreateNewAddressForAnonymousUser(pCustomers[0], p2, DefaultBillShipAddress);
                    return pNewAddress;
                }
            }
            return pNewAddress;
        }

        /// <summary>
        /// Starts from the customer's default address detail and fills it from the input. Code
        /// fields are resolved through each field's code list, and both the detail and the address
        /// get status GOOD. The address is then added to the customer's Addresses collection and
        /// returned.
        /// </summary>
        private static ICustomerAddress CreateNewAddressForAnonymousUser(ICustomer pCustomer, SaveAddressInput oAddr, bool DefaultBillShipAddress)
        {
            ICustomerAddressDetail pNewAddressDetail;
            ICustomerAddress pNewAddress = null;
            pNewAddressDetail = pCustomer.CreateDefaultAddress();
            // The address type and country codes are looked up by the input strings in the code
            // lists, so the input must carry codes that exist in those lists.
            pNewAddressDetail.AddressTypeCode = pNewAddressDetail.AddressTypeCode.List[oAddr.AddressTypeCode].ToCodeObject();
            pNewAddressDetail.LabelName = pCustomer.LabelName;
            pNewAddressDetail.ShipToFlag = DefaultBillShipAddress;
            pNewAddressDetail.BillToFlag = DefaultBillShipAddress;
            // Addresses created on this path are kept out of the directory.
            pNewAddressDetail.DirectoryFlag = false;
            pNewAddressDetail.AddressStatusCode = pNewAddressDetail.AddressStatusCode.List["GOOD"].ToCodeObject();
            pNewAddress = pNewAddressDetail.Address;
            pNewAddress.CountryCode = pNewAddress.CountryCode.List[oAddr.CountryCode].ToCodeObject();
            pNewAddress.Address1 = oAddr.Address1;
            pNewAddress.Address2 = oAddr.Address2;
            pNewAddress.Address3 = oAddr.Address3;
            // A null Address4 is stored as an empty string. The other address lines are copied as
            // they arrive.
            pNewAddress.Address4 = (oAddr.Address4 == null) ? "" : oAddr.Address4;
            pNewAddress.AddressStatusCode = pNewAddress.AddressStatusCode.List["GOOD"].ToCodeObject();
            pNewAddress.City = oAddr.City;
            pNewAddress.IsAddressValidationAutoRespond = true;
            pNewAddress.State = oAddr.State;
            pNewAddress.PostalCode = oAddr.PostalCode;
            // The address counts as validated only when the caller explicitly overrides
            // validation. A null override is treated as false.
            pNewAddress.IsAddressValidated = oAddr.OverrideAddressValidation.GetValueOrDefault(false);
            pCustomer.Addresses.Add(pNewAddress);
            return pNewAddress;
        }

        #region HandleAddresses
        /// <summary>
        /// Applies each input address to the customer, either editing an existing address detail in
        /// place or creating a new one. When a new detail replaces an existing one, the old detail
        /// is marked BAD and its bill, ship and priority settings move to the new one. It also
        /// handles priority sequence, directory and confidentiality flags, linking to an owner
        /// company's address, and creating an Employment relationship with the owner.
        /// </summary>
        internal static void HandleAddresses(ICustomer pCustomer, SaveCustomerInput p, List<ICustomerAddressDetail> addressesToCopyNew)
        {
            ICustomerAddressDetail pNewAddressDetail = null;

            foreach (var oAddr in p.Addresses)
            {
                //this will be the same address that was previously copied from, however we will need to
                //the checks built into this method to write over things like seasonal dates and attention lines just like 
                //UI v5 was capable of
                var previouslyCopiedAddressId = oAddr.CustomerAddressId ?? 0;
                ICustomerAddressDetail previouslyCopiedAddress = null;
                IBusinessObject[] existingCustomerAddressDetails = new IBusinessObject[] { };
                // An id of 0 (or none) means the input describes a brand-new address, so no
                // existing detail is looked up and a default address is created further down.
                if (previouslyCopiedAddressId != 0)
                {
                    //privately cached addresses from previous saves
                    previouslyCopiedAddress = addressesToCopyNew.FirstOrDefault(
                                a => a.CustomerAddressId == previouslyCopiedAddressId);

                    existingCustomerAddressDetails = pCustomer.GetAddressDetailArray(previouslyCopiedAddressId);
                }

                // With an existing detail there are three outcomes. If it sits in the cache from
                // an earlier save, a new detail always replaces it. If it does not, it is edited
                // in place unless its type or link state conflicts with the input.
                if (existingCustomerAddressDetails.Length > 0)
                {
                    if (previouslyCopiedAddress == null)
                    {
                        pNewAddressDetail = (ICustomerAddressDetail)existingCustomerAddressDetails[0];

                        // A new detail replaces the existing one when the address type changes, or
                        // when the existing detail is linked and the input does not ask to stay
                        // linked. For example, an existing HOME detail sent back with type WORK
                        // produces a new WORK detail, and the HOME detail is retired.
                        if (!(pNewAddressDetail.AddressTypeCodeString == oAddr.AddressTypeCode) || (pNewAddressDetail.IsAddressLinked && !(oAddr.LinkToOwnersAddress ?? false))) // Same address or link, add
                        {
                            pNewAddressDetail = pCustomer.CreateDefaultAddress();
                            previouslyCopiedAddress = (ICustomerAddressDetail)existingCustomerAddressDetails[0];
                        }
                        else
                        {
                            // When the input asks to link to an owner and names one, but the
                            // existing detail belongs to a different company master customer, the
                            // existing detail is retired and a new one is linked instead.
                            if (!((oAddr.OwnerMasterCustomer.IsNull()) || (oAddr.OwnerMasterCustomer.Length == 0) || (oAddr.LinkToOwnersAddress.IsNull())) && (oAddr.LinkToOwnersAddress ?? false))
                            {
                                if (!(pNewAddressDetail.CompanyMasterCustomer == oAddr.OwnerMasterCustomer))
                                {
                                    pNewAddressDetail = pCustomer.CreateDefaultAddress();
                                    previouslyCopiedAddress = (ICustomerAddressDetail)existingCustomerAddressDetails[0];
                                }
                            }
                        }
                    }
                    else
                    {
                        // A cached detail was already copied in an earlier save, so the stored one
                        // is retired and a fresh detail takes over.
                        pNewAddressDetail = pCustomer.CreateDefaultAddress();
                        previouslyCopiedAddress = (ICustomerAddressDetail)existingCustomerAddressDetails[0];
                    }
                }
                else
                {
                    pNewAddressDetail = pCustomer.CreateDefaultAddress();
                }

                if (pCustomer.IsNewObjectFlag)
                {
                    ICustomerAddressDetails pAddrsDetails = pCustomer.AddressDetails;

                    // A new customer's extra address that has no priority is placed after the
                    // others. For example, with details at priorities 0 and 1 and the new one at
                    // 0, the maximum is 1 and the new detail gets 2.
                    if (pAddrsDetails.Count > 1 && pNewAddressDetail.PrioritySeq == 0)
                    {
                        int PrioritySeq = (from pAddrsDetail in pAddrsDetails.Cast<ICustomerAddressDetail>() select pAddrsDetail.PrioritySeq).Max();
                        pNewAddressDetail.PrioritySeq = PrioritySeq + 1;
                    }
                }
                // Retiring the replaced detail: it is marked BAD with the manual bad flag set, and
                // any true bill-to or ship-to flag is carried to the new detail. A false flag is
                // not copied, so the new detail's default stays.
                if (previouslyCopiedAddress != null)
                {
                    previouslyCopiedAddress.AddressStatusCode = new Code("BAD");
                    previouslyCopiedAddress.ManualBadStatusFlag = true;
                    if (previouslyCopiedAddress.BillToFlag)
                    {
                        pNewAddressDetail.BillToFlag = previouslyCopiedAddress.BillToFlag;
                    }
                    if (previouslyCopiedAddress.ShipToFlag)
                    {
                        pNewAddressDetail.ShipToFlag = previouslyCopiedAddress.ShipToFlag;
                    }
                    // The new detail takes over the old priority. If that was 0 (the primary
                    // slot), the new detail gets 1 and is then made primary through
                    // MakeAddressPrimary.
                    pNewAddressDetail.PrioritySeq = previouslyCopiedAddress.PrioritySeq;
                    if (pNewAddressDetail.PrioritySeq == 0)
                    {
                        pNewAddressDetail.PrioritySeq = 1;
                        pNewAddressDetail.MakeAddressPrimary();
                    }
                    // The retired detail moves one step down. For example, an old priority of 2
                    // becomes 3 while the new detail takes 2.
                    previouslyCopiedAddress.PrioritySeq = (previouslyCopiedAddress.PrioritySeq) + 1;
                }

                if (!oAddr.AddressTypeCode.IsNull())
                {
                    pNewAddressDetail.AddressTypeCodeString = oAddr.AddressTypeCode;
                }

                if (oAddr.PrioritySeq != null)
                {
                    // An input priority of 0 asks for this detail to become primary. If the detail
                    // is not already at 0, it is made primary and every detail still at 0 is
                    // pushed to 1, so the input value set below has the slot to itself.
                    if (oAddr.PrioritySeq.Value == 0 && pNewAddressDetail.PrioritySeq != 0)
                    {
                        pNewAddressDetail.MakeAddressPrimary();
                        ICustomerAddressDetails pAddrDetails = pCustomer.AddressDetails;
                        foreach (ICustomerAddressDetail pAddrDetail in pAddrDetails)
                        {
                            if (pAddrDetail.PrioritySeq == 0)
                            {
                                pAddrDetail.PrioritySeq += 1;
                            }
                        }
                    }
                    // The primary address becomes bill-to and ship-to. The flags are also written
                    // back into oAddr so the BillToFlag and ShipToFlag steps below set true again
                    // instead of restoring a false value from the input.
                    if (oAddr.PrioritySeq.Value == 0)
                    {
                        oAddr.BillToFlag = true;
                        oAddr.ShipToFlag = true;
                        pNewAddressDetail.ShipToFlag = true;
                        pNewAddressDetail.BillToFlag = true;
                    }
                    // The input priority is applied last, overriding any priority derived from a
                    // replaced detail or from the new-customer ordering above.
                    pNewAddressDetail.PrioritySeq = (int)oAddr.PrioritySeq.Value;
                }

                // A blank country code leaves the current country unchanged, and an unchanged code
                // is not reassigned.
                if (!string.IsNullOrWhiteSpace(oAddr.CountryCode) && pNewAddressDetail.Address.CountryCodeString != oAddr.CountryCode)
                {
                    pNewAddressDetail.Address.CountryCodeString = oAddr.CountryCode;
                }

                if (!string.IsNullOrWhiteSpace(oAddr.County))
                {
                    pNewAddressDetail.Address.County = oAddr.County;
                }

                if (!(oAddr.BillToFlag.IsNull()))
                {
                    pNewAddressDetail.BillToFlag = oAddr.BillToFlag.Value;
                }

                if (!(oAddr.ShipToFlag.IsNull()))
                {
                    pNewAddressDetail.ShipToFlag = oAddr.ShipToFlag.Value;
                }

                if (!oAddr.JobTitle.IsNull())
                {
                    pNewAddressDetail.JobTitle = oAddr.JobTitle;
                }

                if (!oAddr.AttentionLine.IsNull())
                {
                    pNewAddressDetail.AttentionLine = oAddr.AttentionLine;
                }

                if (!oAddr.MailStop.IsNull())
                {
                    pNewAddressDetail.MailStop = oAddr.MailStop;
                }

                if (!oAddr.LabelName.IsNull())
                {
                    pNewAddressDetail.LabelName = oAddr.LabelName;
                }

                if (!(oAddr.ConfidentialFlag.IsNull()))
                {
                    pNewAddressDetail.ConfidentialFlag = oAddr.ConfidentialFlag.Value;
                }
                // Placing the address in the directory or the web/mobile directory forces it to be
                // non-confidential. Because this runs after the ConfidentialFlag step, it wins
                // over a true confidential value in the same input.
                if ((oAddr.DirectoryFlag ?? false) || (oAddr.WebMobileDirectory ?? false))
                {
                    pNewAddressDetail.ConfidentialFlag = false;
                }

                if (!(oAddr.DirectoryFlag.IsNull()))
                {
                    pNewAddressDetail.DirectoryFlag = oAddr.DirectoryFlag.Value;
                }

                if (!(oAddr.WebMobileDirectory.IsNull()))
                {
                    pNewAddressDetail.WebMobileDirectory = oAddr.WebMobileDirectory.Value;
                }


                if (!(oAddr.SeasonalStartDate.IsNull()))
                {
                    pNewAddressDetail.SeasonalStartDate = oAddr.SeasonalStartDate.Value;
                }

                if (!(oAddr.SeasonalEndDate.IsNull()))
                {
                    pNewAddressDetail.SeasonalEndDate = oAddr.SeasonalEndDate.Value;
                }

                if (!(oAddr.RecurFlag.IsNull()))
                {
                    pNewAddressDetail.RecurFlag = oAddr.RecurFlag.Value;
                }

                // Linking needs a non-empty owner master customer and LinkToOwnersAddress set to
                // true. The company ids are set first, and LinkAddress runs only once the
                // remaining owner fields pass IfDataIsValidForLinkAddresses.
                if (!(oAddr.OwnerMasterCustomer.IsNull()) && oAddr.OwnerMasterCustomer.Length > 0 && !(oAddr.LinkToOwnersAddress.IsNull()) && (oAddr.LinkToOwnersAddress ?? false))
                {
                    pNewAddressDetail.CompanyMasterCustomer = oAddr.OwnerMasterCustomer;
                    pNewAddressDetail.CompanySubCustomer = Convert.ToInt32(oAddr.OwnerSubCustomer);
                    if (IfDataIsValidForLinkAddresses(oAddr))
                    {
                        pNewAddressDetail.LinkAddress(oAddr.OwnerMasterCustomer, Convert.ToInt32(oAddr.OwnerSubCustomer), oAddr.OwnerRecordType, oAddr.OwnerCompanyName, oAddr.OwnerAddressStatusCode, (long)oAddr.OwnerAddressId);
                    }
                    else
                    {
                        // Incomplete owner data for a link request stops the whole save with a
                        // BusinessException; addresses earlier in the list keep the changes
                        // already applied to them.
                        throw new BusinessException("For Linked Addresses, Owner Customer Id, Owner Record Type, Owner Company Name, Owner Address Status Code, Owner Address Id is required.");
                    }
                }


                // A relationship is considered only when the owner differs from the address's own
                // master customer id. This test does not require linking, so an owner on an
                // unlinked address can still lead to an Employment relationship.
                if (!oAddr.OwnerMasterCustomer.IsNull() && oAddr.OwnerMasterCustomer.Length > 0 && oAddr.OwnerMasterCustomer != oAddr.MasterCustomerId)
                {
                    bool setRelationshipAsPrimaryFlag = oAddr.SetRelationshipAsPrimary ?? false;
                    bool createRelationshipRecord = oAddr.CreateRelationshipRecord ?? false;


                    // Relationships are loaded before scanning so that an existing Employment
                    // relationship to the same owner, matched by master id and by sub id (0 when
                    // missing), prevents a second one.
                    pCustomer.Relationships.Fill();

                    bool isSameRelationShipFound = false;
                    foreach (ICustomerRelationship oRelationship in pCustomer.Relationships)
                    {
                        if (oRelationship.RelationshipTypeString == "Employment")
                        {
                            int subCustomerId = oAddr.OwnerSubCustomer.GetValueOrDefault(0);
                            if (oRelationship.RelatedMasterCustomerId == oAddr.OwnerMasterCustomer && oRelationship.RelatedSubCustomerId == subCustomerId)
                            {
                                isSameRelationShipFound = true;
                            }
                        }
                    }

                    if (isSameRelationShipFound == false)
                    {

                        // With SetRelationshipAsPrimary on an unlinked address, a primary
                        // Employment relationship is created right away, starting today by server
                        // date unless a start date is given. For a linked address, the choice is
                        // passed to the address detail through CreateCorporateRelationshipFlag.
                        if (setRelationshipAsPrimaryFlag)
                        {
                            if (oAddr.LinkToOwnersAddress != true)
                            {
                                ICustomerRelationship employeeRelationship = pCustomer.CreateRelationship(oAddr.OwnerMasterCustomer, oAddr.OwnerSubCustomer.GetValueOrDefault(0), "Employment", "Employee", "Employer", CALNENIX.Global.App.ServerDateTime.Date, false);
                                employeeRelationship.PrimaryEmployerFlag = true;
                                if (p.RelationshipStartDate != null && p.RelationshipStartDate != DateTime.MinValue)
                                {
                                    employeeRelationship.BeginDate = (DateTime)p.RelationshipStartDate.Value.Date;

                                }

                            }
                            else
                            {
                                pNewAddressDetail.CreateCorporateRelationshipFlag = createRelationshipRecord;
                            }
                        }
                        else
                        {
                            // Without the primary request, a relationship is created only when
                            // CreateRelationshipRecord is true. It starts as non-primary and
                            // becomes primary when the input gives a relationship code, or when
                            // the created relationship already carries both codes.
                            if (createRelationshipRecord == true)
                            {
                                ICustomerRelationship employeeRelationship = pCustomer.CreateRelationship(oAddr.OwnerMasterCustomer, oAddr.OwnerSubCustomer.GetValueOrDefault(0), "Employment", "Employee", "Employer", CALNENIX.Global.App.ServerDateTime.Date, false);


                                // Set PrimaryEmployerFlag = false by default.
                                employeeRelationship.PrimaryEmployerFlag = false;
                                if (!string.IsNullOrWhiteSpace(p.RelationshipCode))
                                {
                                    employeeRelationship.PrimaryEmployerFlag = true;
                                    employeeRelationship.RelationshipCodeString = p.RelationshipCode;
                                    employeeRelationship.ReciprocalCodeString = "Employer";
                                }
                                else
                                {
                                    if (!string.IsNullOrWhiteSpace(employeeRelationship.RelationshipCodeString) && !string.IsNullOrWhiteSpace(employeeRelationship.ReciprocalCodeString))
                                    {
                                        employeeRelationship.PrimaryEmployerFlag = true;
                                    }
                                }

                                // A start date equal to DateTime.MinValue is treated as not
                                // supplied, so the relationship keeps the server date used when it
                                // was created.
                                if (p.RelationshipStartDate != null && p.RelationshipStartDate != DateTime.MinValue)
                                {
                                    employeeRelationship.BeginDate = (DateTime)p.RelationshipStartDate.Value.Date;
                                }
                            }
                        }
                    }
                }

                // Company name and address lines are copied only to unlinked details, so these
                // input fields are ignored once LinkAddress has linked the detail.
                if (!pNewAddressDetail.IsAddressLinked)
                {
                    if (!oAddr.CompanyName.IsNull())
                    {
                        pNewAddressDetail.CompanyName = oAddr.CompanyName;
                    }

                    if (!oAddr.Address1.IsNull())
                    {
                        pNewAddressDetail.Address.Address1 = oAddr.Address1;
                    }

                    if (!oAddr.Address2.IsNull())
                    {
                        pNewAddressDetail.Address.Address2 = oAddr.Address2;
                    }

                    if (!oAddr.Address3.IsNull())
                    {
                        pNewAddressDetail.Address.Address3 = oAddr.Address3;
                    }

                    if (!oAddr.Address4.IsNull())
                    {
                        pNewAddressDetail.Address.Address4 = oAddr.Address4;
                    }

                    if (!oAddr.City.IsNull())
                    {
                        pNewAddressDetail.Address.City = oAddr.City;
                    }

                    if (!oAddr.State.IsNull())
                    {
                        pNewAddressDetail.Address.State = oAddr.State;
                    }

                    if (!oAddr.PostalCode.IsNull())
                    {
                        pNewAddressDetail.Address.PostalCode = oAddr.PostalCode;
                    }
                }

                // Only an explicit true override marks the address validated. A false or missing
                // override leaves the current validation state.
                if (oAddr.OverrideAddressValidation.HasValue && (oAddr.OverrideAddressValidation ?? false))
                {
                    pNewAddressDetail.Address.IsAddressValidated = true;
                }
                // Auto-respond is set on every address this method touches, whatever the input
                // says.
                pNewAddressDetail.Address.IsAddressValidationAutoRespond = true;
                // An input status of BAD is applied last, through MakeAddressBad, after all other
                // fields have been set.
                if (oAddr.AddressStatusCode == "BAD")
                {
                    pNewAddressDetail.MakeAddressBad();
                }
            }
        }
        #endregion

        #region IfDataIsValidForLinkAddresses
        /// <summary>
        /// Returns true only when the input asks to link to the owner's address and carries the
        /// owner address id, owner address status code, owner master customer, owner sub customer
        /// and owner record type. It returns false whenever LinkToOwnersAddress is null or false.
        /// </summary>
        internal static bool IfDataIsValidForLinkAddresses(SaveAddressInput pAddr)
        {
            bool retVal = false;

            if (!pAddr.LinkToOwnersAddress.IsNull() && (pAddr.LinkToOwnersAddress ?? false))
            {
                // An owner address id of 0 makes the check fail.
                if ((!(pAddr.OwnerAddressId.IsNull()) && ((pAddr.OwnerAddressId != 0 || !pAddr.OwnerAddressId.HasValue) && !string.IsNullOrEmpty(pAddr.OwnerAddressStatusCode) && !string.IsNullOrEmpty(pAddr.OwnerMasterCustomer) && !(pAddr.OwnerSubCustomer.IsNull()) && (!string.IsNullOrEmpty(pAddr.OwnerRecordType)))))
                {
                    retVal = true;
                }
            }

            return retVal;
        }
        #endregion

        #region HandleCommunication
        /// <summary>
        /// Adds one new communication record for each input entry. Existing communications are
        /// never matched or updated, so sending the same entry twice creates two records.
        /// </summary>
        internal static void HandleCommunication(ICustomer oCustomer, SaveCustomerInput CustomerParams)
        {
            foreach (CusCommunicationInput oComm in CustomerParams.Communication)
            {
                ICustomerCommunication pNewCustomerCommunication = oCustomer.Communications.AddNew();
                // Type and location codes are assigned for every entry, even when the input leaves
                // them null, unlike the optional fields below.
                pNewCustomerCommunication.CommTypeCodeString = oComm.CommTypeCode;
                pNewCustomerCommunication.CommLocationCodeString = oComm.CommLocationCode;

                // The remaining fields are copied only when the input value is not null, so
                // omitted fields keep whatever defaults AddNew gave the record.
                if (!(oComm.ActiveFlag.IsNull()))
                {
                    pNewCustomerCommunication.ActiveFlag = oComm.ActiveFlag.Value;
                }

                if (!oComm.Comments.IsNull())
                {
                    pNewCustomerCommunication.Comments = oComm.Comments;
                }

                if (!oComm.CountryCode.IsNull())
                {
                    pNewCustomerCommunication.CountryCode = oComm.CountryCode;
                }

                if (!(oComm.DoNotCallDate.IsNull()))
                {
                    pNewCustomerCommunication.DoNotCallDate = (DateTime)oComm.DoNotCallDate.Value;
                }

                if (!(oComm.DoNotCallFlag.IsNull()))
                {
                    pNewCustomerCommunication.DoNotCallFlag = oComm.DoNotCallFlag.Value;
                }

                if (!oComm.PhoneAreaCode.IsNull())
                {
                    pNewCustomerCommunication.PhoneAreaCode = oComm.PhoneAreaCode;
                }

                if (!oComm.PhoneCountryCode.IsNull())
                {
                    pNewCustomerCommunication.PhoneCountryCode = oComm.PhoneCountryCode;
                }

                if (!oComm.PhoneExtension.IsNull())
                {
                    pNewCustomerCommunication.PhoneExtension = oComm.PhoneExtension;
                }

                if (!oComm.PhoneNumber.IsNull())
                {
                    pNewCustomerCommunication.PhoneNumber = oComm.PhoneNumber;
                }

                //To save Single Line
                if (!oComm.FormattedPhoneAddress.IsNull())
                {
                    pNewCustomerCommunication.FormattedPhoneAddress = oComm.FormattedPhoneAddress;
                }

                if (!(oComm.PrimaryFlag.IsNull()))
                {
                    pNewCustomerCommunication.PrimaryFlag = oComm.PrimaryFlag.Value;
                }

                if (!(oComm.PublishFlag.IsNull()))
                {
                    pNewCustomerCommunication.PublishFlag = oComm.PublishFlag.Value;
                }

                if (!(oComm.UseForDigitalSubscriptionFlag.IsNull()))
                {
                    pNewCustomerCommunication.UseForDigitalSubscriptionFlag = oComm.UseForDigitalSubscriptionFlag.Value;
                }
            }
        }
        #endregion

        #region CustomersHelpersSaveCustomer
        /// <summary>
        /// Saves the collection and, on failure, looks for a duplicate-customer validation issue on
        /// the single customer. The service-level DefaultResponse for
        /// DuplicateCustomerMatchesFoundIssue then decides between reporting duplicates and
        /// retrying with default responses. In the result, duplicate-related fields are null
        /// instead of false unless every earlier condition holds, so the email appears only when
        /// duplicates exist, there is exactly one, and that one has an SSO account.
        /// </summary>
        internal static CustomerSaveResult SaveCustomer(ICustomers oCustomers, SaveCustomerInput oCusParams)
        {
            #region Initialization Fields

            bool isCustomerSaved = true;
            bool hasDuplicates = false;
            bool hasSingleDuplicate = false;
            bool duplicateHasSSO = false;
            bool alertDuplicateCustomerToContinue = false;

            string emailOfDuplicate = string.Empty;

            #endregion

            // A successful first save skips all duplicate handling, and the result reports saved
            // with all duplicate fields null.
            if (!oCustomers.Save())
            {
                // Duplicate handling looks at oCustomers[0] only, so it runs only when the
                // collection holds exactly one customer.
                if (oCustomers.Count == 1)
                {
                    var key = DuplicateCustomerMatchesFoundIssue.GetKey(oCustomers[0]);

                    bool shouldSetDefaultResponse = false;
                    string firstCustomer = string.Empty;

                    // The issue is found by the key DuplicateCustomerMatchesFoundIssue builds from
                    // the customer. An empty key, or no issue under it, sends the save down the
                    // retry-with-defaults path.
                    if (!string.IsNullOrEmpty(key) && oCustomers.ValidationIssues.Contains(key))
                    {

                        var duplicateCustomerMatchesFoundIssue = (DuplicateCustomerMatchesFoundIssue)oCustomers.ValidationIssues[key];


                        // FirstCustomer is used further down only when there is exactly one
                        // duplicate.
                        hasSingleDuplicate = duplicateCustomerMatchesFoundIssue.DuplicatesCount == 1;

                        firstCustomer = duplicateCustomerMatchesFoundIssue.FirstCustomer;

                        // Check if Service Level Exists.
                        var ServiceInformation = Global.ServiceInformation;
                        // Looks for the issue by name in the service-level configuration, and only
                        // the first match's DefaultResponse is used. Without such an entry, the
                        // else branch retries with default responses.
                        var validationIssues = ServiceInformation.ValidationIssues.Where(
                                            (oVi => oVi.Name.Equals("DuplicateCustomerMatchesFoundIssue"))).ToList();

                        // Duplicates are reported when the configured default is anything other
                        // than Yes. They are also reported when it is Yes but the caller has not
                        // set SaveDuplicateCustomer to true; a null value counts as not set,
                        // because !null is null and ?? turns it into true. With Yes and
                        // SaveDuplicateCustomer true, the save is retried with default responses.
                        if ((validationIssues.Count > 0 && validationIssues[0] != null && !(validationIssues[0].DefaultResponse).Equals("Yes")) ||
                            (validationIssues.Count > 0 && validationIssues[0] != null && (validationIssues[0].DefaultResponse).Equals("Yes") && (!oCusParams.SaveDuplicateCustomer ?? true)))
                        {

                            hasDuplicates = true;
                            isCustomerSaved = false;
                            // The caller is told it may continue only when the default is Yes,
                            // meaning a repeat request with SaveDuplicateCustomer true would be
                            // accepted.
                            alertDuplicateCustomerToContinue = validationIssues.Count > 0 && validationIssues[0] != null && (validationIssues[0].DefaultResponse).Equals("Yes");

                            // FirstCustomer is split on the dash constant into master id and sub
                            // id, and both parts are needed before the duplicate is loaded.
                            if (hasSingleDuplicate && !string.IsNullOrEmpty(firstCustomer))
                            {
                                // Check if this person already has an SSO account
                                var splitDuplicateCustomer = firstCustomer.Split(Constants.Characters.Dash.ToCharArray());
                                ICustomers duplicateCustomer = (ICustomers)Global.GetCollection(
                                    ConfigHelper.DefaultOrganizationId,
                                    ConfigHelper.DefaultOrganizationUnitId,
                                    NamespaceEnum.CustomerInfo,
                                    "Customers");

                                // Check if records are found matching the input values, only then retrieve the record
                                if (splitDuplicateCustomer.Length >= 2 && duplicateCustomer != null)
                                {
                                    // The second part must parse as an integer, or Convert.ToInt32
                                    // throws a FormatException.
                                    duplicateCustomer.Fill(splitDuplicateCustomer[0], Convert.ToInt32(splitDuplicateCustomer[1]));

                                    if (duplicateCustomer.Count == 1)
                                    {
                                        var duplicateCustomerObj = duplicateCustomer[0];

                                        // The duplicate's primary email is captured even when it
                                        // has no SSO account, but the result only exposes it when
                                        // an SSO account exists.
                                        emailOfDuplicate = duplicateCustomerObj.PrimaryEmailAddress;

                                        // If a customer has already an SSO account we can inform the user about this and link to forgot password page
                                        var ssoInformation = duplicateCustomerObj.GetSSOLoginManager().GetSSOCustomerRecordByVendorCustomerId((duplicateCustomerObj).MasterCustomerId,
                                                                duplicateCustomerObj.SubCustomerId);

                                        // When the duplicate already has an SSO account, the
                                        // unsaved customer takes on the duplicate's master and sub
                                        // ids, so the caller receives the existing customer's ids.
                                        if (ssoInformation.UserExists)
                                        {
                                            duplicateHasSSO = true;

                                            oCustomers[0].MasterCustomerId = splitDuplicateCustomer[0];
                                            oCustomers[0].SubCustomerId = Convert.ToInt32(splitDuplicateCustomer[1]);

    }
                                    }
                                }

                            }
                        }
                        else
                        {
                            shouldSetDefaultResponse = true;
                        }
                    }
                    else
                    {
                        shouldSetDefaultResponse = true;
                    }

                    // Retry path: default responses are set on all validation issues, and the
                    // result then depends entirely on the second Save.
                    if (shouldSetDefaultResponse)
                    {
                        ValidationHelpers.SetDefaultResponses(oCustomers.ValidationIssues);//this Method will set Default of all validation issues.
                    isCustomerSaved = oCustomers.Save();
                }
            }
            }

            // Each flag is gated on the ones before it. For example, two duplicates give
            // HasDuplicates true, HasSingleDuplicate null, DoesDuplicateHasSSO null and
            // EmailOfDuplicateCustomer null.
            return new CustomerSaveResult
            {
                IsCustomerSaved = isCustomerSaved,
                AlertDuplicateCustomerToContinue = alertDuplicateCustomerToContinue,
                HasDuplicates = hasDuplicates ? (bool?)hasDuplicates : null,
                HasSingleDuplicate = hasDuplicates && hasSingleDuplicate ? (bool?)hasSingleDuplicate : null,
                DoesDuplicateHasSSO = hasDuplicates && hasSingleDuplicate && duplicateHasSSO ? (bool?)duplicateHasSSO : null,
                EmailOfDuplicateCustomer = hasDuplicates && hasSingleDuplicate && duplicateHasSSO && !string.IsNullOrEmpty(emailOfDuplicate)? emailOfDuplicate : null
            };
        }
        #endregion

        #region CheckDuplicateAddress
        /// <summary>
        /// Returns the first address of pCustomers[0] whose match key equals the key of any input
        /// address, compared case-insensitively, or null when none matches. The key joins the first
        /// three characters of Address1, then City, State, CountryCode, and the first five
        /// characters of PostalCode, each trimmed. For example, 123 Main St, Springfield, IL, USA,
        /// 62704-1234 gives 123SpringfieldILUSA62704.
        /// </summary>
        internal static ICustomerAddress CheckDuplicateAddress(ICustomers pCustomers, SaveCustomerInput p)
        {
            String StrAns;
            StringBuilder strDupAddr = new StringBuilder();
            foreach (SaveAddressInput AddInput in p.Addresses)
            {
                // The builder is cleared for each input address, so keys from different inputs
                // never run together.
                strDupAddr.Clear();
                if (!string.IsNullOrEmpty(AddInput.Address1))
                {
                    // Trimming happens after the cut. For example, 12 Elm St gives 12 plus a
                    // space, which trims to 12, so addresses that differ after their third
                    // character still match.
                    if (AddInput.Address1.Length >= 3)
                    {
                        strDupAddr.Append(AddInput.Address1.Substring(0, 3).Trim());
                    }
                    else
                    {
                        strDupAddr.Append(AddInput.Address1.Trim());
                    }
                }
                if (!string.IsNullOrEmpty(AddInput.City))
                {
                    strDupAddr.Append(AddInput.City.Trim());
                }
                if (!string.IsNullOrEmpty(AddInput.State))
                {
                    strDupAddr.Append(AddInput.State.Trim());
                }
                if (!string.IsNullOrEmpty(AddInput.CountryCode))
                {
                    strDupAddr.Append(AddInput.CountryCode.Trim());
                }
                if (!string.IsNullOrEmpty(AddInput.PostalCode))
                {
                    if (AddInput.PostalCode.Length >= 5)
                    {
                        strDupAddr.Append(AddInput.PostalCode.Substring(0, 5).Trim());
                    }
                    else
                    {
                        strDupAddr.Append(AddInput.PostalCode.Trim());
                    }
                }
                // Stored addresses are keyed the same way. Here City, State and country code are
                // trimmed without an empty check, unlike the input side, where missing parts are
                // just left out.
                foreach (ICustomerAddress oCusAdd in pCustomers[0].Addresses)
                {
                    string PostalCode = string.Empty;
                    string add1 = string.Empty;
                    if (!string.IsNullOrEmpty(oCusAdd.PostalCode))
                    {
                        if (oCusAdd.PostalCode.Length >= 5)
                        {
                            PostalCode = oCusAdd.PostalCode.Substring(0, 5).Trim();
                        }
                        else
                        {
                            PostalCode = oCusAdd.PostalCode.Trim();
                        }
                    }
                    if (!string.IsNullOrEmpty(oCusAdd.Address1))
                    {
                        if (oCusAdd.Address1.Length >= 3)
                        {
                            add1 = oCusAdd.Address1.Substring(0, 3).Trim();
                        }
                        else
                        {
                            add1 = oCusAdd.Address1.Trim();
                        }
                    }
                    StrAns = add1 + oCusAdd.City.Trim() + oCusAdd.State.Trim() + oCusAdd.CountryCodeString.Trim() + PostalCode;

                    // Lower-casing both keys makes the match ignore case, so usa and USA compare
                    // equal.
                    if (strDupAddr.ToString().ToLower() == StrAns.ToLower())
                    {
                        return oCusAdd;
                    }
                }
            }
            return null;
        }
        #endregion CheckDuplicateAddress

        #region checkPasswordStrength
        /// <summary>
        /// Returns normally when the password is strong and throws BusinessException with the
        /// reason when it is not. A configured regular expression takes priority; without one, the
        /// SSO service judges the password.
        /// </summary>
        internal static void checkPasswordStrength(string password)
        {
            bool isStrong = false;
            string notStrongMessage = string.Empty;
            string RegEx = string.Empty;
            RegEx = ConfigHelper.SSOPasswordStrengthRegularExpression;
            
            if (!string.IsNullOrEmpty(RegEx))
            {
                // Regex.IsMatch throws ArgumentNullException for a null password, so a password
                // must be supplied on this path.
                isStrong = Regex.IsMatch(password, RegEx);
                if (!isStrong)
                {
                    notStrongMessage = ConfigHelper.SSOPasswordStrengthErrorMessage;
                    if (string.IsNullOrEmpty(notStrongMessage))//set default message if the SSOPasswordStrengthErrorMessage is empty in application parameter
                    {
                        notStrongMessage = "Password must be six or more characters and have at least one numeral and alpha character.";
                    }
                }
            }
            else
            {
                // The SSO service answers with a message instead of a flag, and an empty or null
                // message means the password is strong.
                notStrongMessage = SvcSSOClient.Current.SSOCustomerPasswordIsStrong(SvcSSOClient.GetVendorUsername(null), SvcSSOClient.GetVendorPassword(null), password);
                isStrong = string.IsNullOrEmpty(notStrongMessage);
            }
            if (!isStrong)
            {
                throw new BusinessException(notStrongMessage);
            }
        }

        #endregion
    }
}

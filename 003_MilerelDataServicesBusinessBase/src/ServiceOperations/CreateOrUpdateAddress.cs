/*
 * Creates a new address or updates an existing one on a customer record, then saves the customer
 * through the CALNENIX customer collection. DoProcess checks the input, loads the customer by
 * master and sub customer id, and passes the first loaded customer to HandleAddresses.
 * HandleAddresses makes a new default address when the address id is zero, or else finds the
 * existing one, and copies each non-null input field onto it. DoProcess then applies the add/mod
 * helper and saves the whole collection, returning the address id and a success flag. A failed
 * save raises a BusinessException carrying the collection's validation issues.
 */
using System;
using Milerel.Logging;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class CreateOrUpdateAddress : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Both ids come from configuration and scope the customer collection fetched below.
            string orgId = ConfigHelper.DefaultOrganizationId;
            string orgUnitId = ConfigHelper.DefaultOrganizationUnitId;

            // The cast runs before the null check, so a null input reaches the check as null,
            // while a non-null entity of another type fails at the cast itself.
            SaveAddressInput param = (SaveAddressInput)o;

            if (param == null)
            {
                throw ValidationHelpers.CreateException("Save Address Input is empty");
            }

            // An empty master id is rejected the same way as a missing one; a sub customer id of
            // zero is accepted because only its presence is tested.
            if (param.MasterCustomerId.IsNull() || param.MasterCustomerId.Length == 0 || !param.SubCustomerId.HasValue)
            {
                throw new DataServices.Common.Exceptions.RuntimeException("Master Customer Id and Sub Customer Id are required fields.");
            }
            
            // A null address id is turned into 0, because HandleAddresses reads 0 as the signal to
            // create a new address instead of looking one up.
            if (param.CustomerAddressId.IsNull() || param.CustomerAddressId == 0)
                param.CustomerAddressId = 0; // create new shipping address for a customer

            string pMasterCustomerID = param.MasterCustomerId;
            // The cast cannot fail here, since the check above already proved SubCustomerId has a
            // value.
            Int32 pSubCustomerID = (Int32)param.SubCustomerId;

            ICustomers customers =  (ICustomers)CALNENIX.Global.GetCollection(orgId, orgUnitId, CALNENIX.Enumerations.NamespaceEnum.Customer, "Customers");
            // Fill loads the customers matching both ids into the collection that is saved at the
            // end.
            customers.Fill(pMasterCustomerID, pSubCustomerID);

            // ThrowException always throws, so the code never reads customers[0] from an empty
            // collection.
            if (customers.Count == 0)
            {
                ThrowException("Invalid Customer Specified");
            }

            // Only the first loaded customer is changed, and the returned id is read before the
            // collection is saved.
            var customerAddressId = HandleAddresses(customers[0], param);

            // The add/mod helper runs on the collection with the input before the save, so its
            // changes are saved with the address.
            AddModOperHelper.SetAddModOper(customers, param);

            if (ValidationHelpers.SaveBusinessObjectCollection(customers))
            {
                SaveAddressOutput output = new SaveAddressOutput();
                output.CusAddressId = customerAddressId;
                output.operationResult = true;
                return output;
            }
            // Reached only when the save reports failure; the caller then gets the issues instead
            // of an output.
            throw new DataServices.Common.Exceptions.BusinessException(customers.ValidationIssues);
        }


        #region private methods
        /// <summary>
        /// Never returns normally; the exception built by ValidationHelpers is always thrown.
        /// </summary>
        internal void ThrowException(string Message)
        {
            throw ValidationHelpers.CreateException(Message);
        }

        /// <summary>
        /// A null input field means "leave as is", so an update can send only the fields that
        /// change. Linked addresses keep their street fields, and the method returns the address
        /// object's CustomerAddressId.
        /// </summary>
        internal long HandleAddresses(ICustomer pCustomer, SaveAddressInput p)
        {
            ICustomerAddressDetail addr = null;
            // Check if we are creating new address or or updating existing
            if (p.CustomerAddressId == 0)
            {
                // creating a new address
                addr = pCustomer.CreateDefaultAddress();
            }
            else
            {
                // updating existing address
                addr = (ICustomerAddressDetail)pCustomer.AddressDetails.FindObject("CustomerAddressId", p.CustomerAddressId);
                // FindObject searches the customer's AddressDetails by CustomerAddressId, so an id
                // belonging to another customer also ends here.
                if (addr == null)
                {
                    ThrowException("Invalid Address specified to update");
                }
            }

            if (!p.AddressTypeCode.IsNull())
            {
                addr.AddressTypeCode.Code = p.AddressTypeCode;
            }
            if (!p.BillToFlag.IsNull())
            {
                // The nullable flag is cast only after the null test, so the cast cannot fail.
                addr.BillToFlag = (Boolean)p.BillToFlag;
            }
            if (!p.ShipToFlag.IsNull())
            {
                addr.ShipToFlag = (Boolean)p.ShipToFlag;
            }
            if (!p.JobTitle.IsNull())
            {
                addr.JobTitle = p.JobTitle;
            }

            if (!p.AttentionLine.IsNull())
            {
                addr.AttentionLine = p.AttentionLine;
            }

            if (!p.MailStop.IsNull())
            {
                addr.MailStop = p.MailStop;
            }

            if (!p.DirectoryFlag.IsNull())
            {
                addr.DirectoryFlag = (Boolean)p.DirectoryFlag;
            }

            if (!p.ConfidentialFlag.IsNull())
            {
                addr.ConfidentialFlag = (Boolean)p.ConfidentialFlag;
            }
            
            // Only an explicit true calls MakeAddressPrimary; false or null leaves the current
            // primary setting untouched rather than clearing it.
            if (!p.PrimaryAddress.IsNull() && (Boolean)p.PrimaryAddress)
            {
                addr.MakeAddressPrimary();
            }

            // Will be not null only for Business/Head Quarter Customers
            if (!p.CompanyName.IsNull())
            {
                addr.CompanyName = p.CompanyName;
            }
            if (!p.JobTitle.IsNull())
            {
                addr.JobTitle = p.JobTitle;
            }

            // Will be not null only for Household/Individual Customers
            if (!p.PersonalLine.IsNull())
            {
                addr.PersonalLine = p.PersonalLine;
            }
            if (!p.ConfidentialFlag.IsNull())
            {
                addr.ConfidentialFlag = (Boolean)p.ConfidentialFlag;
            }
            if (!p.LabelName.IsNull())
            {
                addr.LabelName = p.LabelName;
            }
            if (!p.WebMobileDirectory.IsNull())
            {
                addr.WebMobileDirectory = (Boolean)p.WebMobileDirectory;
            }

            // Add Address Linkages, Handled in a separate method because of the validation required.
            if (!p.OwnerMasterCustomer.IsNull() && p.OwnerMasterCustomer.Length > 0)
            {
                // The company master and sub ids are written before the link data is checked, so
                // they are already set on the address if the check then throws.
                addr.CompanyMasterCustomer = p.OwnerMasterCustomer;
                addr.CompanySubCustomer = System.Convert.ToInt32(p.OwnerSubCustomer);

                
                // All the owner fields must pass the helper check before LinkAddress is called;
                // otherwise the request fails instead of saving a partial link.
                if (CustomerHelpers.IfDataIsValidForLinkAddresses(p))
                {
                    addr.LinkAddress(
                       p.OwnerMasterCustomer,
                       System.Convert.ToInt32(p.OwnerSubCustomer),
                       p.OwnerRecordType,
                       p.OwnerCompanyName,
                       p.OwnerAddressStatusCode,
                       (long)p.OwnerAddressId);
                }
                else
                {
                    throw ValidationHelpers.CreateException("For Linked Addresses, Owner Customer Id, Owner Record Type, Owner Company Name, Owner Address Status Code, Owner Address Id is required.");
                }
            }

            // Street, city, state, postal and county fields are written only when the address is
            // not linked, so input values for a linked address are ignored.
            if (!addr.IsAddressLinked)
            {
                // Set the Address
                if (!p.Address1.IsNull())
                {
                    addr.Address.Address1 = p.Address1;
                }
                if (!p.Address2.IsNull())
                {
                    addr.Address.Address2 = p.Address2;
                }
                if (!p.Address3.IsNull())
                {
                    addr.Address.Address3 = p.Address3;
                }
                if (!p.Address4.IsNull())
                {
                    addr.Address.Address4 = p.Address4;
                }
                if (!p.CountryCode.IsNull())
                {
                    addr.Address.CountryCodeString = p.CountryCode;
                }
                if (!p.City.IsNull())
                {
                    addr.Address.City = p.City;
                }
                if (!p.State.IsNull())
                {
                    addr.Address.State = p.State;
                }
                if (!p.PostalCode.IsNull())
                {
                    addr.Address.PostalCode = p.PostalCode;
                }
                if (!p.County.IsNull())
                {
                    addr.Address.County = p.County;
                }
            }

            // Only an explicit true marks the address as validated; false or null leaves the flag
            // as it was.
            if (p.OverrideAddressValidation.HasValue &&((System.Boolean)p.OverrideAddressValidation))
            {
                addr.Address.IsAddressValidated = true;
            }

            // Let the address validation engine respond automatically.
            addr.Address.IsAddressValidationAutoRespond = true;

            // For a new address this is the id the object holds at this point, before the
            // collection is saved.
            return addr.CustomerAddressId;
        }
        #endregion
    }
}

/*
 * Creates a new address for a customer or updates one of its existing addresses from a
 * SaveAddressInput, then saves the customer and returns the address id. DoProcess checks the input
 * and loads the customer by master and sub id under the default organization and unit. It then
 * passes the first customer to HandleAddresses, which either creates a default address (id 0) or
 * finds an existing one, copies each non-null input field onto it and links it to an owner
 * customer when owner data is given. Operator details are set on the collection after the address
 * edits and before the save. A failed save turns the collection's validation issues into a
 * BusinessException.
 */
using System;
using System.Data.Services;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using Milerel.Persistence;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class CreateOrUpdateAddress : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            string orgID = ConfigHelper.DefaultOrganizationId;
            string orgUnitID = ConfigHelper.DefaultOrganizationUnitId;
            // A null input stays null through the direct cast and is caught by the check below; a
            // different entity type throws InvalidCastException here instead.
            SaveAddressInput cust = (SaveAddressInput)o;

            if (cust == null)
            {
                throw ValidationHelpers.CreateException("Save Address Input is empty");
            }
            else
            {
                if (cust.MasterCustomerId.IsNull() || cust.MasterCustomerId.Length == 0) 
                { throw new RuntimeException ("Master Customer Id and Sub Customer Id are required fields.") ; }
                
                // A null or zero address id is set to 0, which HandleAddresses reads as "create a
                // new address".
                if (cust.CustomerAddressId.IsNull() || cust.CustomerAddressId == 0 )
                {
                    cust.CustomerAddressId = 0;
                }
                string masterCustomerId = cust.MasterCustomerId;
                // Reading .Value needs SubCustomerId to be set; with no value this throws
                // InvalidOperationException before any lookup.
                int subCustomerId = cust.SubCustomerId.Value;
                ICustomers customers = (ICustomers)CALNENIX.Global.GetCollection(orgID, orgUnitID, CALNENIX.Enumerations.NamespaceEnum.CustomerInfo, "Customers");
                customers.Fill(masterCustomerId, subCustomerId);
                // Fill loads the customer matching both ids; an empty result is reported as an
                // invalid customer, and the first match is the one edited.
                if (customers.Count == 0) this.ThrowException("Invalid Customer Specified");
                // HandleAddresses edits the loaded customer's address details; nothing is written
                // until SaveBusinessObjectCollection below, so the id returned here is read before
                // the save.
                var customerAddressId = HandleAddresses(customers[0], cust);
                // Runs after HandleAddresses and before the save, so the operator details it sets
                // from the input apply to the edited customer collection.
                AddModOperHelper.SetAddModOper((IBusinessObjectCollection)customers, cust);                             
                // A true save result gives an output with the address id and operationResult true;
                // false raises the collection's ValidationIssues as a BusinessException.
                if (ValidationHelpers.SaveBusinessObjectCollection(customers))
                {
                    SaveAddressOutput outp = new SaveAddressOutput();
                    outp.CusAddressId = customerAddressId;
                    outp.operationResult = true;
                    return outp;
                }
                else
                {
                    throw new BusinessException(customers.ValidationIssues);
                }


            }

        }     

        /// <summary>
        /// Throws on every call, so callers such as HandleAddresses use it like a throw statement
        /// even though the compiler sees an ordinary void call.
        /// </summary>
        internal void ThrowException(string Message)
        {
            throw ValidationHelpers.CreateException(Message);
        }

        /// <summary>
        /// Returns the CustomerAddressId of the detail it edits. Each optional field is copied only
        /// when not null, so omitted fields keep their stored values on update and the
        /// default-address values on create.
        /// </summary>
        internal long HandleAddresses(CALNENIX.API.CustomerInfo.ICustomer pCustomer, SaveAddressInput p)
        {
            ICustomerAddressDetail pCustomerAddressDetail = null;
            if (p.CustomerAddressId == 0)
            {
                // Id 0 means create: CreateDefaultAddress supplies the new detail on this
                // customer.
                pCustomerAddressDetail = pCustomer.CreateDefaultAddress();

            }
            else 
            {
                // Otherwise the id is looked up only among this customer's own AddressDetails; no
                // match throws through ThrowException.
                pCustomerAddressDetail = (ICustomerAddressDetail)pCustomer.AddressDetails.FindObject("CustomerAddressId", p.CustomerAddressId);
                if (pCustomerAddressDetail == null ) ThrowException("Invalid Address specified to update");
            
            }

            if (!p.AddressTypeCode.IsNull() )
            {
                pCustomerAddressDetail.AddressTypeCode.Code = p.AddressTypeCode ;
            }
            if (! p.BillToFlag.IsNull() )
            {
                pCustomerAddressDetail.BillToFlag  = (bool)p.BillToFlag;
            }
            if (! p.ShipToFlag.IsNull())
            {
                pCustomerAddressDetail.ShipToFlag = (bool)p.ShipToFlag;
            }
            if (!p.JobTitle.IsNull())
            {
                pCustomerAddressDetail.JobTitle = p.JobTitle;
            }
            if (!p.AttentionLine.IsNull())
            {
                pCustomerAddressDetail.AttentionLine = p.AttentionLine;
            }
            if (!p.MailStop.IsNull())
            {
                pCustomerAddressDetail.MailStop = p.MailStop;
            }
            if (!p.DirectoryFlag.IsNull())
            {
                pCustomerAddressDetail.DirectoryFlag = (bool)p.DirectoryFlag;
            }
            if (!p.ConfidentialFlag.IsNull())
            {
                pCustomerAddressDetail.ConfidentialFlag = (bool)p.ConfidentialFlag;
            }
            if (!p.PrimaryAddress.IsNull())
            {
                // Only true acts: it makes this address primary, while false leaves the current
                // primary status unchanged.
                if (p.PrimaryAddress == true)
                {
                    pCustomerAddressDetail.MakeAddressPrimary();
                }
            }
            if (!p.CompanyName.IsNull())
            {
                pCustomerAddressDetail.CompanyName = p.CompanyName;
            }
            if (!p.JobTitle.IsNull())
            {
                pCustomerAddressDetail.JobTitle = p.JobTitle;
            }
            if (!p.PersonalLine.IsNull())
            {
                pCustomerAddressDetail.PersonalLine = p.PersonalLine;
            }
            if (!p.ConfidentialFlag.IsNull())
            {
                pCustomerAddressDetail.ConfidentialFlag = (bool)p.ConfidentialFlag;
            }
            if (!p.LabelName.IsNull())
            {
                pCustomerAddressDetail.LabelName = p.LabelName;
            }
            if (!p.WebMobileDirectory.IsNull())
            {
                pCustomerAddressDetail.WebMobileDirectory = (bool)p.WebMobileDirectory;
            }

            // A non-empty owner master id makes this a linked address. The company ids are set
            // first, and Convert.ToInt32 gives 0 for a null OwnerSubCustomer. LinkAddress then
            // runs only if the helper accepts the full owner data; otherwise an exception lists
            // the required owner fields.
            if ( (!p.OwnerMasterCustomer.IsNull() ) && 
                 p.OwnerMasterCustomer.Length > 0 )
            {
                pCustomerAddressDetail.CompanyMasterCustomer = p.OwnerMasterCustomer;
                pCustomerAddressDetail.CompanySubCustomer = Convert.ToInt32(p.OwnerSubCustomer);
                if ( CustomerHelpers.IfDataIsValidForLinkAddresses(p) )
                {
                    pCustomerAddressDetail.LinkAddress(p.OwnerMasterCustomer, Convert.ToInt32(p.OwnerSubCustomer), p.OwnerRecordType, p.OwnerCompanyName,  p.OwnerAddressStatusCode, p.OwnerAddressId.Value );
                }
                else { throw ValidationHelpers.CreateException("For Linked Addresses, Owner Customer Id, Owner Record Type, Owner Company Name, Owner Address Status Code, Owner Address Id is required."); }
                
            }

            // Street, city, state, postal and country fields are written only for an unlinked
            // address; once the detail is linked, these input fields are ignored.
            if (!pCustomerAddressDetail.IsAddressLinked)
            {
                if (!p.Address1.IsNull())
                {
                    pCustomerAddressDetail.Address.Address1 = p.Address1;
                }
                if (!p.Address2.IsNull())
                {
                    pCustomerAddressDetail.Address.Address2 = p.Address2;
                }
                if (!p.Address3.IsNull())
                {
                    pCustomerAddressDetail.Address.Address3 = p.Address3;
                }
                if (!p.Address4.IsNull())
                {
                    pCustomerAddressDetail.Address.Address4 = p.Address4;
                }
                if (!p.CountryCode.IsNull())
                {
                    pCustomerAddressDetail.Address.CountryCodeString = p.CountryCode;
                }
                if (!p.City.IsNull())
                {
                    pCustomerAddressDetail.Address.City = p.City;
                }
                if (!p.State.IsNull())
                {
                    pCustomerAddressDetail.Address.State = p.State;
                }
                if (!p.PostalCode.IsNull())
                {
                    pCustomerAddressDetail.Address.PostalCode = p.PostalCode;
                }
                if (!p.County.IsNull())
                {
                    pCustomerAddressDetail.Address.County = p.County;
                }
            }
            // True marks the address as already validated; false or no value leaves
            // IsAddressValidated as it is.
            if (p.OverrideAddressValidation.HasValue)
            {
                if (p.OverrideAddressValidation == true)
                {
                    pCustomerAddressDetail.Address.IsAddressValidated = true;
                }
            }
            // Auto-respond is set on every call that gets this far, whatever the input holds.
            pCustomerAddressDetail.Address.IsAddressValidationAutoRespond = true;
            return pCustomerAddressDetail.CustomerAddressId;
        }

    }
}

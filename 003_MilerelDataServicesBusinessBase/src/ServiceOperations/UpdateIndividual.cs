/*
 * Saves a customer built from the input and returns its ids, making up to three save attempts. If
 * the first save fails, addresses refused with a CannotUpdateAddressIssue whose input allows a new
 * address are handed to the builder as an ignore list and the collection is rebuilt. If that save
 * fails too, the first input address's primary-employer flags choose the response to
 * PrimaryEmployerAlreadyExistsIssue before a last save. When that last save fails, a
 * BusinessException carrying the validation issues is thrown.
 */
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Exceptions;
using System;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Core.Validation;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class UpdateIndividual : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Internal method called to process the operation
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public Milerel.DataServices.Common.Interfaces.BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            SaveCustomerInput input = (SaveCustomerInput)o;

           ICustomers customers = CustomerHelpers.BuildCustomerObject(input, "I");
           AddModOperHelper.SetAddModOper(customers, input);

            // Success returns the ids of the first customer in the collection; the same output is
            // built on each of the three success paths.
            if (ValidationHelpers.SaveBusinessObjectCollection(customers))
            {
                SaveCustomerOutput output = new SaveCustomerOutput();
                output.MasterCustomerId = customers[0].MasterCustomerId;
                output.SubCustomerId = customers[0].SubCustomerId;
                output.operationResult = true;
                return output;
            }
            else
            {
                List<ICustomerAddressDetail> ignoredList = new List<ICustomerAddressDetail>();

                // Input and saved addresses are matched by CustomerAddressId, and only the first
                // validation issue of each address is inspected; its key need only contain
                // CannotUpdateAddressIssue.
                foreach (ICustomerAddressDetail customerAddressDetail in customers[0].AddressDetails)
                {
                    var addressInput = input.Addresses.FirstOrDefault(addr => addr.CustomerAddressId == customerAddressDetail.CustomerAddressId);
                    IIssuesCollection issCol = ((IBusinessObject)customerAddressDetail.Address).ValidationIssuesForMe;
                    if (addressInput != null && addressInput.CreateNewAddressIfOrdersExist && issCol != null && issCol[0] != null && issCol[0].Key.Contains("CannotUpdateAddressIssue"))
                    {
                        ignoredList.Add(customerAddressDetail);
                    }
                }

                // The rebuild starts a new collection from the input, so the failed collection and
                // its issues are dropped.
                customers = CustomerHelpers.BuildCustomerObject(input, "I", ignoredList);

                if (ValidationHelpers.SaveBusinessObjectCollection(customers))
                {
                    SaveCustomerOutput output = new SaveCustomerOutput();
                    output.MasterCustomerId = customers[0].MasterCustomerId;
                    output.SubCustomerId = customers[0].SubCustomerId;
                    output.operationResult = true;
                    return output;
                }
                else
                {
                    bool primaryEmplrRequested = false;
                    bool overridePrimaryEmplr = false;

                    // The loop breaks after one pass, so only the first input address sets both
                    // flags; with no addresses both stay false and the issue gets
                    // IgnoreErrorIgnoreData.
                    foreach (var address in input.Addresses)
                    {
                        primaryEmplrRequested = address.SetRelationshipAsPrimary.GetValueOrDefault();
                        overridePrimaryEmplr = address.EndOldPrimaryRelationship.GetValueOrDefault();
                        break;
                    }

                    // Both flags give Proceed, only SetRelationshipAsPrimary gives ReEdit, and
                    // anything else gives IgnoreErrorIgnoreData.
                    if (primaryEmplrRequested && overridePrimaryEmplr)
                    {
                        ValidationHelpers.SetResponseForSpecificIssue(customers.ValidationIssues, "PrimaryEmployerAlreadyExistsIssue", new CALNENIX.API.Core.Validation.IssueResponse(StandardResponseEnum.Proceed));
                    }
                    else if (primaryEmplrRequested)
                    {
                        ValidationHelpers.SetResponseForSpecificIssue(customers.ValidationIssues, "PrimaryEmployerAlreadyExistsIssue", new CALNENIX.API.Core.Validation.IssueResponse(StandardResponseEnum.ReEdit));
                    }
                    else
                    {
                        ValidationHelpers.SetResponseForSpecificIssue(customers.ValidationIssues, "PrimaryEmployerAlreadyExistsIssue", new CALNENIX.API.Core.Validation.IssueResponse(StandardResponseEnum.IgnoreErrorIgnoreData));
                    }


                    // The third save reuses the same collection so the response set above applies;
                    // failure throws with that collection's issues.
                    if (ValidationHelpers.SaveBusinessObjectCollection(customers))
                    {
                        SaveCustomerOutput output = new SaveCustomerOutput();
                        output.MasterCustomerId = customers[0].MasterCustomerId;
                        output.SubCustomerId = customers[0].SubCustomerId;
                        output.operationResult = true;
                        return output;
                    }
                    else
                        throw new BusinessException(customers.ValidationIssues);
                }
            }
        }
    }
}

/*
 * Saves an individual customer (builder type "I") from the request and makes up to three save
 * attempts. The first attempt saves the customer as built from the input. If it fails, addresses
 * whose input asked for a new address when orders exist, and which failed with an update-blocked
 * issue, are passed back to the builder, and a rebuilt customer is saved. If that fails too, the
 * primary-employer issue on the same collection gets an answer chosen from the first address's
 * flags, and the collection is saved once more. Every successful attempt returns the first
 * customer's master and sub ids; a third failure throws with the collected issues.
 */
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Exceptions;
using Milerel.Persistence;
using Milerel.Logging;
using CALNENIX.API;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;
using CALNENIX.Shared;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.Core.Resources;

using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Enums;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.AppCode;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System.Linq;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class UpdateIndividual : IServiceOperationManager
    {
        #region IServiceOperationManager Members
        private readonly static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            SaveCustomerInput input = (SaveCustomerInput)o;

            //Build customer object and fill Customer BO
            ICustomers customers = CustomerHelpers.BuildCustomerObject(input, "I", null);

            //Set AddMode and ModOperator
            AddModOperHelper.SetAddModOper(customers, input);

            //Save
            if (ValidationHelpers.SaveBusinessObjectCollection(customers))
            {
                return new SaveCustomerOutput()
                {
                    MasterCustomerId = customers[0].MasterCustomerId,
                    SubCustomerId = customers[0].SubCustomerId,
                    operationResult = true
                };
            }
            else
            {
                // Collects the address details that the builder should treat differently on the
                // rebuild below.
                List<ICustomerAddressDetail> addressesToStop = new List<ICustomerAddressDetail>();

                foreach (ICustomerAddressDetail addressDetail in customers[0].AddressDetails)
                {
                    //check if CreateNewAddressIfOrdersExist was set to true
                    SaveAddressInput addressInput = input.Addresses.FirstOrDefault(a => a.CustomerAddressId == addressDetail.CustomerAddressId);

                    IIssuesCollection issues = addressDetail.Address.ValidationIssuesForMe;
                    // Only the first issue on the address is checked, and its key only has to
                    // contain the update-blocked name.
                    if (addressInput != null && addressInput.CreateNewAddressIfOrdersExist && issues != null && issues[0] != null && issues[0].Key.Contains("CannotUpdateAddressIssue"))
                    {
                        //Individual customer has an order that ties to this address
                        addressesToStop.Add(addressDetail);
                    }
                }

                //Rebuild customer object and fill Customer BO
                customers = CustomerHelpers.BuildCustomerObject(input, "I", addressesToStop);

                //Save
                if (ValidationHelpers.SaveBusinessObjectCollection(customers))
                {
                    // The rebuilt customer's ids are returned, because the variable now points to
                    // the rebuilt collection.
                    return new SaveCustomerOutput()
                    {
                        MasterCustomerId = customers[0].MasterCustomerId,
                        SubCustomerId = customers[0].SubCustomerId,
                        operationResult = true
                    };
                }
                else
                {

                    // Only the first address input is read, because the loop breaks at once; with
                    // no addresses both flags stay false, which leads to Cancel.
                    bool relationshipAsPrimary = false, isEndOldPrimaryRelationship = false;

                    foreach (SaveAddressInput sai in input.Addresses)
                    {
                        relationshipAsPrimary = sai.SetRelationshipAsPrimary.GetValueOrDefault(false);
                        isEndOldPrimaryRelationship = sai.EndOldPrimaryRelationship.GetValueOrDefault(false);
                        break;
                    }

                    // Primary with end-old gives Ok, primary alone gives No, and not primary gives
                    // Cancel whatever the end-old flag says.
                    if (relationshipAsPrimary && isEndOldPrimaryRelationship != false)
                    {
                        ValidationHelpers.SetResponseForSpecificIssue(customers.ValidationIssues, "PrimaryEmployerAlreadyExistsIssue", new IssueResponse(StandardResponseEnum.Ok));
                    }
                    else if (relationshipAsPrimary)
                    {
                        ValidationHelpers.SetResponseForSpecificIssue(customers.ValidationIssues, "PrimaryEmployerAlreadyExistsIssue", new IssueResponse(StandardResponseEnum.No));
                    }
                    else
                    {
                        ValidationHelpers.SetResponseForSpecificIssue(customers.ValidationIssues, "PrimaryEmployerAlreadyExistsIssue", new IssueResponse(StandardResponseEnum.Cancel));
                    }

                    // The collection is not rebuilt here, so the issue response set above is what
                    // this save uses.
                    if (ValidationHelpers.SaveBusinessObjectCollection(customers))
                    {
                        return new SaveCustomerOutput()
                        {
                            MasterCustomerId = customers[0].MasterCustomerId,
                            SubCustomerId = customers[0].SubCustomerId,
                            operationResult = true
                        };
                    }
                    else
                    {
                        // Carries the issue collection from the third attempt.
                        throw new BusinessException(customers.ValidationIssues);    
                    }
                }
            }
        }
        #endregion
    }
}

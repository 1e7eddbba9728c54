/*
 * Deletes one address from a customer loaded into a CALNENIX Customers collection. On success it
 * returns the customer's refreshed profile by running MobileGetProfile. DoProcess loads the
 * customer by master and sub ID, finds the address by CustomerAddressID and refuses records whose
 * PrioritySeq is 0. It then calls DeleteCustomerAddress and saves the collection. If that save
 * fails with Error-severity issues, it marks the remaining addresses as validated, strips
 * non-error issues with RemoveAllNonErrorValidationIssues and saves once more. Failures set
 * isError and append messages to one StringBuilder, so the profile lookup runs only when no step
 * flagged an error.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.DataServices.Serialization;
    using System;
    using System.Collections.Specialized;
    using System.Text;
    using CALNENIX;
    using CALNENIX.API.Core;
    using CALNENIX.API.Core.Validation;
    using CALNENIX.API.CustomerInfo;
    using CALNENIX.Enumerations;
    using Milerel.Logging;

    /// <summary>
    /// this class defines Mobile Delete Address Service Operation
    /// </summary>
    internal class MobileDeleteAddress : IServiceOperationManager
    {
        /// <summary>
        /// logger object
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// This method defines the service operation: MobileDeleteAddress
        /// It deletes the customer's Address
        /// </summary>
        /// <param name="StateMgr">BOC State Provider(optional)</param>
        /// <param name="o">Instance of the input entity type</param>
        /// <returns>Instance of the output entity type</returns>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Locals are declared before the try block so that the catch block and the final
            // isError check can reach them.
            MobileDeleteAddressInput input = null;
            MobileGetProfileOutput output = null;
            MobileGetProfile profile = null;
            ICustomers customers = null;
            ICustomerAddressDetail addressDetail = null;
            ListDictionary keys = null;
            StringBuilder strBuilder = null;
            // Failures are recorded here rather than thrown on the spot. The throw happens after
            // the try block, because an exception thrown inside it would be caught and replaced by
            // the generic message.
            Boolean isError = false;

            try
            {
                customers = null;
                addressDetail = null;
                // An empty output object exists from the start and is replaced by the profile
                // result only on success.
                output = new MobileGetProfileOutput();
                // An input of another entity type makes this cast throw, and the catch turns that
                // into the generic failure.
                input = (MobileDeleteAddressInput)o;
                strBuilder = new StringBuilder();

                // A fresh Customers collection is created, scoped to the configured default
                // organization and organization unit.
                customers = (ICustomers)CALNENIX.Global.GetCollection(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId, NamespaceEnum.CustomerInfo, "Customers");
                // SubCustomerID is nullable (its Value is read later), so this int cast throws
                // when it has no value.
                customers.Fill(input.MasterCustomerID, (int)input.SubCustomerID);

                // No loaded rows means no customer matched the ID pair, and every later step is
                // skipped.
                if (customers.Count == 0)
                {
                    isError = true;
                    strBuilder.Append("No such customer exists.");
                    strBuilder.AppendLine();
                }
                else
                {
                    // CustomerAddressID is the only key given, so FindObject matches the address
                    // by its ID alone.
                    keys = new ListDictionary();
                    keys.Add("CustomerAddressID", input.AddressId);
                    
                    // Only the first customer's address details are searched; the as-cast yields
                    // null when nothing of that type is found.
                    addressDetail = customers[0].AddressDetails.FindObject(keys) as ICustomerAddressDetail;

                    if (addressDetail == null)
                    {
                        isError = true;
                        strBuilder.Append("Unable to retrieve address details for the given customer address id. " + input.AddressId.Value.ToString());
                        strBuilder.AppendLine();
                    }
                    else
                    {
                        // A PrioritySeq of 0 stops the operation before any change is made to the
                        // collection.
                        if (addressDetail.PrioritySeq == 0)
                        {
                            isError = true;
                            strBuilder.Append("Priority sequence of the address record not set.");
                            strBuilder.AppendLine();
                        }
                        else
                        {
                            // A false result from DeleteCustomerAddress is reported through
                            // whatever validation issues the collection holds at that point.
                            if (customers[0].DeleteCustomerAddress(input.AddressId.Value, input.AddressType))
                            {
                                // SetAddModOper runs after the change and before the first Save.
                                AddModOperHelper.SetAddModOper(customers, input);

                                // A first save that fails with only non-error issues is reported
                                // as a failure with the collection's validation issues.
                                if (!customers.Save())
                                {
                                    // The retry path is taken only when the failed save left at
                                    // least one Error-severity issue.
                                    if (customers.ValidationIssues.ErrorCount() > 0)
                                    {
                                        // Every address still on the first customer is flagged as
                                        // validated before the retry; with no addresses left, the
                                        // loop does nothing.
                                        for (int iCounter = 0; iCounter <= customers[0].AddressDetails.Count - 1; iCounter++)
                                        {
                                            customers[0].AddressDetails[iCounter].Address.IsAddressValidated = true;
                                        }

                                        this.RemoveAllNonErrorValidationIssues(customers);

                                        // If the second save also fails, every issue still in the
                                        // collection is reported; if it succeeds, isError stays
                                        // false.
                                        if (!customers.Save())
                                        {
                                            isError = true;
                                            foreach (CALNENIX.API.Core.Validation.IIssue issue in customers.ValidationIssues)
                                            {
                                                strBuilder.Append(issue.Message);
                                                strBuilder.AppendLine();
                                            }
                                        }
                                    }
                                    else
                                    {
                                        isError = true;
                                        foreach (CALNENIX.API.Core.Validation.IIssue issue in customers.ValidationIssues)
                                        {
                                            strBuilder.Append(issue.Message);
                                            strBuilder.AppendLine();
                                        }
                                    }
                                }
                            }
                            else
                            {
                                isError = true;
                                foreach (CALNENIX.API.Core.Validation.IIssue issue in customers.ValidationIssues)
                                {
                                    strBuilder.Append(issue.Message);
                                    strBuilder.AppendLine();
                                }
                            }
                        }
                    }
                }

                if (!isError)
                {
                    profile = new MobileGetProfile();
                    // The subject and the requester are both set to the same customer with IsStaff
                    // false, and RecordType is copied from the loaded customer.
                    MobileGetProfileInput getProfileInput = new MobileGetProfileInput
                    {
                        MasterCustomerId = input.MasterCustomerID,
                        SubCustomerId = Convert.ToInt32(input.SubCustomerID.Value),
                        ReqMasterCustomerId = input.MasterCustomerID,
                        ReqSubCustomerId = Convert.ToInt32(input.SubCustomerID.Value),
                        IsStaff = false,
                        RecordType = customers[0].RecordType
                    };

                    // The profile result becomes the output; the as-cast gives null if
                    // MobileGetProfile returns another type.
                    output = profile.DoProcess(StateMgr, getProfileInput) as MobileGetProfileOutput;
                }
            }
            catch (Exception ex)
            {
                // The serialized input is logged first so the failing request can be seen next to
                // the exception.
                _logger.Error("Input Parameter : " + Environment.NewLine + input.ToSerializedXml());
                // Any messages gathered before the exception are appended to the logged text.
                _logger.ErrorException("Exception thrown inside MobileDeleteAddress.DoProcess - " + ex.Message + strBuilder.ToString(), ex);

                // The caller gets only this generic message; the details stay in the log.
                throw ValidationHelpers.CreateException("Exception thrown while deleting an address.");
            }

            if (isError)
            {
                // The gathered messages, one per line, follow this fixed prefix.
                throw ValidationHelpers.CreateException("Call to MobileDeleteAddress failed with the following exception : " + strBuilder.ToString());
            }

            return output;
        }

        /// <summary>
        /// this method removes all non error level validation issues encountered while saving
        /// </summary>
        /// <param name="pCustomers">customers object</param>
        private void RemoveAllNonErrorValidationIssues(ICustomers pCustomers)
        {
            System.Collections.Generic.List<CALNENIX.API.Core.Validation.IIssue> nonError = null;

            // The removal list is built only when an Error-severity issue exists; with none, the
            // collection is left as it is.
            if (pCustomers.ValidationIssues.ErrorCount() > 0)
            {
                nonError = new System.Collections.Generic.List<CALNENIX.API.Core.Validation.IIssue>();

                // The first pass only collects issues, since removing them while indexing forward
                // would shift later items. For example, issues [Error, Warning,
                // UpdatePrimaryJobTitleOnCustomerIssue] end as [Error,
                // UpdatePrimaryJobTitleOnCustomerIssue].
                for (int iCounter = 0; iCounter <= pCustomers.ValidationIssues.Count - 1; iCounter++)
                {
                    // Error-severity issues are kept so that a later save is still judged on them.
                    if (pCustomers.ValidationIssues[iCounter].Severity != IssueSeverityEnum.Error)
                    {
                        //Specifying the selected response as response 0. Currently only IssueUpdatePrimaryJobTitleOnCustomer is designed to handle this in special manner
                        //Will need to be changed if we intent to support any other issues here.
                        if (pCustomers.ValidationIssues[iCounter].GetType().Name == "UpdatePrimaryJobTitleOnCustomerIssue")
                        {
                            pCustomers.ValidationIssues[iCounter].Responses.SelectedResponse = pCustomers.ValidationIssues[iCounter].Responses[0];
                        }
                        else
                        {
                            // Any other non-error issue is queued for removal.
                            nonError.Add(pCustomers.ValidationIssues[iCounter]);
                        }
                    }
                }

                // The second pass removes the queued issues from the live collection.
                for (int iCounter = 0; iCounter <= nonError.Count - 1; iCounter++)
                {
                    pCustomers.ValidationIssues.Remove(nonError[iCounter]);
                }
            }
        }
    }
}

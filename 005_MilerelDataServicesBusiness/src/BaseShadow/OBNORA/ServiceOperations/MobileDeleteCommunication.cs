/*
 * Deletes one non-primary communication record from a customer and, on success, returns the
 * customer's refreshed profile from MobileGetProfile. CommunicationId carries a type code and a
 * location code separated by a comma, and both are used as lookup keys on the first customer's
 * Communications. After the record is removed from the collection, the collection is saved. If
 * that save fails with Error-severity issues, the code marks the addresses as validated, drops
 * non-error issues through RemoveAllNonErrorValidationIssues and saves again. Errors are gathered
 * in isError and a StringBuilder and thrown together after the try block.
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
    /// This Operation is used to Delete an existing Customer communication.
    /// </summary>
    internal class MobileDeleteCommunication : IServiceOperationManager
    {
        /// <summary>
        /// logger object
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// This method defines the service operation: MobileDeleteCommunication
        /// It Delete an existing Customer communication.
        /// </summary>
        /// <param name="StateMgr">BOC State Provider(optional)</param>
        /// <param name="o">Instance of the input entity type</param>
        /// <returns>Instance of the output entity type</returns>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Locals are declared before the try block so that the catch block and the final
            // isError check can reach them.
            MobileDeleteCommunicationInput input = null;
            MobileGetProfileOutput output = null;
            MobileGetProfile profile = null;
            ICustomers customers = null;
            ICustomerCommunication customerCommunication = null;
            ListDictionary keys = null;
            StringBuilder strBuilder = null;

            string sCommunicationTypeCode = string.Empty;
            string sCommunicationLocationCode = string.Empty;
            // Failures are recorded instead of thrown inside the try, because the catch would
            // replace their messages with its generic one.
            Boolean isError = false;

            try
            {
                customers = null;
                customerCommunication = null;
                // An empty output object is kept unless the delete succeeds and the profile is
                // fetched.
                output = new MobileGetProfileOutput();
                input = (MobileDeleteCommunicationInput)o;
                strBuilder = new StringBuilder();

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
                    // The ID is split on commas: "A,B" gives type code "A" and location code "B".
                    // Without a comma, the index 1 read throws, and the catch reports the generic
                    // failure.
                    sCommunicationTypeCode = input.CommunicationId.Split(',')[0];
                    sCommunicationLocationCode = input.CommunicationId.Split(',')[1];

                    // Both codes must match for FindObject to return the record.
                    keys = new ListDictionary();
                    keys.Add("CommTypeCode", sCommunicationTypeCode);
                    keys.Add("CommLocationCode", sCommunicationLocationCode);

                    // Only the first customer's communications are searched; the as-cast yields
                    // null when nothing matches.
                    customerCommunication = customers[0].Communications.FindObject(keys) as ICustomerCommunication;

                    if (customerCommunication == null)
                    {
                        isError = true;
                        strBuilder.Append("Unable to retrieve communication record.");
                        strBuilder.AppendLine();
                    }
                    else
                    {
                        // A record flagged primary is refused before anything is removed.
                        if (customerCommunication.PrimaryFlag == true)
                        {
                            isError = true;
                            strBuilder.Append("Cannot delete a primary communication record.");
                            strBuilder.AppendLine();
                        }
                        else
                        {
                            // The record is removed from the in-memory collection first; it is
                            // persisted only by the Save below.
                            customers[0].Communications.Remove(customerCommunication);
                            AddModOperHelper.SetAddModOper(customers, input);

                            // A first save that fails only on warnings is reported as a failure,
                            // since the removal was not persisted.
                            if (!customers.Save())
                            {
                                // The retry path is taken only when the failed save left at least
                                // one Error-severity issue.
                                if (customers.ValidationIssues.ErrorCount() > 0)
                                {
                                    // The addresses, not the communications, are flagged as
                                    // validated before the retry; with no addresses, the loop does
                                    // nothing.
                                    for (int iCounter = 0; iCounter <= customers[0].AddressDetails.Count - 1; iCounter++)
                                    {
                                        customers[0].AddressDetails[iCounter].Address.IsAddressValidated = true;
                                    }

                                    // Non-error issues are stripped so that the second save is
                                    // judged on what remains.
                                    this.RemoveAllNonErrorValidationIssues(customers);

                                    if (!customers.Save())
                                    {
                                        isError = true;
                                        // A fresh builder discards earlier text, so the message
                                        // holds only the issues left after the second save.
                                        strBuilder = new StringBuilder();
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

                    // The profile result becomes the output; the as-cast gives null if another
                    // type comes back.
                    output = profile.DoProcess(StateMgr, getProfileInput) as MobileGetProfileOutput;
                }
            }
            catch (Exception ex)
            {
                // The serialized input is logged before the exception details.
                _logger.Error("Input Parameter : " + Environment.NewLine + input.ToSerializedXml());
                _logger.Error("Exception thrown inside MobileDeleteCommunication.DoProcess - " + ex.Message + strBuilder.ToString(), ex);

                // The caller gets only this generic message; the details stay in the log.
                throw ValidationHelpers.CreateException("Exception thrown while deleting a customer communication.");
            }

            if (isError)
            {
                // The gathered messages, one per line, follow this fixed prefix.
                throw ValidationHelpers.CreateException("Call to MobileDeleteCommunication failed with the following exception : " + strBuilder.ToString());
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

            // Nothing is removed unless an Error-severity issue exists.
            if (pCustomers.ValidationIssues.ErrorCount() > 0)
            {
                nonError = new System.Collections.Generic.List<CALNENIX.API.Core.Validation.IIssue>();

                // Issues are collected first and removed in a separate pass, since removing them
                // while indexing forward would skip items.
                for (int iCounter = 0; iCounter <= pCustomers.ValidationIssues.Count - 1; iCounter++)
                {
                    // Error-severity issues always stay in the collection.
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

                // The queued issues are removed from the live collection.
                for (int iCounter = 0; iCounter <= nonError.Count - 1; iCounter++)
                {
                    pCustomers.ValidationIssues.Remove(nonError[iCounter]);
                }
            }
        }
    }
}

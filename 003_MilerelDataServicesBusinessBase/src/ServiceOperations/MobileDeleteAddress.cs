/*
 * Deletes one address from a customer record and, on success, returns the customer's refreshed
 * mobile profile. DoProcess loads the customer, finds the address by its id, and rejects a missing
 * customer, a missing address or an address whose priority sequence is 0. It then deletes the
 * address, saves, and retries the save once after pruning validation issues with
 * RemoveAllNonErrorValidationIssues. Business failures set a flag and add lines to a shared
 * message builder rather than throwing, so the detailed message reaches the caller. Unexpected
 * exceptions are logged and replaced by a generic one.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Collections.Specialized;
using CALNENIX.Enumerations;
using CALNENIX.Shared;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX;
using Milerel.Logging;
using Milerel.DataServices.Serialization;
using Milerel.Persistence;


namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class MobileDeleteAddress : IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by all instances of the class; it is written only from the catch
        /// block.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        #region DoProcess Method
        /// <summary>
        /// Expects o to be a MobileDeleteAddressInput; any other type makes the cast throw, which
        /// the catch turns into the generic exception.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            //Declarations
            MobileDeleteAddressInput iInput = null;
            // Starts as an empty output but is replaced on the success path; the `as` cast there
            // leaves it null if the profile operation returns another type.
            MobileGetProfileOutput oResult = null;
            MobileGetProfile objMobileGetProfile = null;
            CALNENIX.API.CustomerInfo.ICustomers objCustomers = null;
            CALNENIX.API.CustomerInfo.ICustomerAddressDetail objCustomerAddressDetail = null;
            ListDictionary ldAddressInfo = null;
            // Collects one line per problem; its text becomes the message of the exception thrown
            // after the try block and is also appended to the log entry in the catch.
            StringBuilder sbErrorMessage = null;

            string addrTypeCode = string.Empty;
            string masterCustid = string.Empty;
            // Marks a business failure without throwing inside the try, so that the catch does not
            // replace the specific message with its generic one.
            bool bException = false;

            try
            {
                objCustomers = null;
                objCustomerAddressDetail = null;

                //Variable Initializations
                oResult = new MobileGetProfileOutput();
                iInput = ((MobileDeleteAddressInput)o);
                sbErrorMessage = new StringBuilder();
                
                // Gets a customer collection for the configured default organization and unit; the
                // cast fails, and lands in the catch, if another type comes back.
                objCustomers = (CALNENIX.API.CustomerInfo.ICustomers)CALNENIX.Global.GetCollection(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId, NamespaceEnum.CustomerInfo, "Customers");
               
                // The explicit cast of the nullable SubCustomerID throws InvalidOperationException
                // when it has no value, which ends in the generic exception.
                objCustomers.Fill(iInput.MasterCustomerID, (int)iInput.SubCustomerID);
            
                //customer should present 
                if (objCustomers.Count == 0 ) 
                {
                    bException = true;
                    sbErrorMessage.Append("No such customer exists.");
                    sbErrorMessage.AppendLine();
                  
                }
                else
                {
                    ldAddressInfo = new ListDictionary();
                    // The criteria dictionary holds a single pair, so the lookup matches on the
                    // address id alone.
                    ldAddressInfo.Add("CustomerAddressID", iInput.AddressId);
                  
                    // Only the first customer loaded is searched; a null result, whether nothing
                    // matched or the object is not an ICustomerAddressDetail, is treated as not
                    // found.
                    objCustomerAddressDetail = objCustomers[0].AddressDetails.FindObject(ldAddressInfo) as CALNENIX.API.CustomerInfo.ICustomerAddressDetail;

                    if (objCustomerAddressDetail == null)
                    {
                        bException = true;
                        // AddressId.Value throws if the id is null, so a null id leads to the
                        // generic exception rather than this message.
                        sbErrorMessage.Append("Unable to retrieve address details for the given customer address id. " + iInput.AddressId.Value.ToString());
                        sbErrorMessage.AppendLine();
                       
                    }
                    else 
                    {
                        // An address with priority sequence 0 is rejected before anything is
                        // deleted.
                        if (objCustomerAddressDetail.PrioritySeq == 0)
                        {
                            bException = true;
                            sbErrorMessage.Append("Priority sequence of the address record not set.");
                            sbErrorMessage.AppendLine();
                        }
                        else 
                        {
                            // Deletes by id and by the address type from the input; a false result
                            // skips the save and reports the collection's current validation
                            // issues.
                            if (objCustomers[0].DeleteCustomerAddress((long)iInput.AddressId, iInput.AddressType))
                            {
                                // Runs after the delete and before Save, so whatever it sets on
                                // the collection is part of the save.
                                AddModOperHelper.SetAddModOper(objCustomers, iInput);

                                if (!objCustomers.Save())
                                {
                                    //Check if there's error
                                    if (objCustomers.ValidationIssues.ErrorCount() > 0)
                                    {
                                        // Marks every address still on the first customer as
                                        // validated before the retry.
                                        for (int i = 0; i <= objCustomers[0].AddressDetails.Count - 1; i++)
                                        {
                                            objCustomers[0].AddressDetails[i].Address.IsAddressValidated = true;
                                        }

                                        // Leaves the error issues in place, plus any
                                        // UpdatePrimaryJobTitleOnCustomerIssue with its first
                                        // response selected; other warnings are dropped before the
                                        // second save.
                                        RemoveAllNonErrorValidationIssues(objCustomers);

                                        // The retry happens only when the first save reported
                                        // errors; a failed first save with no errors is reported as
                                        // a failure.
                                        if (!objCustomers.Save())
                                        {
                                            bException = true;

                                            // The message lists every issue that remains after the
                                            // second save.
                                            foreach (CALNENIX.API.Core.Validation.IIssue issue in objCustomers.ValidationIssues)
                                            {
                                                sbErrorMessage.Append(issue.Message);
                                                sbErrorMessage.AppendLine();
                                            }
                                        }
                                    }
                                    else
                                    {
                                        // The first save failed with no error-severity issues, so
                                        // every remaining issue is reported and no retry is made.
                                        bException = true;

                                        foreach (CALNENIX.API.Core.Validation.IIssue issue in objCustomers.ValidationIssues)
                                        {
                                            sbErrorMessage.Append(issue.Message);
                                            sbErrorMessage.AppendLine();
                                        }
                                    }
                                }
                            }
                            else
                            {
                                // The delete was refused; the issues on the collection at this
                                // point become the message.
                                bException = true;

                                foreach (CALNENIX.API.Core.Validation.IIssue issue in objCustomers.ValidationIssues)
                                {
                                    sbErrorMessage.Append(issue.Message);
                                    sbErrorMessage.AppendLine();
                                }
                            }
                        }

                    }
                }
                 
             
                // The profile is reloaded only when no business failure was recorded, so the
                // caller gets the state after the delete.
                if (bException == false)
                {
                    objMobileGetProfile = new MobileGetProfile();

                    // The same customer is both the target and the requester, with IsStaff false
                    // and the record type taken from the customer just loaded.
                    MobileGetProfileInput objGetInput = new MobileGetProfileInput()
                    {
                        MasterCustomerId = iInput.MasterCustomerID,
                        SubCustomerId = Convert.ToInt32(iInput.SubCustomerID.Value),
                        ReqMasterCustomerId = iInput.MasterCustomerID,
                        ReqSubCustomerId = Convert.ToInt32(iInput.SubCustomerID.Value),
                        IsStaff = false,
                        RecordType = objCustomers[0].RecordType
                    };

                    oResult = objMobileGetProfile.DoProcess(StateMgr, objGetInput) as MobileGetProfileOutput;
                }
            }
            catch (Exception ex)
            {
                // Logs the serialized input before the exception is replaced, because the caller
                // receives only the generic text.
                _logger.Error("Input Parameter : " + Environment.NewLine + iInput.ToSerializedXml());
                _logger.ErrorException("Exception thrown inside MobileDeleteAddress.DoProcess - " + ex.Message + sbErrorMessage.ToString(), ex);
                // Any exception in the try, including one from the profile reload, reaches the
                // caller only as this generic message; details stay in the log.
                throw ValidationHelpers.CreateException("Exception thrown while deleting an address.");
            }

            if (bException)
            {
                // Thrown outside the try so the catch cannot swallow it; the collected lines
                // follow the fixed prefix.
                throw ValidationHelpers.CreateException("Call to MobileDeleteAddress failed with the following exception : " + sbErrorMessage.ToString());
            }

            return oResult;
        }

        #endregion


        #region THree Bypass Functions
      
        /// <summary>
        /// Gets all the issues other than the error and makes it selectedResponse.
        /// </summary>
        /// <param name="pCustomers"></param>
        void RemoveAllNonErrorValidationIssues(CALNENIX.API.CustomerInfo.ICustomers pCustomers)
        {

            // Non-error issues are gathered into this separate list and removed only after the
            // scan, so removing them does not shift the indices the forward loop still has to
            // visit.
            System.Collections.Generic.List<CALNENIX.API.Core.Validation.IIssue> oIssueToRemove = null;

            // Does nothing when there are no errors; DoProcess calls it only after that same check
            // has already passed.
            if (pCustomers.ValidationIssues.ErrorCount() > 0)
            {
                oIssueToRemove = new System.Collections.Generic.List<CALNENIX.API.Core.Validation.IIssue>();
                for (int i = 0; i <= pCustomers.ValidationIssues.Count - 1; i++)
                {
                    // Issues with Error severity are never touched, so they are still present for
                    // the second save.
                    if (!(pCustomers.ValidationIssues[i].Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Error))
                    {
                        // Matches on the runtime type name as a string. For example, issues [Error
                        // A, Warning B, UpdatePrimaryJobTitleOnCustomerIssue C] leave A, and C
                        // with its first response selected; B is removed.
                        if (pCustomers.ValidationIssues[i].GetType().Name == "UpdatePrimaryJobTitleOnCustomerIssue")
                        {
                            // Needs at least one response; indexing an empty Responses collection
                            // would throw.
                            pCustomers.ValidationIssues[i].Responses.SelectedResponse = pCustomers.ValidationIssues[i].Responses[0];
                        }
                        else
                        {
                            oIssueToRemove.Add(pCustomers.ValidationIssues[i]);
                        }
                    }
                }
                for (int i = 0; i <= oIssueToRemove.Count - 1; i++)
                {
                    pCustomers.ValidationIssues.Remove(oIssueToRemove[i]);
                }
            }
        }
        #endregion

         
    }
}

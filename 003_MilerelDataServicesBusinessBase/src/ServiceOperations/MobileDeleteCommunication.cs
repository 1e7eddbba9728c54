/*
 * Deletes one communication record from a customer and, on success, returns the customer's
 * refreshed mobile profile. DoProcess loads the customer and splits the input's CommunicationId
 * into a communication type code and a location code. It uses them to find the record, refuses
 * primary records, removes the record and saves. A failed save with errors is retried once after
 * the addresses are marked validated and the non-error issues are pruned by
 * RemoveAllNonErrorValidationIssues. Failures are gathered in a message builder behind a flag and
 * thrown after the try, while unexpected exceptions are logged and replaced with a generic one.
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
    class MobileDeleteCommunication : IServiceOperationManager
    {
        /// <summary>
        /// Logger shared by all instances; written only when an exception is caught.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        #region DoProcess Method
        /// <summary>
        /// The cast to MobileDeleteCommunicationInput throws for any other input type, and the
        /// catch turns that into the generic exception.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            //Declarations
            MobileDeleteCommunicationInput iInput = null;
            MobileGetProfileOutput oResult = null;
            MobileGetProfile objMobileGetProfile = null;
            CALNENIX.API.CustomerInfo.ICustomers objCustomers = null;
            CALNENIX.API.CustomerInfo.ICustomerCommunication objCustomerCommunication = null;
            ListDictionary ldCommInfo = null;
            // Holds the lines that become the business-failure exception message; the catch also
            // appends it to the log entry.
            StringBuilder sbErrorMessage = null;

            string commCode = string.Empty;
            string locCode = string.Empty;
            // Lets validation failures skip the remaining steps and be thrown after the try, so
            // their detail is not replaced by the catch's generic message.
            bool bException = false;

            try
            {
                objCustomers = null;
                objCustomerCommunication = null;

                //Variable Initializations
                oResult = new MobileGetProfileOutput();
                iInput = ((MobileDeleteCommunicationInput)o);
                sbErrorMessage = new StringBuilder();

                objCustomers = (CALNENIX.API.CustomerInfo.ICustomers)CALNENIX.Global.GetCollection(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId, NamespaceEnum.CustomerInfo, "Customers");
                // A SubCustomerID without a value makes the explicit int cast throw, which ends in
                // the generic exception.
                objCustomers.Fill(iInput.MasterCustomerID, (int)iInput.SubCustomerID);

                //customer should present 
                if (objCustomers.Count == 0)
                {
                    bException = true;
                    sbErrorMessage.Append("No such customer exists.");
                    sbErrorMessage.AppendLine();
                }
                else
                {
                    // CommunicationId is read as "type,location": "A,B" gives "A" and "B", and any
                    // further parts are ignored.
                    commCode = iInput.CommunicationId.Split(',')[0];
                    // An id with no comma has a single part, so index 1 throws
                    // IndexOutOfRangeException and the caller gets the generic exception.
                    locCode = iInput.CommunicationId.Split(',')[1];

                    ldCommInfo = new ListDictionary();
                    ldCommInfo.Add("CommTypeCode", commCode);
                    ldCommInfo.Add("CommLocationCode", locCode);

                    
                    // Only the first customer loaded is searched, matching both codes; null means
                    // no match or an object that is not an ICustomerCommunication.
                    objCustomerCommunication = objCustomers[0].Communications.FindObject(ldCommInfo) as CALNENIX.API.CustomerInfo.ICustomerCommunication;

                    if (objCustomerCommunication == null)
                    {
                        bException = true;
                        sbErrorMessage.Append("Unable to retrieve communication record.");
                        sbErrorMessage.AppendLine();
                       
                    }
                    else
                    {
                        // Primary communications are refused before any change is made to the
                        // collection.
                        if (objCustomerCommunication.PrimaryFlag)
                        {
                            bException = true;
                            sbErrorMessage.Append("Cannot delete a primary communication record.");
                            sbErrorMessage.AppendLine();
                         
                        }
                        else
                        {
                            //Delete the communication
                            objCustomers[0].Communications.Remove(objCustomerCommunication);
                            // Called after the removal and before Save, so its changes are saved
                            // together with the deletion.
                            AddModOperHelper.SetAddModOper(objCustomers, iInput);

                            // On success nothing more is recorded and the flow goes on to the
                            // profile reload.
                            if (!objCustomers.Save())
                            {
                                //Check if there's error
                                if (objCustomers.ValidationIssues.ErrorCount() > 0)
                                {
                                    // Before the retry, every address on the first customer is
                                    // flagged as validated, as in the address deletion.
                                    for (int i = 0; i <= objCustomers[0].AddressDetails.Count - 1; i++)
                                    {
                                        objCustomers[0].AddressDetails[i].Address.IsAddressValidated = true;
                                    }

                                    // Keeps the error issues and any
                                    // UpdatePrimaryJobTitleOnCustomerIssue, with its first
                                    // response selected, and drops every other non-error issue.
                                    RemoveAllNonErrorValidationIssues(objCustomers);

                                    if (!objCustomers.Save())
                                    {
                                        bException = true;
                                        // A fresh builder, so the message lists only the issues
                                        // left after the second save.
                                        sbErrorMessage = new StringBuilder();

                                        foreach (CALNENIX.API.Core.Validation.IIssue issue in objCustomers.ValidationIssues)
                                        {
                                            sbErrorMessage.Append(issue.Message);
                                            sbErrorMessage.AppendLine();
                                        }
                                    }
                                }
                                else
                                {
                                    // The save failed without error-severity issues; the fixed
                                    // line is followed by every remaining issue, and no retry is
                                    // made.
                                    bException = true;
                                    sbErrorMessage.Append("Unable to save the customer.");
                                    sbErrorMessage.AppendLine();

                                    foreach (CALNENIX.API.Core.Validation.IIssue issue in objCustomers.ValidationIssues)
                                    {
                                        sbErrorMessage.Append(issue.Message);
                                        sbErrorMessage.AppendLine();
                                    }
                                }
                            }                                     

                        }
                    }

                }


                // The profile is reloaded only when nothing failed, so it reflects the
                // communication list after the save.
                if (bException == false)
                {
                    objMobileGetProfile = new MobileGetProfile();

                    // The customer requests its own profile as a non-staff user, with the record
                    // type of the customer just loaded.
                    MobileGetProfileInput objGetInput = new MobileGetProfileInput()
                    {
                        MasterCustomerId = iInput.MasterCustomerID,
                        SubCustomerId = Convert.ToInt32(iInput.SubCustomerID.Value),
                        ReqMasterCustomerId = iInput.MasterCustomerID,
                        ReqSubCustomerId = Convert.ToInt32(iInput.SubCustomerID.Value),
                        IsStaff = false,
                        RecordType = objCustomers[0].RecordType
                    };

                    // The `as` cast yields null if the profile operation returns a different
                    // output type.
                    oResult = objMobileGetProfile.DoProcess(StateMgr, objGetInput) as MobileGetProfileOutput;
                }
            }
            catch (Exception ex)
            {
                // The serialized input is logged because the caller sees only the generic message
                // below.
                _logger.Error("Input Parameter : " + Environment.NewLine + iInput.ToSerializedXml());
                _logger.Error("Exception thrown inside MobileDeleteCommunication.DoProcess - " + ex.Message + sbErrorMessage.ToString(), ex);
                // Covers every exception in the try, including ones from the profile reload.
                throw ValidationHelpers.CreateException("Exception thrown while deleting a customer communication.");
            }

            if (bException)
            {
                // Outside the try, so this detailed exception reaches the caller unchanged.
                throw ValidationHelpers.CreateException("Call to MobileDeleteCommunication failed with the following exception : " + sbErrorMessage.ToString());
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

            // Removals are deferred to this list so the forward index loop over ValidationIssues
            // is not disturbed while it scans.
            System.Collections.Generic.List<CALNENIX.API.Core.Validation.IIssue> oIssueToRemove = null;

            // Without any error-severity issue the collection is left unchanged.
            if (pCustomers.ValidationIssues.ErrorCount() > 0)
            {
                oIssueToRemove = new System.Collections.Generic.List<CALNENIX.API.Core.Validation.IIssue>();
                for (int i = 0; i <= pCustomers.ValidationIssues.Count - 1; i++)
                {
                    if (!(pCustomers.ValidationIssues[i].Severity == CALNENIX.API.Core.Validation.IssueSeverityEnum.Error))
                    {
                        // The issue is picked out by its runtime type name; it stays with its
                        // first response selected, which requires Responses to have at least one
                        // entry.
                        if (pCustomers.ValidationIssues[i].GetType().Name == "UpdatePrimaryJobTitleOnCustomerIssue")
                        {
                            pCustomers.ValidationIssues[i].Responses.SelectedResponse = pCustomers.ValidationIssues[i].Responses[0];
                        }
                        else
                        {
                            oIssueToRemove.Add(pCustomers.ValidationIssues[i]);
                        }
                    }
                }
                // Removal happens only after the scan has visited every issue.
                for (int i = 0; i <= oIssueToRemove.Count - 1; i++)
                {
                    pCustomers.ValidationIssues.Remove(oIssueToRemove[i]);
                }
            }
        }
        #endregion


    }
}

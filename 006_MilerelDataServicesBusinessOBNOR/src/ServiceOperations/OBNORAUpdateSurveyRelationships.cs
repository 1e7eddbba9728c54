/*
 * Loads one customer by master and sub customer id, optionally sets its job function and primary
 * job title, and reconciles three contact relationships (services, survey info, web access) with
 * the matching boolean flags on the input. For each code, a true flag with no active matching
 * relationship adds one starting today, and a false flag with an active one gets an end date. The
 * collection is then saved. If that save fails, any job-title-on-addresses issue is answered Yes
 * and the save is retried once. Issues left after the retry are copied into the output.
 */
namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using CALNENIX.API.CustomerInfo;
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using CALNENIX.Enumerations;
    using CALNENIX.API.Base.CustomerInfo;
    using Milerel.DataServices.Business.OBNORA.Helpers;
    using CALNENIX.API.Core.Validation;
    using CALNENIX.API.Core;
    using CALNENIX.API.Base;
    using CALNENIX.Common;

    /// <summary>
    /// Service operation whose DoProcess casts the generic entity and hands it to
    /// UpdateSurveyRelationships, which does all the work.
    /// </summary>
    internal class OBNORAUpdateSurveyRelationships : IServiceOperationManager
    {

        /// <summary>
        /// Lookups compare the type and codes case-insensitively, and new relationships are written
        /// with these exact strings.
        /// </summary>
        private const string C_CONTACT_REL_TYPE = "CONTACT";
        private const string C_MSECSERVICES_REL_CODE = "SERVICES";
        private const string C_MSECSURVEYINFO_REL_CODE = "SVY_INFO";
        private const string C_MSECWEBACCESS_REL_CODE = "WEB_ACCESS";
        private const string C_EMPLOYER_RECIPROCAL_CODE = "EMPLOYER";

        /// <summary>
        /// The input must be an OBNORAUpdateSurveyRelationshipsInput; any other entity type makes
        /// the cast throw InvalidCastException.
        /// </summary>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {
            OBNORAUpdateSurveyRelationshipsInput oOBNORAUpdateSurveyRelationshipsInput = (OBNORAUpdateSurveyRelationshipsInput)o;
            OBNORAUpdateSurveyRelationshipsOutput oOBNORAUpdateSurveyRelationshipsOutput = this.UpdateSurveyRelationships(oOBNORAUpdateSurveyRelationshipsInput);

            return oOBNORAUpdateSurveyRelationshipsOutput;
        }

        private OBNORAUpdateSurveyRelationshipsOutput UpdateSurveyRelationships(OBNORAUpdateSurveyRelationshipsInput oInput)
        {
            // The collection is scoped to the input's organization and unit; the filters added
            // below narrow it before Fill loads any rows.
            ICustomers customers = (ICustomers)CALNENIX.Global.GetCollection(oInput.OrganizationId, oInput.OrganizationUnitId, NamespaceEnum.CustomerInfo, CALNENIX.CollectionNames.CustomerInfo.Customers);
            ICustomerRelationship relationship;
            ICustomerRelationship oldRelationship;
            OBNORAUpdateSurveyRelationshipsOutput oOBNORAUpdateSurveyRelationshipsOutput = new OBNORAUpdateSurveyRelationshipsOutput();
            // These flags stay false when the customer has no active survey relationships, so
            // every true input flag then creates a relationship.
            bool webAccessRelationshipExists = false;
            bool sevicesRelationshipExists = false;
            bool svyInfoRelationshipExists = false;

            // The codes here are upper case, which is why relationship codes are upper-cased
            // before StringInArr is called.
            string[] strSurveyRelationships = new string[]{C_MSECSERVICES_REL_CODE, C_MSECSURVEYINFO_REL_CODE, C_MSECWEBACCESS_REL_CODE};

            customers.Filter.Add(CALNENIX.PropertyNames.CustomerInfo.Customer.MasterCustomerId, oInput.MasterCustomerId);
            // SubCustomerId is converted to a string for the filter value.
            customers.Filter.Add(CALNENIX.PropertyNames.CustomerInfo.Customer.SubCustomerId, Convert.ToString(oInput.SubCustomerId));
            customers.Fill();

            // All edits need exactly one matching customer; with zero or several rows they are
            // skipped, but Save below still runs.
            if (customers != null && customers.Count == 1)
            {
                //UPDATE JOB FUNCTION
                if (!string.IsNullOrEmpty(oInput.JobFunctionCodeString))
                {
                    // A null or empty input value leaves the stored job function unchanged; the
                    // job title below follows the same rule.
                    customers[0].JobFunctionCodeString = oInput.JobFunctionCodeString;
                }

                if (!string.IsNullOrEmpty(oInput.JobTitleCodeString))
                {
                    customers[0].PrimaryJobTitle = oInput.JobTitleCodeString;
                }

                //RETRIEVE LIST OF ALL EXISTING OBNORA RELATIONSHIPS
                List<ICustomerRelationship> existingRelationships = customers[0].Relationships.Cast<ICustomerRelationship>()
                            .Where(item => Utilities.StringsEqual(item.RelationshipTypeString, C_CONTACT_REL_TYPE, true) && Utilities.StringInArr(item.RelationshipCodeString.ToUpper(), strSurveyRelationships) && item.ActiveFlag).ToList();

                // Only relationships of type CONTACT with one of the three codes and ActiveFlag
                // set count as existing, so inactive ones are ignored.
                if(existingRelationships != null && existingRelationships.Count > 0)
                {
                    // Each flag is true if any active relationship carries that code, even when
                    // there are duplicates.
                    webAccessRelationshipExists = existingRelationships.Where(x => Utilities.StringsEqual(x.RelationshipCodeString, C_MSECWEBACCESS_REL_CODE, true)).Any();
                    sevicesRelationshipExists = existingRelationships.Where(x => Utilities.StringsEqual(x.RelationshipCodeString, C_MSECSERVICES_REL_CODE, true)).Any();
                    svyInfoRelationshipExists = existingRelationships.Where(x => Utilities.StringsEqual(x.RelationshipCodeString, C_MSECSURVEYINFO_REL_CODE, true)).Any();
                }
                //UPDATE SERVICES RELATIONSHIP
                if (oInput.OBNORAServicesRelationship == true && !sevicesRelationshipExists)
                {
                    //CREATE NEW SERVICES RELATIONSHIP
                    relationship = customers[0].Relationships.AddNew();
                    // This branch runs only for a true flag with no active services relationship.
                    // A true flag with one already present, or a false flag with none, changes
                    // nothing.
                    relationship.RelatedMasterCustomerId = oInput.RelatedMasterCustomerId;
                    relationship.RelatedSubCustomerId = (int)oInput.RelatedSubCustomerId;
                    relationship.RelationshipTypeString = C_CONTACT_REL_TYPE;
                    relationship.RelationshipCodeString = C_MSECSERVICES_REL_CODE;
                    relationship.ReciprocalCodeString = C_EMPLOYER_RECIPROCAL_CODE;
                    // BeginDate uses the date part of the server clock, so a relationship added
                    // today starts today.
                    relationship.BeginDate = CALNENIX.Global.ServerDateTime.Date;
                }
                else if(oInput.OBNORAServicesRelationship == false && sevicesRelationshipExists)
                {
                    //RETRIEVE THE EXISTING RELATIONSHIP
                    oldRelationship = existingRelationships.Cast<ICustomerRelationship>()
                                .Where(item => Utilities.StringsEqual(item.RelationshipCodeString, C_MSECSERVICES_REL_CODE, true)).FirstOrDefault();

                    //END ANY RELATIONSHIPS NO LONGER SELECTED.
                    if (oldRelationship != null)
                    {
                        // A relationship that began before today ends yesterday, so it is no
                        // longer in effect today. For example, begin on the 3rd and today the 10th
                        // gives an end date of the 9th.
                        if (oldRelationship.BeginDate.Date < CALNENIX.Global.ServerDateTime.Date)
                        {
                            oldRelationship.EndDate = CALNENIX.Global.ServerDateTime.Date.AddDays(-1);
                        }
                        else
                        {
                            // A relationship that begins today or later ends today, which keeps
                            // the end date from falling before the begin date. For example, begin
                            // on the 10th and today the 10th gives an end date of the 10th.
                            oldRelationship.EndDate = CALNENIX.Global.ServerDateTime.Date;
                        }
                    }
                }

                //UPDATE SURVEY INFO RELATIONSHIP
                if (oInput.OBNORASurveyInfoRelationship == true && !svyInfoRelationshipExists)
                {
                    //CREATE NEW OBNORASurveyInfo RELATIONSHIP
                    relationship = customers[0].Relationships.AddNew();
                    // This is the same creation pattern as services, here for a survey info
                    // relationship when none is active.
                    relationship.RelatedMasterCustomerId = oInput.RelatedMasterCustomerId;
                    relationship.RelatedSubCustomerId = (int)oInput.RelatedSubCustomerId;
                    relationship.RelationshipTypeString = C_CONTACT_REL_TYPE;
                    relationship.RelationshipCodeString = C_MSECSURVEYINFO_REL_CODE;
                    relationship.ReciprocalCodeString = C_EMPLOYER_RECIPROCAL_CODE;
                    relationship.BeginDate = CALNENIX.Global.ServerDateTime.Date;
                }
                else if (oInput.OBNORASurveyInfoRelationship == false && svyInfoRelationshipExists)
                {
                    //RETRIEVE THE EXISTING RELATIONSHIP
                    oldRelationship = existingRelationships.Cast<ICustomerRelationship>()
                                .Where(item => Utilities.StringsEqual(item.RelationshipCodeString, C_MSECSURVEYINFO_REL_CODE, true)).FirstOrDefault();

                    //END ANY RELATIONSHIPS NO LONGER SELECTED.
                    if (oldRelationship != null)
                    {
                        // The end date is set the same way as for services: yesterday if the
                        // relationship began before today, otherwise today.
                        if (oldRelationship.BeginDate.Date < CALNENIX.Global.ServerDateTime.Date)
                        {
                            oldRelationship.EndDate = CALNENIX.Global.ServerDateTime.Date.AddDays(-1);
                        }
                        else
                        {
                            oldRelationship.EndDate = CALNENIX.Global.ServerDateTime.Date;
                        }
                    }
                }

                //UPDATE WEB ACCESS RELATIONSHIP
                if (oInput.OBNORAWebAccessRelationship == true && !webAccessRelationshipExists)
                {
                    //CREATE NEW WEB ACCESS RELATIONSHIP
                    relationship = customers[0].Relationships.AddNew();
                    // This is the same creation pattern, here for a web access relationship when
                    // none is active.
                    relationship.RelatedMasterCustomerId = oInput.RelatedMasterCustomerId;
                    relationship.RelatedSubCustomerId = (int)oInput.RelatedSubCustomerId;
                    relationship.RelationshipTypeString = C_CONTACT_REL_TYPE;
                    relationship.RelationshipCodeString = C_MSECWEBACCESS_REL_CODE;
                    relationship.ReciprocalCodeString = C_EMPLOYER_RECIPROCAL_CODE;
                    relationship.BeginDate = CALNENIX.Global.ServerDateTime.Date;
                }
                else if (oInput.OBNORAWebAccessRelationship == false && webAccessRelationshipExists)
                {
                    //RETRIEVE THE EXISTING RELATIONSHIP
                    oldRelationship = existingRelationships.Cast<ICustomerRelationship>()
                                .Where(item => Utilities.StringsEqual(item.RelationshipCodeString, C_MSECWEBACCESS_REL_CODE, true)).FirstOrDefault();

                    //END ANY RELATIONSHIPS NO LONGER SELECTED.
                    if (oldRelationship != null)
                    {
                        // The end date follows the same yesterday-or-today rule used for the other
                        // two codes.
                        if (oldRelationship.BeginDate.Date < CALNENIX.Global.ServerDateTime.Date)
                        {
                            oldRelationship.EndDate = CALNENIX.Global.ServerDateTime.Date.AddDays(-1);
                        }
                        else
                        {
                            oldRelationship.EndDate = CALNENIX.Global.ServerDateTime.Date;
                        }
                    }
                }
            }

            // Save runs even when no single customer matched and nothing was changed; a true
            // result means success with no issues reported.
            if (customers.Save() == false)
            {
                // On a failed save, each validation issue is inspected, and only
                // job-title-on-addresses issues get an automatic answer.
                foreach (IIssue issue in customers.ValidationIssues)
                {
                    if (issue is UpdateJobTitleOnAddressesIssue)
                    {
                        // Answering Yes accepts the prompt to carry the job title onto addresses,
                        // so the retry below can pass that check.
                        issue.Responses.SelectedResponse = issue.Responses[StandardResponseEnum.Yes];
                    }
                }
                // The second save is the last attempt. If it fails, Success is false and the
                // remaining issues are copied into RelationshipIssues.
                if (customers.Save() == false)
                {
                    oOBNORAUpdateSurveyRelationshipsOutput.Success = false;
                    // The issues are converted into the output's entity set with "Customer" passed
                    // as the label.
                    CensusContactHelper.TransformValidationIssuesToEntitySet(customers.ValidationIssues, oOBNORAUpdateSurveyRelationshipsOutput.RelationshipIssues, "Customer");
                }
                else
                    oOBNORAUpdateSurveyRelationshipsOutput.Success = true;

            }
            else
                oOBNORAUpdateSurveyRelationshipsOutput.Success = true;

            // The output always comes back with Success set; RelationshipIssues is filled only
            // when the retry also fails.
            return oOBNORAUpdateSurveyRelationshipsOutput;

        }
    }
}

/*
 * Adds a relationship on a related customer's record pointing to the input customer and saves it,
 * optionally end-dating a matching active relationship first. The related customer is loaded by
 * master and sub id, and relationships change only when exactly one customer matches. If the save
 * fails, each open required validation issue gets its default response and the save is retried
 * once. Failure is reported, with the issues copied to the output, when nothing needed a response
 * or the retry fails.
 */
using Milerel.DataServices.EF.Model.OBNORA.ComplexTypes;
using System;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.OBNORA.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using WC = CALNENIX.Common;

namespace Milerel.DataServices.Business.OBNORA.ServiceOperations
{
    internal class OBNORAUpdateCustomerRelationships : IServiceOperationManager
    {
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            var oInput = (OBNORAUpdateCustomerRelationshipsInput)o;
            var oOutput = UpdateCustomerRelationships(oInput);
            return oOutput;
        }

        private OBNORAUpdateCustomerRelationshipsOutput UpdateCustomerRelationships(OBNORAUpdateCustomerRelationshipsInput oInput)
        {
            var customers = (ICustomers)CALNENIX.Global.GetCollection(oInput.OrganizationId, oInput.OrganizationUnitId,
                                                                   CALNENIX.Enumerations.NamespaceEnum.Customer,
                                                                   "Customers");
            var output = new OBNORAUpdateCustomerRelationshipsOutput();
            // Only the date part of the server time is used, so every begin and end date set here
            // falls on a day boundary.
            var serverDateToday = CALNENIX.Global.ServerDateTime.Date;
            customers.Filter.Add("MasterCustomerId", oInput.RelatedMasterCustomerId);
            // The sub id is converted to a string because the filter is given string values.
            customers.Filter.Add("SubCustomerId", Convert.ToString(oInput.RelatedSubCustomerId));
            customers.Fill();
            // When zero or several customers match, no relationship is touched, but Save below
            // still runs.
            if (customers != null && customers.Count == 1)
            {
                //If previous main contact needs to end, end-date the relationship if not already end-dated.
                if (oInput != null && !string.IsNullOrEmpty(oInput.MasterCustomerIdToEndRelationship))
                {
                    // The relationship and reciprocal codes are matched swapped, mirroring how the
                    // new relationship below stores them from the related customer's side. Only
                    // the first active match to the given master and sub id is ended.
                    var relationshipToEnd = customers[0].Relationships.Cast<ICustomerRelationship>().Where(item => 
                                        WC.Utilities.StringsEqual(item.RelationshipTypeString, oInput.RelationshipType, true) &&
                                        WC.Utilities.StringsEqual(item.RelationshipCodeString, oInput.ReciprocalCode, true) &&
                                        WC.Utilities.StringsEqual(item.ReciprocalCodeString, oInput.RelationshipCode, true) &&
                                        WC.Utilities.StringsEqual(item.RelatedMasterCustomerId, oInput.MasterCustomerIdToEndRelationship, true) &&
                                        item.RelatedSubCustomerId == oInput.SubCustomerIdToEndRelationship &&
                                        item.ActiveFlag).FirstOrDefault();

                    // A relationship whose begin date is after today is left untouched.
                    if (relationshipToEnd != null && relationshipToEnd.BeginDate <= serverDateToday)
                    {
                        // A relationship that began before today ends yesterday, and one that
                        // began today ends today, since its end cannot precede its begin.
                        relationshipToEnd.EndDate = relationshipToEnd.BeginDate < serverDateToday ? serverDateToday.AddDays(-1) : serverDateToday;
                        if (WC.Utilities.StringsEqual(oInput.RelationshipCode, "MAIN_CONTACT", true))
                            relationshipToEnd.PrimaryContactFlag = false;
                    }
                }

                // The new relationship is added whether or not an old one was found and ended.
                var newRelationship = customers[0].Relationships.AddNew();

                newRelationship.RelatedMasterCustomerId = oInput.MasterCustomerId;
                // SubCustomerId is read with .Value, so a null sub id throws
                // InvalidOperationException here.
                newRelationship.RelatedSubCustomerId = oInput.SubCustomerId.Value;
                newRelationship.RelationshipTypeString = oInput.RelationshipType;
                newRelationship.RelationshipCodeString = oInput.ReciprocalCode;
                newRelationship.ReciprocalCodeString = oInput.RelationshipCode;
                // Beginning today means a replaced relationship that began earlier ends the day
                // before, so the two do not overlap.
                newRelationship.BeginDate = serverDateToday;

                if (WC.Utilities.StringsEqual(oInput.RelationshipCode, "MAIN_CONTACT", true))
                    newRelationship.PrimaryContactFlag = true;
            }
            if (!customers.Save())
            {
                bool needsFurtherResponse = false;
                foreach (var issue in customers.ValidationIssues)
                {
                    if (issue.ResponseRequired && !issue.Responded)
                    {
                        // Each required, unanswered issue takes its default response, and the flag
                        // records that a retry is worth attempting.
                        issue.Responses.SelectedResponse = issue.Responses.DefaultResponse;
                        needsFurtherResponse = true;
                    }
                }

                // When no issue needed a response the second Save is skipped by short-circuit and
                // failure is reported immediately.
                if (!needsFurtherResponse || !customers.Save())
                {
                    output.IsSuccess = false;
                    CensusContactHelper.TransformValidationIssuesToEntitySet(customers.ValidationIssues, output.Validations, "Customer");
                }
                else
                    output.IsSuccess = true;
            }
            else
                output.IsSuccess = true;
            return output;
        }
    }
}

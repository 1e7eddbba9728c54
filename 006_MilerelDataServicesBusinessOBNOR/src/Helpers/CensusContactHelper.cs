/*
 * Copies validation issues from the core validation library into Entity Framework ValidationIssue
 * entities. Each issue gets a set of response option entities, and the option matching the issue's
 * default response is flagged. Each created entity is tagged with the caller's category string.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Collections;
using CALNENIX.API.Core.Validation;
using Validation = CALNENIX.API.Core.Validation;
using ValidationDataModels = Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    public class CensusContactHelper
    {
        
        internal static void TransformValidationIssuesToEntitySet(IIssuesCollection issues, EntityCollection<ValidationDataModels.ValidationIssue> entitySet, string category)
        {
            if (entitySet == null)
            {
                entitySet = new EntityCollection<ValidationDataModels.ValidationIssue>();
            }

            // Issues are added in enumeration order, one entity per issue, with no de-duplication
            // by Key.
            foreach (IIssue rawIssue in issues)
            {
                var theIssue = new ValidationDataModels.ValidationIssue
                {
                    Key = rawIssue.Key,
                    Caption = rawIssue.Caption,
                    Message = rawIssue.Message,
                    Severity = (int)rawIssue.Severity,
                    Category = category,
                    ResponseRequired = rawIssue.ResponseRequired,
                    Responded = rawIssue.Responded,
                };

                // Keeps the text after the last '.' in the runtime type's Name; for example, a
                // Name of "A.B" splits to ["A","B"] and gives "B".
                string[] nameParts = rawIssue.GetType().Name.Split(".".ToCharArray());
                if (nameParts.Length > 0)
                {
                    theIssue.Name = nameParts[nameParts.Length - 1];
                }

                // When the issue has no response, SelectedResponse keeps the entity's default
                // value.
                if (rawIssue.Response != null)
                {
                    theIssue.SelectedResponse = rawIssue.Response.Value;
                }

                theIssue.ResponseOptions = new EntityCollection<ValidationDataModels.ValidationIssueResponseOption>();

                // The default is read once before the loop so each option is compared against the
                // same value.
                IssueResponse defaultIssueResponse = rawIssue.Responses.DefaultResponse;
                // Responses is enumerated through its CollectionBase form, and each item is cast
                // to IssueResponse.
                foreach (IssueResponse rawIssueResponse in (CollectionBase)rawIssue.Responses)
                {
                    var theIssueResponse = new ValidationDataModels.ValidationIssueResponseOption
                    {
                        Value = rawIssueResponse.Value,
                        Text = rawIssueResponse.Description
                    };

                    // Options are matched to the default by Value alone, so every option sharing
                    // that value is flagged. With no default response, no option is flagged.
                    if (defaultIssueResponse != null && rawIssueResponse.Value == defaultIssueResponse.Value)
                    {
                        theIssueResponse.IsDefault = true;
                    }

                    theIssue.ResponseOptions.Add(theIssueResponse);
                }

                entitySet.Add(theIssue);
            }
        }

    }
}

/*
 * Turns validation issues from a business object into readable messages, exceptions and data-model
 * entities, and applies responses to those issues. On the save path, SaveBusinessObjectCollection
 * saves once; if that fails, SetDefaultResponses answers open issues with the model's configured
 * defaults and the save is retried. Responses sent by a client enter through SetResponses, which
 * matches each response to an issue by key or by type name. TransformValidationIssuesToEntitySet
 * flattens issues into ValidationIssue entities with their response options. Several helpers
 * identify an issue by the last dot-separated piece of its runtime type name.
 */
using System;
using System.Data.Services;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.API.Core.Validation;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System.Data.Objects.DataClasses;
using System.Collections.Generic;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.ServiceInfoDefinition;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.Helpers
{
    internal static class ValidationHelpers
    {
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// With no issues, this returns "Generic error". Otherwise entries are concatenated with no
        /// separator between them. For example, an Error "Bad qty" followed by a Warning "Low
        /// stock" answered "yes" gives "Please validate 1: Error: Bad qty2: Warning: Low stock",
        /// followed by the upper-cased response text "YES".
        /// </summary>
        internal static String GetValidationMessage(IIssuesCollection issues)
        {
            String dataServiceMessage = "Generic error";

            for (int i = 0; i < issues.Count; i++)
            {
                string responseText = string.Empty;

                // Response text is added only when the issue required a response, has one, and its
                // value is non-empty.
                if (issues[i].ResponseRequired && issues[i].Responded && issues[i].Response != null && !String.IsNullOrEmpty(issues[i].Response.Value))
                {
                    responseText = " Resonse: " + issues[i].Response.Value.ToUpper() + " ";
                }

                if (i == 0)
                {
                    dataServiceMessage = "Please validate 1: " + GetSeverityDescription(issues[i].Severity) + ": " + issues[i].Message + responseText ;
                }
                else
                {
                    dataServiceMessage = dataServiceMessage + (i + 1).ToString() + ": " + GetSeverityDescription(issues[i].Severity) + ": " + issues[i].Message + responseText;
                }
            }

            return dataServiceMessage;
        }

        /// <summary>
        /// Builds the message with GetValidationMessage and also hands the issues themselves to
        /// ExceptionManager.
        /// </summary>
        internal static DataServiceException CreateValidationException(IIssuesCollection validationIssues)
        {
            String dataServiceMessage = GetValidationMessage(validationIssues); 

            return ExceptionManager.CreateValidationException(dataServiceMessage, validationIssues);
        }

        internal static DataServiceException CreateValidationException(string message, string friendlyMessage)
        {

            return ExceptionManager.CreateValidationIssueException(message, friendlyMessage);
        }

        internal static DataServiceException CreateException(string exceptionMessage)
        {
            return ExceptionManager.CreateException(exceptionMessage);
        }

        /// <summary>
        /// Severity values outside the four listed cases give an empty string.
        /// </summary>
        internal static string GetSeverityDescription(IssueSeverityEnum severity)
        {
            string result = string.Empty;
            switch (severity)
            {
                case IssueSeverityEnum.Error:
                    result = "Error";
                    break;
                case IssueSeverityEnum.Information:
                    result = "Information";
                    break;
                case IssueSeverityEnum.Question:
                    result = "Question";
                    break;
                case IssueSeverityEnum.Warning:
                    result = "Warning";
                    break;
            }

            return result;
        }

        /// <summary>
        /// The collection's result is the result of the second save. That save runs regardless of
        /// how many defaults SetDefaultResponses was able to apply.
        /// </summary>
        internal static bool SaveBusinessObjectCollection(CALNENIX.API.Core.IBusinessObjectCollection collection)
        {
            bool saved = true;
            if (!collection.Save())
            {

                ValidationHelpers.SetDefaultResponses(collection.ValidationIssues);
                saved = collection.Save();
            }
            return saved;
        }

        /// <summary>
        /// Counts the issues that need a response and have none. For each one, it looks up the
        /// model issue with the same name in the service information and selects the response whose
        /// value equals that issue's default, ignoring case. It returns true when every counted
        /// issue received a default, which includes the case where there were none. Example: 3 open
        /// issues with 2 matched defaults returns false.
        /// </summary>
        internal static bool SetDefaultResponses(IIssuesCollection issues)
        {
            int totalNumberOfIssues = 0;
            int respondedIssues = 0;

            if (issues.Count > 0)
            {
                // The service information is fetched only when at least one issue exists.
                ServiceInformation modelValidationIssues = CALNENIX.Global.get_ServiceInformation("Milerel.DataServices.EF.Model.Base");
                foreach (CALNENIX.API.Core.Validation.IIssue issue in issues)
                {
                    if (issue.ResponseRequired && !issue.Responded)
                    {
                        totalNumberOfIssues = totalNumberOfIssues + 1;
                        // The issue's name is the last dot-separated piece of its runtime type
                        // name. It is matched against the model issue names.
                        string[] wordsInProtectedType = issue.GetType().Name.Split(".".ToCharArray());
                        string issueName = wordsInProtectedType[wordsInProtectedType.Length - 1];
                        foreach (Milerel.DataServices.Common.ServiceInfoDefinition.ValidationIssue modelIssue in modelValidationIssues.ValidationIssues)
                        {
                            if (modelIssue.Name == issueName)
                            {
                                foreach (CALNENIX.API.Core.Validation.IssueResponse response in issue.Responses)
                                {
                                    // Each response with a non-empty value is compared in turn;
                                    // the loop stops at the first one that matches the default.
                                    if (!String.IsNullOrEmpty(response.Value) && !string.IsNullOrEmpty(modelIssue.DefaultResponse))
                                    {
                                        if (response.Value.ToLower() == modelIssue.DefaultResponse.ToLower())
                                        {
                                            issue.Responses.SelectedResponse = response;
                                            respondedIssues = respondedIssues + 1;
                                            break;
                                        }
                                    }
                                }
                            }
                            // Stops scanning model entries as soon as the issue reports Responded.
                            if (issue.Responded)
                            {
                                break;
                            }
                        }
                    }
                }
            }

            return totalNumberOfIssues == respondedIssues;
        }

        /// <summary>
        /// A response string that does not parse as StandardResponseEnum leaves the issues
        /// unchanged, and nothing is reported.
        /// </summary>
        internal static void SetResponseForSpecificIssue(IIssuesCollection issues, string issueName, string response)
        {
            CALNENIX.API.Core.Validation.StandardResponseEnum standardResponse;
            if (Enum.TryParse<CALNENIX.API.Core.Validation.StandardResponseEnum>(response, out standardResponse))
                SetResponseForSpecificIssue(issues, issueName, new IssueResponse(standardResponse));
        }

        /// <summary>
        /// Only the first issue that still needs a response and whose type name matches receives
        /// it. Issues that already have an answer are skipped.
        /// </summary>
        internal static void SetResponseForSpecificIssue(IIssuesCollection issues, string issueName, IssueResponse response)
        {
            string responseIssueName;

            if (issues.Count > 0)
            {
                foreach (IIssue issue in issues)
                {
                    if (issue.ResponseRequired && !issue.Responded)
                    {
                        string[] wordsInProtectedType = issue.GetType().Name.Split(".".ToCharArray());
                        responseIssueName = wordsInProtectedType[wordsInProtectedType.Length - 1];
                        if (issueName == responseIssueName)
                        {

                            issue.Responses.SelectedResponse = response;

                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Returns false both when the string does not parse and when no issue has the key.
        /// </summary>
        internal static bool SetResponseForSpecificIssueByKey(IIssuesCollection issues, String key, string response)
        {
            CALNENIX.API.Core.Validation.StandardResponseEnum standardResponse;
            if (Enum.TryParse<CALNENIX.API.Core.Validation.StandardResponseEnum>(response, out standardResponse))
                return SetResponseForSpecificIssueByKey(issues, key, new IssueResponse(standardResponse));

            return false;
        }

        internal static bool SetResponseForSpecificIssueByKey(IIssuesCollection issues, String key, IssueResponse response)
        {
            // A null result from the key indexer is treated as "no such issue".
            IIssue issue = issues[key];
            if (issue == null)
            {
                return false;
            }
            issue.Responses.SelectedResponse = response;

            return true;
        }

        /// <summary>
        /// For each response, the issue key is tried first; the type name match is used only when
        /// the key is empty or did not find an issue.
        /// </summary>
        /// <summary>The responses given as entities of another model.</summary>
        internal static void SetResponses<T>(IIssuesCollection issues, EntityCollection<T> responses) where T : Milerel.DataServices.Common.Interfaces.BusinessEntity
        {
            // Copies the responses into a ValidationIssueResponse collection with AddAs and then
            // delegates. Null responses become an empty set, which the other overload ignores.
            var set = new EntityCollection<ValidationIssueResponse>();
            if (responses != null) set.AddAs(responses);
            SetResponses(issues, set);
        }

        internal static void SetResponses(IIssuesCollection issues, EntityCollection<ValidationIssueResponse> responses)
        {
            // Null or empty response lists change nothing.
            if (responses != null && responses.Count > 0)
            {
                bool responseSet;
                foreach(var response in responses)
                {
                    responseSet = false;
                    if (!String.IsNullOrEmpty(response.Key))
                    {
                        responseSet = SetResponseForSpecificIssueByKey(issues, response.Key, response.Response);
                    }
                    if (!responseSet && !String.IsNullOrEmpty(response.Name))
                    {
                        SetResponseForSpecificIssue(issues, response.Name, response.Response);
                    }
                }
            }
        }

        /// <summary>
        /// Returns the issue's own FriendlyMessage, except for GenericWarningForWeb issues whose
        /// message ends with one of two fixed suffixes. For those, the suffix is rewritten into a
        /// removal notice.
        /// </summary>
        internal static String getFriendlyMessage(CALNENIX.API.Core.Validation.IIssue issue)
        {
            string friendlyMessege = issue.FriendlyMessage;
            if (issue is CALNENIX.API.Base.OrderInfo.GenericWarningForWeb)
            {
                if(issue.Message.EndsWith("See Cross-Sell/Up-Sell items for alternatives."))
                {
                    friendlyMessege = issue.Message.Replace("See Cross-Sell/Up-Sell items for alternatives.", "It will be removed from this order.");
                }
                else if(issue.Message.EndsWith(" can only be purchased  by members"))
                {
                    friendlyMessege = issue.Message.Replace(" can only be purchased  by members", " is only available to members. It will be removed.");
                    if(friendlyMessege.Contains(" - "))
                    {
                        // Keeps only the text after the first " - ". For example, "ABC - Gold pin
                        // is only available to members. It will be removed." becomes "Gold pin is
                        // only available to members. It will be removed."
                        friendlyMessege = friendlyMessege.Substring(friendlyMessege.IndexOf(" - ") + 3);
                    }
                }
            }

            return friendlyMessege;
        }

        /// <summary>
        /// Appends one entity per issue with its response options and marks the option that equals
        /// the default response.
        /// </summary>
        /// <summary>The issues as validation issues of another model.</summary>
        internal static void TransformValidationIssuesToEntitySet<T>(IIssuesCollection issues, EntityCollection<T> entitySet, String category) where T : Milerel.DataServices.Common.Interfaces.BusinessEntity
        {
            // Builds base-model ValidationIssue entities in a temporary set, then adds them to the
            // caller's set with AddAs.
            var set = new EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>();
            TransformValidationIssuesToEntitySet(issues, set, category);
            entitySet.AddAs(set);
        }

        internal static void TransformValidationIssuesToEntitySet(IIssuesCollection issues, EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue> entitySet, String category)
        {
            if (entitySet == null) entitySet = new EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>();
            foreach (CALNENIX.API.Core.Validation.IIssue issue in issues)
            {
                Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue ValidationIssueRoot = new Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue
                {
                    Key = issue.Key,
                    Caption = issue.Caption,
                    Message = issue.Message,
                    FriendlyMessage  = getFriendlyMessage(issue),
                    Severity = Convert.ToInt32(issue.Severity),
                    SeverityDescription = GetSeverityDescription(issue.Severity),
                    Category = category,
                    ResponseRequired = issue.ResponseRequired,
                    Responded = issue.Responded
                };
                string[] wordsInProtectedType = issue.GetType().Name.Split(".".ToCharArray());
                if (wordsInProtectedType.Length > 0)
                {
                    ValidationIssueRoot.Name = wordsInProtectedType[wordsInProtectedType.Length - 1];
                }
                // SelectedResponse stays unset when the issue has no response.
                if (issue.Response != null)
                {
                    ValidationIssueRoot.SelectedResponse = issue.Response.Value;
                }

                ValidationIssueRoot.ResponseOptions = new EntityCollection<ValidationIssueResponseOption>();
                // Options are flagged IsDefault by comparing values with the default response.
                // When there is no default, no option is flagged.
                CALNENIX.API.Core.Validation.IssueResponse defaultResponse = issue.Responses.DefaultResponse;
                foreach (CALNENIX.API.Core.Validation.IssueResponse response in issue.Responses)
                {
                    ValidationIssueResponseOption option = new ValidationIssueResponseOption { Value = response.Value, Text = response.Description };
                    if (defaultResponse != null && response.Value == defaultResponse.Value)
                    {
                        option.IsDefault = true;
                    }
                    ValidationIssueRoot.ResponseOptions.Add(option);
                }
                entitySet.Add(ValidationIssueRoot);
            }
        }
        /// <summary>
        /// Walks backwards so that removing an item does not shift the indexes still to be visited.
        /// A null collection is ignored.
        /// </summary>
        internal static void RemovePropertyMissingIssues(IIssuesCollection issues)
        {
            if (issues != null)
            {
                for (int i = issues.Count -1; i >= 0; i--)
                {
                    if (issues[i] is CALNENIX.API.Core.Validation.BusinessObjectPropertyMissingIssue)
                    {
                        issues.Remove(issues[i]);
                    }
                }
            }
        }
    }
}

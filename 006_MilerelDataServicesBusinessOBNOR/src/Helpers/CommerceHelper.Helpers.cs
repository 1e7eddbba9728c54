/*
 * Turns issue collections from the CALNENIX API into numbered messages, exceptions and
 * ValidationIssue entity records. It also selects responses on issues that need one, so a business
 * object collection can be saved. Responses come from three places: defaults listed in the service
 * information, stored ValidationIssueResponse entities matched by key, and the same entities
 * matched by issue type name. That type name is the last dot-separated part of the issue's runtime
 * type name. It is written to each entity's Name by TransformValidationIssuesToEntitySet, so
 * responses saved from those entities can later be matched back by SetResponseForSpecificIssue.
 */
using System;
using System.Collections.Generic;
using System.Data.Services;
using System.Linq;
using System.Xml.Linq;
using CALNENIX.API.ApplicationInfo;
using CALNENIX.API.Base.OrderInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.Facet;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.SalesInfo;
using Milerel.DataServices.Common;

using Milerel.DataServices.Common.Exceptions;
using ServiceInfoDefinition = Milerel.DataServices.Common.ServiceInfoDefinition;
using Milerel.DataServices.Common.OBNORAModels;
using Milerel.DataServices.EF.Model.Base.DataModel;

using APIPropertyTypeEnum = CALNENIX.API.Core.Types.PropertyTypeEnum;
using DataModel = Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
    internal static class ValidationHelpers
    {
        /// <summary>
        /// Builds one string that numbers each issue from 1 and gives its severity word and
        /// message. For an issue that requires a response and has one, the response value is
        /// appended in upper case. With no issues the loop never runs, and the "Generic error" text
        /// is returned. Example: an error "A" and a warning "B" with no responses give "Please
        /// validate 1: Error: A2: Warning: B".
        /// </summary>
        internal static string GetValidationMessage(IIssuesCollection issues)
        {
            string validationMessages = "Generic error";
            for (int i = 0; i < issues.Count; i++)
            {
                string responseString = string.Empty;
                if (issues[i].ResponseRequired && issues[i].Responded)
                {
                    if (issues[i].Response != null &&
                        !string.IsNullOrEmpty(issues[i].Response.Value))
                    {
                        responseString = " Resonse: " + issues[i].Response.Value.ToUpper() + " ";
                    }
                }
                if (i == 0)
                {
                    validationMessages = "Please validate 1: " + GetSeverityDescription(issues[i].Severity) + ": " +
                                         issues[i].Message + responseString;
                }
                else
                {
                    validationMessages = validationMessages +
                                         (i + 1).ToString() + ": " + GetSeverityDescription(issues[i].Severity) + ": " +
                                         issues[i].Message
                        + responseString;
                }
            }
            return validationMessages;
        }

        /// <summary>
        /// Passes the numbered message from GetValidationMessage, together with the issues
        /// themselves, to ExceptionManager.
        /// </summary>
        internal static DataServiceException CreateValidationException(IIssuesCollection validationIssues)
        {
            string message = GetValidationMessage(validationIssues);
            return ExceptionManager.CreateValidationException(message, validationIssues);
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
        /// Maps a severity to its display word; any value outside the four listed cases yields an
        /// empty string.
        /// </summary>
        internal static string GetSeverityDescription(IssueSeverityEnum severity)
        {
            string severityDescription = string.Empty;
            switch (severity)
            {
                case IssueSeverityEnum.Error:
                    severityDescription = "Error";
                    break;
                case IssueSeverityEnum.Information:
                    severityDescription = "Information";
                    break;
                case IssueSeverityEnum.Question:
                    severityDescription = "Question";
                    break;
                case IssueSeverityEnum.Warning:
                    severityDescription = "Warning";
                    break;
            }
            return severityDescription;
        }

        internal static readonly Milerel.Logging.Logger _logger = Logging.LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Saves once. If that fails, it picks default responses for unanswered issues and saves a
        /// second time, returning the result of the second save. The result of SetDefaultResponses
        /// is not checked, so the retry runs even when only some issues received a default.
        /// </summary>
        internal static bool SaveBusinessObjectCollection(IBusinessObjectCollection collection)
        {
            bool success = true;
            if (collection.Save() == false)
            {
                // Try to automatically set the default response for all errors / warnings
                SetDefaultResponses(collection.ValidationIssues);
                success = collection.Save();
            }
            return success;
        }

        /// <summary>
        /// For each issue that needs a response and has none, finds the service-information entry
        /// with the same type name and selects the issue's response whose value matches that
        /// entry's default response, ignoring case. Returns true only when every such issue got a
        /// response. With no issues, or none waiting for a response, both counters stay zero and
        /// the result is true. Example: three open issues, two of them with matching defaults,
        /// gives 3 != 2 and false.
        /// </summary>
        internal static bool SetDefaultResponses(IIssuesCollection issues)
        {
            int issueCounter = 0, responseCounter = 0;
            if (issues.Count > 0)
            {
                // Fetched once for the whole loop, and only when there is at least one issue.
                ServiceInfoDefinition.ServiceInformation serviceInformation = CALNENIX.Global.get_ServiceInformation("Milerel.DataServices.EF.Model.Base");
                foreach (IIssue issue in issues)
                {
                    if (issue.ResponseRequired && !issue.Responded)
                    {
                        issueCounter++;
                        // The last dot-separated part of the runtime type name is the key compared
                        // with the service-information entry names.
                        string issueName = issue.GetType().Name.Split(".".ToCharArray())[issue.GetType().Name.Split(".".ToCharArray()).Length - 1];
                        // Now loop through all the data
                        foreach (ServiceInfoDefinition.ValidationIssue responseData in serviceInformation.ValidationIssues)
                        {
                            if (responseData.Name == issueName)
                            {
                                foreach (IssueResponse response in issue.Responses)
                                {
                                    if (!string.IsNullOrEmpty(response.Value) && !string.IsNullOrEmpty(responseData.DefaultResponse) &&
                                        response.Value.ToLower() == responseData.DefaultResponse.ToLower()
                                        )
                                    {
                                        // Selects only the first matching response; the break
                                        // stops the scan of this issue's responses.
                                        issue.Responses.SelectedResponse = response;
                                        responseCounter++;
                                        break;
                                    }
                                }
                            }
                            // We have found the issue, break out now
                            if (issue.Responded)
                            {
                                // Once a response is selected the issue counts as responded, so
                                // the remaining service-information entries are not searched.
                                break;
                            }
                        }
                    }
                }
            }
            if (issueCounter == responseCounter)
                return true;
            else
                return false;
        }

        /// <summary>
        /// Parses the text into a StandardResponseEnum and applies it by issue name; text that
        /// fails to parse is ignored without any signal to the caller.
        /// </summary>
        internal static void SetResponseForSpecificIssue(IIssuesCollection issues, string issueName, string response)
        {
            StandardResponseEnum stdResponse;
            if (Enum.TryParse<StandardResponseEnum>(response, out stdResponse))
            {
                SetResponseForSpecificIssue(issues, issueName, new IssueResponse(stdResponse));
            }
        }

        /// <summary>
        /// Sets the response on the first issue whose type name matches and that still waits for a
        /// response. Later issues with the same name are left unanswered.
        /// </summary>
        internal static void SetResponseForSpecificIssue(IIssuesCollection issues, string issueName, IssueResponse response)
        {
            if (issues.Count > 0)
            {
                foreach (IIssue issue in issues)
                {
                    if (issue.ResponseRequired && !issue.Responded)
                    {
                        string issueNameFromIssues = issue.GetType().Name.Split(".".ToCharArray())[issue.GetType().Name.Split(".".ToCharArray()).Length - 1];
                        if (issueName == issueNameFromIssues)
                        {
                            issue.Responses.SelectedResponse = response;
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Returns false both when the text does not parse and when no issue has the key.
        /// </summary>
        internal static bool SetResponseForSpecificIssueByKey(IIssuesCollection issues, string key, string response)
        {
            StandardResponseEnum stdResponse;
            if (Enum.TryParse<StandardResponseEnum>(response, out stdResponse))
            {
                return SetResponseForSpecificIssueByKey(issues, key, new IssueResponse(stdResponse));
            }
            return false;
        }
        internal static bool SetResponseForSpecificIssueByKey(IIssuesCollection issues, string key, IssueResponse response)
        {
            // A null result from the key lookup means nothing is set and false is returned, which
            // lets SetResponses fall back to matching by name.
            IIssue issue = issues[key];
            if (issue == null) return false;
            issue.Responses.SelectedResponse = response;
            return true;
        }

        /// <summary>
        /// Each stored response is tried first by key. If it has no key, the text does not parse,
        /// or no issue has that key, it is tried by issue name. Entries with neither a key nor a
        /// name are skipped.
        /// </summary>
        internal static void SetResponses(IIssuesCollection issues, System.Data.Objects.DataClasses.EntityCollection<DataModel.ValidationIssueResponse> responses)
        {
            if (responses != null && responses.Count > 0)
            {
                foreach (DataModel.ValidationIssueResponse res in responses)
                {
                    bool successfullySet = false;
                    // First try to find issues based on key
                    if (!string.IsNullOrEmpty(res.Key))
                    {
                        successfullySet = SetResponseForSpecificIssueByKey(issues, res.Key, res.Response);
                    }
                    // If cannot be set, try to set the response using the issue name
                    if (!successfullySet)
                    {
                        if (!string.IsNullOrEmpty(res.Name))
                        {
                            SetResponseForSpecificIssue(issues, res.Name, res.Response);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Rewrites two known message endings of GenericWarningForWeb issues into customer wording;
        /// every other issue keeps its FriendlyMessage. Example: "X - Item can only be purchased
        /// by members" becomes "X - Item is only available to members. It will be removed." The
        /// text after the first " - " is then kept, giving "Item is only available to members. It
        /// will be removed."
        /// </summary>
        internal static string getFriendlyMessage(IIssue issue)
        {
            string friendlyMessage = issue.FriendlyMessage;
            if (issue is GenericWarningForWeb)
            {
                if (issue.Message.EndsWith("See Cross-Sell/Up-Sell items for alternatives."))
                {
                    friendlyMessage = issue.Message.Replace("See Cross-Sell/Up-Sell items for alternatives.", "It will be removed from this order.");
                }
                else if (issue.Message.EndsWith(" can only be purchased  by members"))
                {
                    friendlyMessage = issue.Message.Replace(" can only be purchased  by members", " is only available to members. It will be removed.");
                    if (friendlyMessage.Contains(" - "))
                    {
                        friendlyMessage = friendlyMessage.Substring(friendlyMessage.IndexOf(" - ") + 3);
                    }
                }
            }
            return friendlyMessage;
        }

        /// <summary>
        /// Converts each issue into a ValidationIssue entity tagged with the given category and
        /// adds it to entitySet. Each entity copies the key, caption, message, friendly message,
        /// severity and its word, the response flags, the selected response value and one response
        /// option per possible response.
        /// </summary>
        internal static void TransformValidationIssuesToEntitySet(IIssuesCollection issues, System.Data.Objects.DataClasses.EntityCollection<DataModel.ValidationIssue> entitySet, string category)
        {
            if (entitySet == null)
            {
                entitySet = new System.Data.Objects.DataClasses.EntityCollection<DataModel.ValidationIssue>();
            }
            foreach (IIssue issue in issues)
            {
                DataModel.ValidationIssue validationIssue = new DataModel.ValidationIssue()
                {
                    Key = issue.Key,
                    Caption = issue.Caption,
                    Message = issue.Message,
                    FriendlyMessage = getFriendlyMessage(issue),
                    Severity = (int?)issue.Severity,
                    SeverityDescription = GetSeverityDescription(issue.Severity),
                    Category = category,
                    ResponseRequired = issue.ResponseRequired,
                    Responded = issue.Responded,
                };
                // Stored as Name so that a response sent back later can be matched to the issue by
                // SetResponseForSpecificIssue.
                string name = issue.GetType().Name.Split(".".ToCharArray())[issue.GetType().Name.Split(".".ToCharArray()).Length - 1];
                if (name != null)
                {
                    validationIssue.Name = name;
                }

                if (issue.Response != null)
                {
                    validationIssue.SelectedResponse = issue.Response.Value;
                }
                validationIssue.ResponseOptions = new System.Data.Objects.DataClasses.EntityCollection<DataModel.ValidationIssueResponseOption>();
                IssueResponse defaultResponse = issue.Responses.DefaultResponse;
                foreach (IssueResponse response in issue.Responses)
                {
                    var responseOption = new DataModel.ValidationIssueResponseOption()
                    {
                        Value = response.Value,
                        Text = response.Description,
                    };
                    // The option whose value equals the default response's value is flagged as the
                    // default; when there is no default response, no option is flagged.
                    if (defaultResponse != null && response.Value == defaultResponse.Value)
                    {
                        responseOption.IsDefault = true;
                    }
                    validationIssue.ResponseOptions.Add(responseOption);
                }

                entitySet.Add(validationIssue);
            }
        }

        /// <summary>
        /// Removes every BusinessObjectPropertyMissingIssue. The loop walks backwards so that a
        /// removal does not shift indexes still to be visited. A null collection is ignored.
        /// </summary>
        internal static void RemovePropertyMissingIssues(IIssuesCollection issues)
        {
            if (issues != null)
            {
                for (int i = issues.Count - 1; i >= 0; i--)
                {
                    var issue = issues[i];
                    if (issue is BusinessObjectPropertyMissingIssue)
                    {
                        issues.Remove(issues[i]);
                    }
                }
            }
        }
    }
}

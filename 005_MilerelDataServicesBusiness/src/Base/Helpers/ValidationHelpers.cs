/*
 * Helps business code turn CALNENIX validation issues into messages, exceptions and entity
 * records, and answer the issues that need a response. Issues are matched either by the last
 * dot-separated part of their type name or by key. Answers come from defaults in the service
 * information or from stored ValidationIssueResponse entities. SaveBusinessObjectCollection ties
 * these together: it retries a failed save once after applying default responses.
 */
using System.Linq;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Validation;
using System.Data.Services;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.ServiceInfoDefinition;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.Helpers
{
    internal static class ValidationHelpers
    {
        internal static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Starts from "Generic error", which an empty collection returns unchanged. Items are
        /// numbered from 1 and joined with no separator, so Error "A" and Warning "B" give "Please
        /// validate 1: Error: A2: Warning: B". An upper-cased response is appended only when the
        /// issue needs one, has been answered and has a non-empty value.
        /// </summary>
        internal static string GetValidationMessage(IIssuesCollection issues)
        {
            string msg = "Generic error";
            for (int i = 0; i < issues.Count; i++)
            {
                string responseText = string.Empty;
                if (issues[i].ResponseRequired && issues[i].Responded && issues[i].Response != null && !string.IsNullOrEmpty(issues[i].Response.Value))
                {
                    responseText = " Resonse: " + issues[i].Response.Value.ToUpper() + " ";
                }
                if (i == 0)
                {
                    msg = "Please validate 1: " + GetSeverityDescription(issues[i].Severity) + ": " + issues[i].Message + responseText;
                }
                else
                {
                    msg = msg + (i + 1) + ": " + GetSeverityDescription(issues[i].Severity) + ": " + issues[i].Message + responseText;
                }
            }
            return msg;
        }

        /// <summary>
        /// Builds one combined message from all the issues and passes both to ExceptionManager. The
        /// exception is returned, not thrown, so the caller must throw it.
        /// </summary>
        internal static DataServiceException CreateValidationException(IIssuesCollection validationIssues)
        {
            string message = GetValidationMessage(validationIssues);
            return ExceptionManager.CreateValidationException(message,validationIssues);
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
        /// Any severity outside these four cases gives an empty string.
        /// </summary>
        internal static string GetSeverityDescription(IssueSeverityEnum severity)
        {
            string severityDescription = string.Empty;

            switch (severity)
            {
                case IssueSeverityEnum.Warning:
                    severityDescription = "Warning";
                    break;
                case IssueSeverityEnum.Error:
                    severityDescription = "Error";
                    break;
                case IssueSeverityEnum.Information:
                    severityDescription = "Information";
                    break;
                case IssueSeverityEnum.Question:
                    severityDescription = "Question";
                    break;
            }

            return severityDescription;
        }


        /// <summary>
        /// After a failed first save, it runs SetDefaultResponses on the collection's issues and
        /// then saves exactly once more. It returns the result of that second save whether or not
        /// every issue was answered.
        /// </summary>
        internal static bool SaveBusinessObjectCollection(IBusinessObjectCollection collection)
        {
            bool isSaved = true;
            if (!collection.Save())
            {
                SetDefaultResponses(collection.ValidationIssues);
                isSaved = collection.Save();
            }
            return isSaved;
        }

        /// <summary>
        /// Answers each unanswered issue that needs a response with the default named for it in the
        /// Milerel.DataServices.EF.Model.OBNORA service information. Returns true when every such
        /// issue got an answer, which includes an empty collection or one with nothing to answer (0
        /// == 0). Two pending issues with only one matched default give false.
        /// </summary>
        internal static bool SetDefaultResponses(IIssuesCollection issues)
        {
            int IssuesRequiringResponse = 0;
            int IssuesResponded = 0;
            if (issues.Count > 0)
            {
                ServiceInformation serviceInfo = CALNENIX.Global.get_ServiceInformation("Milerel.DataServices.EF.Model.OBNORA");
                
                #region "Loop through each issue"
                foreach (IIssue issue in issues)
                {
                    if (issue.ResponseRequired && !issue.Responded)
                    {
                        IssuesRequiringResponse++;
                        //Get the Name only from the fully qualified name
                        string[] issueName = issue.GetType().Name.Split(".".ToCharArray());
                        string shortName = issueName[issueName.Length - 1];

                        #region "Loop through the issues for which we want to set responses, and see if the issue is one of them"
                        foreach (ValidationIssue serviceIssue in serviceInfo.ValidationIssues)
                        {
                            if (serviceIssue.Name == shortName)
                            {
                                #region "issue matches a service issue, so loop through the possible responses looking for one that matches the service defined response"
                                foreach (IssueResponse response in issue.Responses)
                                {
                                    // Both values are lowered before comparing, so a default of
                                    // "Yes" selects an option whose value is "YES". An empty value
                                    // on either side never matches.
                                    if (!string.IsNullOrEmpty(response.Value) && !string.IsNullOrEmpty(serviceIssue.DefaultResponse) && response.Value.ToLower() == serviceIssue.DefaultResponse.ToLower())
                                    {
                                        //we found the status (or response) that we want to use
                                        issue.Responses.SelectedResponse = response;
                                        IssuesResponded++;
                                        break;
                                    }
                                }
                                #endregion
                                //if the issue has a response at this point, we have handle it, and are done with the inner loop
                                if (issue.Responded)
                                {
                                    break;
                                }
                            }
                        }
                        #endregion
                    }
                }
                #endregion
            }
            return (IssuesRequiringResponse == IssuesResponded);

        }

        /// <summary>
        /// Enum.TryParse here is case-sensitive, and text that fails to parse is ignored without an
        /// error.
        /// </summary>
        internal static void SetResponseForSpecificIssue(IIssuesCollection issues, string issueName, string response)
        {
            StandardResponseEnum responseType;
            if (System.Enum.TryParse<StandardResponseEnum>(response, out responseType))
            {
                SetResponseForSpecificIssue(issues, issueName, new IssueResponse(responseType));
            }
        }

        /// <summary>
        /// Sets only the first unanswered issue that needs a response and whose short type name
        /// equals issueName. Later issues with the same name are left unchanged.
        /// </summary>
        internal static void SetResponseForSpecificIssue(IIssuesCollection issues, string issueName, IssueResponse response)
        {
            if (issues.Count > 0)
            {
                #region "Loop through each issue"
                foreach (IIssue issue in issues)
                {
                    if (issue.ResponseRequired && !issue.Responded)
                    {
                        //Get the Name only from the fully qualified name
                        string[] nameParts = issue.GetType().Name.Split(".".ToCharArray());
                        string shortName = nameParts[nameParts.Length - 1];

                        if (issueName == shortName)
                        {
                            //the name matches our selected name, so set the response and stop processing
                            issue.Responses.SelectedResponse = response;
                            break;
                        }
                    }
                }
                #endregion
            }
        }

        /// <summary>
        /// Returns false both when the text fails to parse and when no issue has the key, which
        /// lets SetResponses fall back to matching by name.
        /// </summary>
        internal static bool SetResponseForSpecificIssueByKey(IIssuesCollection issues, string key, string response)
        {
            StandardResponseEnum responseType;
            if (System.Enum.TryParse<StandardResponseEnum>(response, out responseType))
            {
                return SetResponseForSpecificIssueByKey(issues, key, new IssueResponse(responseType));
            }
            return false;
        }


        /// <summary>
        /// Unlike the name-based version, it sets the response whatever the values of
        /// ResponseRequired and Responded.
        /// </summary>
        internal static bool SetResponseForSpecificIssueByKey(IIssuesCollection issues, string key, IssueResponse response)
        {
            IIssue issue = issues[key];
            if (issue == null)
            {
                return false;
            }
            else
            {
                issue.Responses.SelectedResponse = response;
                return true;
            }

        }
        /// <summary>
        /// For each stored response, a non-empty Key is tried first. The Name is used only when
        /// there is no key or the key attempt returned false. For example, Key "k1" with no
        /// matching issue and Name "N" sets the first pending issue whose type is named N.
        /// </summary>
        internal static void SetResponses(IIssuesCollection issues, System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponse> responses)
        {
            if (responses != null && responses.Count > 0)
            {
                bool SetByKey;
                foreach (Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponse eResponse in responses)
                {
                    SetByKey = false;
                    if (!string.IsNullOrEmpty(eResponse.Key))
                    {
                        SetByKey = SetResponseForSpecificIssueByKey(issues, eResponse.Key, eResponse.Response);
                    }
                    if (!SetByKey && !string.IsNullOrEmpty(eResponse.Name))
                    {
                        SetResponseForSpecificIssue(issues, eResponse.Name, eResponse.Response);
                    }
                }

            }
        }
        /// <summary>
        /// Starts from the issue's own FriendlyMessage. It rewrites that message only for
        /// GenericWarningForWeb issues whose Message ends with one of two known suffixes.
        /// </summary>
        internal static string getFriendlyMessage(IIssue issue)
        {
            string friendlyMessage = issue.FriendlyMessage;
            #region "Additional friendly messages defined in the service layer"
            if (issue is CALNENIX.API.Base.OrderInfo.GenericWarningForWeb)
            {
                if (issue.Message.EndsWith("See Cross-Sell/Up-Sell items for alternatives."))
                    friendlyMessage = issue.Message.Replace("See Cross-Sell/Up-Sell items for alternatives.", "It will be removed from this order.");
                else if (issue.Message.EndsWith(" can only be purchased  by members"))
                {
                    //in this case, the message will include the errant product name - but not as a distinguishing key - need to do a string search
                    friendlyMessage = issue.Message.Replace(" can only be purchased  by members", " is only available to members. It will be removed.");
                    // Drops everything up to and including the first " - ". For example, "A - B
                    // can only be purchased  by members" becomes "B is only available to members.
                    // It will be removed."
                    if (friendlyMessage.Contains(" - "))
                    {
                        friendlyMessage = friendlyMessage.Substring(friendlyMessage.IndexOf(" - ") + 3);
                    }
                    
                    
                }
            }
            #endregion

            return friendlyMessage;
        }

        /// <summary>
        /// Copies each issue into a new ValidationIssue entity tagged with the given category and
        /// adds it to entitySet. The copy includes the issue's short type name, selected response
        /// and every response option.
        /// </summary>
        internal static void TransformValidationIssuesToEntitySet(IIssuesCollection issues, System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue> entitySet, string category)
        {
            if (entitySet == null)
            {
                entitySet = new System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue>();
            }

            foreach (IIssue issue in issues)
            {
                Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue eValidationIssue = new Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssue
                {
                    Key = issue.Key,
                    Caption = issue.Caption,
                    Message = issue.Message,
                    FriendlyMessage = getFriendlyMessage(issue),
                    Severity = (int)issue.Severity,
                    SeverityDescription = GetSeverityDescription(issue.Severity),
                    Category = category,
                    ResponseRequired = issue.ResponseRequired,
                    Responded = issue.Responded
                };

                //Get the Name only from the fully qualified name
                string[] issueName = issue.GetType().Name.Split(".".ToCharArray());
                if (issueName.Length > 0)
                {
                    eValidationIssue.Name = issueName[issueName.Length - 1];
                }
                if (issue.Response != null)
                {
                    eValidationIssue.SelectedResponse = issue.Response.Value;
                }

                //Add the response options to the validation issue collection
                eValidationIssue.ResponseOptions = new System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOption>();
                // An option is marked as the default when its Value equals the default response's
                // Value; if there is no default response, no option is marked.
                var defaultResponse = issue.Responses.DefaultResponse;
                foreach (IssueResponse response in issue.Responses)
                {
                    var responseOption = new Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponseOption()
                    {
                        Value = response.Value,
                        Text = response.Description,
                    };
                    if (defaultResponse != null && response.Value == defaultResponse.Value)
                    {
                        responseOption.IsDefault = true;
                    }
                    eValidationIssue.ResponseOptions.Add(responseOption);
                }
                entitySet.Add(eValidationIssue);
            }
        }

        /// <summary>
        /// Walks the collection backwards so that removing an item does not shift the indexes still
        /// to be visited. A null collection is left alone.
        /// </summary>
        internal static void RemovePropertyMissingIssues(IIssuesCollection issues)
        {
            if (issues != null)
            {
                for (int i = issues.Count-1; i >= 0; i--)
                {
                    if (issues[i] is BusinessObjectPropertyMissingIssue)
                    {
                        issues.Remove(issues[i]);
                    }
                }
            }
        }
    }
}

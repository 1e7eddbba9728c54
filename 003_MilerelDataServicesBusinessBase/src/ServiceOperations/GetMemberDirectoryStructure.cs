/*
 * Builds the search-page setup for a member directory. DoProcess runs the
 * MBR_DIR_SETUP_STRUCTURE_SP stored procedure for the requested directory id. When the procedure
 * returns rows, GetFullStructure reads directory-wide settings from the first row of the first
 * table and passes the second table to GetFieldList. GetFieldList turns each row into a search
 * field and calls GetOptionList on that same row to build the field's choices, which come from a
 * comma-separated list, cached application codes or subcodes, or a SQL command run through the
 * data layer. Procedure failures and exceptions come back as an output carrying an error code and
 * message rather than being thrown.
 */
#region Using Directives
    using System;
    using System.Linq;
    using System.Web.Script.Serialization;
    using System.ServiceModel.Web;
    using System.Data;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;

    using CALNENIX.API.Core;
    using CALNENIX.API.Core.pCommon;
    using CALNENIX.API.Core.pCommon.Data;
    using CALNENIX.API.Core.pCommon.Data.Bo;
    using CALNENIX.API.Core.Security;
    using CALNENIX.API.Interfaces;
    using CALNENIX.API.CachedApplicationData;
    using CALNENIX.API.ApplicationInfo;

    using CALNENIX.DataAccess;
    using CALNENIX.DataAccess.Filters;
    using CALNENIX.Interfaces;
    using CALNENIX.JobManagement;
    using CALNENIX.Shared;
    using CALNENIX.Shared.Data.Validation;
    using CALNENIX.Shared.Util;
    using CALNENIX.Sonoma.Shared.Data;

    using CALNENIX.SqlObjects;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Serialization;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.Persistence;
    using Milerel.Logging;
    using Milerel.DataServices.EF.Model.Base.DataModel;

 #endregion
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetMemberDirectoryStructure : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Returns one of three shapes: a populated output when the procedure succeeds with rows,
        /// an empty output with no error code when it succeeds without rows, or an output whose
        /// ErrorCode is NOSETUP or SVCERROR.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            _logger.Debug("Starting DoProcess for GetMemberDirectoryStructure");
            GetMemberDirectoryStructureInput input = null;
            GetMemberDirectoryStructureOutput returnValue = null;
            IStoredProcedureRequest spRequest;
            IQueryResult spResult;
            string sErrorCode = string.Empty;

            try
            {
                // Any other entity type makes this cast throw InvalidCastException, which lands in
                // the catch below and is returned as SVCERROR.
                input = (GetMemberDirectoryStructureInput)o;
                returnValue = new GetMemberDirectoryStructureOutput();

                //CREATING STORED PROCEDURE REQUEST
                spRequest = new StoredProcedureRequest("MBR_DIR_SETUP_STRUCTURE_SP");
                // DirectoryId is nullable, and reading Value on an empty id throws, so a request
                // without an id also comes back as SVCERROR.
                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_MDSID", input.DirectoryId.Value, ParameterDirection.Input));

                //EXECUTING STORED PROCEDURE
                _logger.Debug("Executing SP (MBR_DIR_SETUP_STRUCTURE_SP)");
                spResult = CALNENIX.Global.App.Execute(spRequest);
                if (spResult.Success)
                {
                    _logger.Debug("Success of SP (MBR_DIR_SETUP_STRUCTURE_SP), queryResult.Success, is true");

                    // Only the first table is checked for rows, but GetFullStructure also reads
                    // Tables[1]. A result with a single table therefore throws there and is
                    // reported through the catch.
                    if ((!spResult.DataSet.Tables.IsNull()) && spResult.DataSet.Tables.Count > 0 && spResult.DataSet.Tables[0].Rows.Count > 0)
                    {
                        _logger.Debug("Result of SP (MBR_DIR_SETUP_STRUCTURE_SP), queryResult, is not empty");

                        returnValue = GetFullStructure(input, spResult.DataSet);
                    }
                }
                else
                {                    
                    // A failed procedure call is not an exception. It returns NOSETUP, with the
                    // message assembled from the query result's friendly or validation messages.
                    return new GetMemberDirectoryStructureOutput
                    {
                        ErrorCode = sErrorCode = "NOSETUP",
                        ErrorMessage = BuildFriendlyMessage(spResult, "GetMemberDirectoryStructure")
                    };
                }
            }
            catch (Exception e)
            {
                // Logs the request as XML so the failing call can be reproduced. Input is still
                // null here when the cast above threw.
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.ToSerializedXml()));

                // The message combines the exception text with the inner exception's text when
                // there is one.
                return new GetMemberDirectoryStructureOutput
                {
                    ErrorCode = sErrorCode = "SVCERROR",
                    ErrorMessage = "Exception thrown while fetching membership directory" + e.Message + " " + (e.InnerException != null ? e.InnerException.Message : "")
                };
            }

            // Reached only when the procedure succeeded. If no rows came back, returnValue is
            // still the empty output created above.
            _logger.Trace("Exiting DoProcess for GetMemberDirectoryStructure");
            return returnValue;
        }

        /// <summary>
        /// Maps the single settings row, Tables[0].Rows[0], onto the output, so any further rows in
        /// that table are ignored. A flag column is true only for "Y" in any case: "y" gives true,
        /// while "N", null or any other text gives false. Numeric columns read null as zero, so a
        /// null MAX_RESULTS_PER_SEARCH gives 0. The field list is taken from the second table.
        /// </summary>
        private GetMemberDirectoryStructureOutput GetFullStructure(GetMemberDirectoryStructureInput param, DataSet dsMain)
        {
            _logger.Trace("Starting GetFullStructure for GetMemberDirectoryStructure");
            GetMemberDirectoryStructureOutput returnValue = null;

            returnValue = new GetMemberDirectoryStructureOutput
            {
                SearchButtonText             = (dsMain.Tables[0].Rows[0]["GOBUTTON_TEXT"]).GetNullAsEmptyString(),
                SearchGhostText              = (dsMain.Tables[0].Rows[0]["GHOST_TEXT"]).GetNullAsEmptyString(),
                AutoSearch                   = ((dsMain.Tables[0].Rows[0]["AUTO_SEARCH_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                DirectoryTitle               = (dsMain.Tables[0].Rows[0]["DIRECTORY_TITLE"]).GetNullAsEmptyString(),
                DirectoryDescription         = (dsMain.Tables[0].Rows[0]["DIRECTORY_DESCRIPTION"]).GetNullAsEmptyString(),
                MaxResultsPerSearch          = Convert.ToInt32((dsMain.Tables[0].Rows[0]["MAX_RESULTS_PER_SEARCH"]).GetNullAsZero()),
                LocationSearchFlag           = ((dsMain.Tables[0].Rows[0]["LOCATION_SEARCH_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                IncludeSearchOptionsFlag     = ((dsMain.Tables[0].Rows[0]["INCLUDE_SEARCH_OPTIONS_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                EncryptQueryStringFlag       = ((dsMain.Tables[0].Rows[0]["ENCRYPT_QUERY_STRING_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                NoResultsMessageText         = (dsMain.Tables[0].Rows[0]["NO_RESULTS_MESSAGE_TEXT"]).GetNullAsEmptyString(),
                LimitAccessFlag              = ((dsMain.Tables[0].Rows[0]["LIMIT_ACCESS_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                AccessLimitWindow            = Convert.ToInt64((dsMain.Tables[0].Rows[0]["ACCESS_LIMIT_WINDOW"]).GetNullAsZero()),
                AccessLimitCount             = Convert.ToInt32((dsMain.Tables[0].Rows[0]["ACCESS_LIMIT_COUNT"]).GetNullAsZero()),
                AccessDeniedErrorMessage     = (dsMain.Tables[0].Rows[0]["ACCESS_DENIED_ERROR_MESSAGE"]).GetNullAsEmptyString(),
                Fields                       = GetFieldList(dsMain.Tables[1])
            };

            _logger.Trace("Exiting GetFullStructure for GetMemberDirectoryStructure");
            return returnValue;
        }

        /// <summary>
        /// Produces one field per row of the field table, in table order, resolving each row's
        /// options immediately through GetOptionList. An empty table yields an empty collection.
        /// </summary>
        public EntityCollection<GetMemberDirectoryStructureField> GetFieldList(DataTable pdtField)
        {
            _logger.Trace("Starting GetFieldList for GetMemberDirectoryStructure");
            EntityCollection<GetMemberDirectoryStructureField> returnValue = null;

            returnValue = ((from dr in pdtField.AsEnumerable()
                            select new GetMemberDirectoryStructureField()
                            {
                                // Flags use the same case-insensitive "Y" test as the directory
                                // settings, while DISPLAY_BY_DEFAULT is kept as an integer rather
                                // than turned into a flag.
                                FieldName                       = (dr["PARAMETER_NAME"]).GetNullAsEmptyString(),
                                FieldCaption                    = (dr["CAPTION_TEXT"]).GetNullAsEmptyString(),
                                DefaultValue                    = (dr["PREFILTER_VALUE"]).GetNullAsEmptyString(),
                                InputQueryString                = (dr["PREFILTER_QUERY_STRING"]).GetNullAsEmptyString(),
                                IsMultiSelect                   = ((dr["ALLOW_MULTIPLE_SELECTIONS_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                                DisplayByDefault                = Convert.ToInt32((dr["DISPLAY_BY_DEFAULT"]).GetNullAsZero()),
                                IsPrefilter                     = ((dr["PREFILTER_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                                IsAdvanceFilter                 = ((dr["ADVANCED_FILTER_FLAG"]).GetNullAsEmptyString().ToUpper().Equals("Y") ? true : false),
                                Options                         = GetOptionList(dr)
                             }
                            )).ToEntityCollection();
            _logger.Trace("Exiting GetFieldList for GetMemberDirectoryStructure");
            return returnValue;
        }

        /// <summary>
        /// Reads DATA_SOURCE_CODE and DATA_SOURCE_TEXT from a field row and returns that field's
        /// options. A null row returns null. An empty or unrecognized source code returns an empty
        /// collection, as does a source that yields nothing.
        /// </summary>
        private EntityCollection<GetMemberDirectoryStructureOption> GetOptionList(DataRow pdrOption)
        {
            _logger.Trace("Starting GetOptionList for GetMemberDirectoryStructure");
            EntityCollection<GetMemberDirectoryStructureOption> returnValue = null;

            string sOptionValue;
            string sOptionName;
            string sDataSourceCode;
            string sDataSourceText;
            SimpleRequest request;
            string strCmd;
            
            if(pdrOption != null)
            {
                returnValue = new EntityCollection<GetMemberDirectoryStructureOption>();
                sDataSourceCode = (pdrOption["DATA_SOURCE_CODE"]).GetNullAsEmptyString();
                sDataSourceText = (pdrOption["DATA_SOURCE_TEXT"]).GetNullAsEmptyString();

                if (!string.IsNullOrEmpty(sDataSourceCode))
                {
                    // The source code is matched case-insensitively, so "sql" and "SQL" both
                    // select the SQL branch.
                    switch (sDataSourceCode.ToUpper())
                    {
                        case "COMMA_SEPARATED":
                            _logger.Trace("Retrieving the code:code of type COMMA_SEPARATED");
                            sOptionValue = "";
                            sOptionName = "";
                            // Each comma-separated entry is either "value:name" or a bare value
                            // used as both. For example "M:Member,GUEST" yields (M, Member) and
                            // (GUEST, GUEST). Spaces are not trimmed, and an empty
                            // DATA_SOURCE_TEXT still splits into one empty entry, giving a single
                            // option with empty value and name.
                            string[] strValues = sDataSourceText.Split(',');
                            
                            for (int i = 0; i <= strValues.Length - 1; i++)
                            {
                                string[] strCode = strValues[i].Split(':');
                                if (strCode.Length == 2)
                                {
                                    sOptionValue = strCode[0];
                                    sOptionName = strCode[1];
                                }
                                else if (strCode.Length == 1)
                                {
                                    sOptionValue = strCode[0];
                                    sOptionName = strCode[0];
                                }
                                returnValue.Add(new GetMemberDirectoryStructureOption
                                {
                                    OptionValue = sOptionValue,
                                    OptionName = sOptionName
                                });
                            }
                            break;

                        case "APP_CODE":
                            _logger.Trace("Retrieving the code:code of type APP_CODE");
                            if (!string.IsNullOrEmpty(sDataSourceText))
                            {
                                // DATA_SOURCE_TEXT is read as "category:subcategory", and the two
                                // parts select a list from the application code cache.
                                string[] sCode = sDataSourceText.Split(':');
                                if (sCode.Length > 0)
                                {
                                    string sCodeCategory        = sCode[0];
                                    string sCodeSubCategory     = sCode[1];
                                    IApplicationCodes codes     = ApplicationDataCache.ApplicationCodes(sCodeCategory, sCodeSubCategory);

                                    // Only codes flagged both active and available to the web
                                    // become options, with Code as the value and Description as
                                    // the display name. The query result replaces the empty
                                    // collection created above.
                                    returnValue = (from ptrItem in codes.Cast<IApplicationCode>()
                                                   where ptrItem.ActiveFlag && ptrItem.AvailableToWebFlag
                                                   select new GetMemberDirectoryStructureOption
                                                   {
                                                       OptionValue  = ptrItem.Code,
                                                       OptionName = ptrItem.Description
                                                   }).ToEntityCollection();
                                }
                            }
                            break;
                        case "APP_SUB_CODE":
                            _logger.Trace("Retrieving the code:code of type APP_SUB_CODE");
                            if (!string.IsNullOrEmpty(sDataSourceText))
                            {
                                // For subcodes the text carries three colon-separated parts,
                                // passed in order as the keys of the subcode cache's indexer.
                                string[] sCode = sDataSourceText.Split(':');
                                if (sCode.Length > 0)
                                {
                                    string sCodeCategory        = sCode[0];
                                    string sCodeSub             = sCode[1];
                                    string sCodeSubCategory     = sCode[2];
                                    IApplicationSubcodes codes  = ApplicationDataCache.ApplicationSubCodes[sCodeCategory, sCodeSub, sCodeSubCategory];

                                    // Uses the same active and web-available filter as the
                                    // APP_CODE branch, again replacing the empty collection.
                                    returnValue = (from ptrItem in codes.Cast<IApplicationSubcode>()
                                                   where ptrItem.ActiveFlag && ptrItem.AvailableToWebFlag
                                                   select new GetMemberDirectoryStructureOption
                                                   {
                                                       OptionValue  = ptrItem.Code,
                                                       OptionName   = ptrItem.Description
                                                   }).ToEntityCollection();
                                }
                            }
                            break;
                        case "SQL":
                            _logger.Trace("Retrieving the code:code of type SQL");
                            // DATA_SOURCE_TEXT is sent unchanged as the command text of the data
                            // request.
                            strCmd = sDataSourceText;
                            request = new SimpleRequest("CEList", strCmd, null);
                            IResultSet rs = CALNENIX.Global.App.GetData(request);
                            if (rs != null)
                            {
                                DataSet dsSQLText = rs.Unpack();
                                // Options are added only when the first result table has rows and
                                // contains both a CODE and a DESCR column; otherwise the field
                                // keeps an empty option list. CODE becomes the option value and
                                // DESCR its name, with nulls read as empty strings.
                                if (dsSQLText != null && dsSQLText.Tables != null && dsSQLText.Tables.Count > 0 && dsSQLText.Tables[0] != null && dsSQLText.Tables[0].Rows.Count > 0)
                                {
                                    if (dsSQLText.Tables[0].Columns != null && dsSQLText.Tables[0].Columns.Count > 0 && dsSQLText.Tables[0].Columns.Contains("CODE") && dsSQLText.Tables[0].Columns.Contains("DESCR"))
                                    {
                                        foreach (DataRow ptrItem in dsSQLText.Tables[0].Rows)
                                        {
                                            if (ptrItem != null)
                                            {
                                                returnValue.Add(new GetMemberDirectoryStructureOption
                                                {
                                                    OptionValue  = (ptrItem["CODE"]).GetNullAsEmptyString(),
                                                    OptionName = (ptrItem["DESCR"]).GetNullAsEmptyString()
                                                }); 
                                            }
                                        }
                                    }
                                }
                            }
                            break;
                    }
                }
            }
            _logger.Trace("Exiting GetOptionList for GetMemberDirectoryStructure");
            return returnValue;
        }

        /// <summary>
        /// Starts from "Error in &lt;methodName&gt; : " and appends the result's user-friendly
        /// message when one is set. Otherwise it appends every non-empty validation message, each
        /// followed by ", ". For validation messages "A", "" and "B" the result is "Error in
        /// GetMemberDirectoryStructure : A, B, ". A null result gives just the prefix.
        /// </summary>
        private string BuildFriendlyMessage(IQueryResult queryResult, string methodName)
        {
            string errorMessage = "Error in " + methodName + " : ";
            if (queryResult != null)
            {
                if (!string.IsNullOrEmpty(queryResult.UserFriendErrorMessage))
                {
                    errorMessage += queryResult.UserFriendErrorMessage;
                }
                else
                {
                    for (int i = 0; i < queryResult.ValidationMessages.Count; i++)
                    {
                        if (!string.IsNullOrEmpty(queryResult.ValidationMessages[i]))
                        {
                            errorMessage += queryResult.ValidationMessages[i] + ", ";
                        }
                    }
                }
            }

            _logger.Trace("GetMemberDirectoryStructure Error" + errorMessage);
            return errorMessage;
        }
    }
}

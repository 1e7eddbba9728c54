/*
 * Builds stored-procedure and SQL requests for meeting search, meeting detail, session
 * registration and saved orders, runs them through CALNENIX.Global.App, and maps the returned
 * DataSet rows into output entities. Both search requests start from the same filter builder,
 * AddFilterRequests, and then differ only in a COUNT_ONLY flag. Their results are read either as
 * grouped navigation items or as a paged calendar list. Per-product lists (sponsors, CE credits,
 * related customers, images) are fetched through ContextCache under keys built from the product
 * id. Their database loaders return null rather than an empty list when no rows come back. The
 * saved-order helpers do not query anything: they set RowFilter on a DataView the caller supplies
 * and read the rows that remain.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Web;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.API.WebInfo;
using CALNENIX.DataAccess;
using CALNENIX.Enumerations;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Common;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Exceptions;
using System.Data.Objects.DataClasses;
using System.Net;
using Milerel.Logging;
using Milerel.DataServices.Caching;

namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Static helper with no instance state; the logger below is its only field, and every other
    /// value is passed in or fetched per call.
    /// </summary>
    static class MeetingHelper
    {
        /// <summary>
        /// Shared class-level logger, used to trace failed navigation-bar SQL and the start and end
        /// of badge lookups.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        #region GenerateMeetingNavigationBar

        /// <summary>
        /// This function executes the request to OLS_SEARCH_MTG_PRODUCT generate meeting navigation bar
        /// </summary>
        /// <param name="queryRequest">Query Request</param>
        /// <returns>meeting calendar with product</returns>
        internal static GetMeetingNavigationBarOutput GenerateMeetingNavigationBar(CALNENIX.SqlObjects.QueryRequest queryRequest)
        {
            // Stays null unless the query succeeds and returns at least one row, so callers must
            // handle null both on an empty result and on a failure that does not throw.
            GetMeetingNavigationBarOutput NavigationBarOutput = null;

            // The request is run once here; every group below is read from this single result
            // table.
            IQueryResult result = CALNENIX.Global.App.Execute(queryRequest);
            if (result.Success)
            {
                // A success with no tables or no rows skips the whole block, so no empty output
                // object is built.
                if (result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
                {
                    DataRowCollection Rows = result.DataSet.Tables[0].Rows;

                    // All five collections are created up front, so a group with no rows still
                    // yields an empty collection rather than null.
                    NavigationBarOutput = new GetMeetingNavigationBarOutput();
                    NavigationBarOutput.NavigationBarSponsorItems = new EntityCollection<GetMeetingNavigationBarOutputItem>();
                    NavigationBarOutput.NavigationBarEventFormatItems = new EntityCollection<GetMeetingNavigationBarOutputItem>();
                    NavigationBarOutput.NavigationBarCeCreditItems = new EntityCollection<GetMeetingNavigationBarOutputItem>();
                    NavigationBarOutput.NavigationBarTopicItems = new EntityCollection<GetMeetingNavigationBarOutputItem>();
                    NavigationBarOutput.NavigationBarLocationItems = new EntityCollection<GetMeetingNavigationBarOutputItem>();

                    // Holds the LOCATIONS row whose ItemId is "Other" until the loop ends, so that
                    // entry can be added last instead of in row order.
                    GetMeetingNavigationBarOutputItem country = null;

                    // Rows arrive as one flat table; each row's GROUP_CODE decides which of the
                    // five collections it joins.
                    for (int rowIndex = 0; rowIndex < Rows.Count; rowIndex++)
                    {

                        var GroupCode = Rows[rowIndex]["GROUP_CODE"].ToString();

                        // Only the five listed codes are handled; a row with any other GROUP_CODE
                        // matches no case and is silently dropped.
                        switch (GroupCode)
                        {
                            case "SPONSORS":
                                NavigationBarOutput.NavigationBarSponsorItems.Add(AddCalendarGroupItem(GroupCode, Rows[rowIndex]));
                                break;
                            case "TOPICS":
                                NavigationBarOutput.NavigationBarTopicItems.Add(AddCalendarGroupItem(GroupCode, Rows[rowIndex]));
                                break;
                            case "EVENT_FORMAT":
                                NavigationBarOutput.NavigationBarEventFormatItems.Add(AddCalendarGroupItem(GroupCode, Rows[rowIndex]));
                                break;
                            case "CE_CREDITS":
                                NavigationBarOutput.NavigationBarCeCreditItems.Add(AddCalendarGroupItem(GroupCode, Rows[rowIndex]));
                                break;
                            case "LOCATIONS":
                                // For example, locations arriving as A, Other, B come out as A, B,
                                // Other. If several rows carry ItemId "Other", each one overwrites
                                // the last, so only the final one is kept.
                                var location = AddCalendarGroupItem(GroupCode, Rows[rowIndex]);
                                if (location.ItemId == "Other")
                                {
                                    country = location;
                                }
                                else
                                {
                                    NavigationBarOutput.NavigationBarLocationItems.Add(location);
                                }

                                break;
                        }
                    }

                    // Appends the held "Other" location after every other location, so it always
                    // sorts last whatever the procedure's row order.
                    if (country != null)
                    {
                        NavigationBarOutput.NavigationBarLocationItems.Add(country);
                    }
                }
            }
            else
            {
                // Logs the SQL text of the failed request before handing the result to the
                // friendly-message helper; if that helper returns without throwing, the method
                // returns null.
                _logger.Trace("Execution failed: " + queryRequest.Request.SQL);
                ProductHelpers.ThrowFriendlyMessage(result, "GenerateMeetingNavigationBar");
            }

            return NavigationBarOutput;
        }

        /// <summary>
        /// Method to Add Calendar Group Items
        /// </summary>
        /// <param name="CalendarGroup">Calendar Group</param>
        /// <param name="oRow">Calendar Data Row</param>
        /// <returns>Completed Calendar Grouped Objects</returns>
        internal static GetMeetingNavigationBarOutputItem AddCalendarGroupItem(string CalendarGroup, DataRow oRow)
        {
            // Maps the four ITEM_* columns. The CalendarGroup argument is not read, so the
            // caller's switch alone decides grouping. ITEM_COUNT is converted from its string
            // form, so a null or blank value (DBNull becomes "") throws FormatException, and a
            // value outside -32768..32767 throws OverflowException.
            return new GetMeetingNavigationBarOutputItem
            {
                ItemId = oRow["ITEM_CODE"].ToString(),
                Description = oRow["ITEM_DESCRIPTION"].ToString(),
                Count = Convert.ToInt16(oRow["ITEM_COUNT"].ToString()),
                ParentItemId = oRow["PARENT_ITEM_CODE"].ToString()
            };
        }
        #endregion

        #region GetMeetingCalendarResults

        /// <summary>
        /// This function executes the request to OLS_SEARCH_MTG_PRODUCT and fills up the results (corresponding to the page number and page size) in the GetMeetingCalendarOutput.
        /// </summary>
        /// <param name="queryRequest">Query Request</param>
        /// <param name="pageSize">Page size is the size of results we want. PageSize -1 returns all the results. PageSize = 0 causes a runtime error. Ex. pageSize = 3 returns the first 3 results</param>
        /// <param name="pageNumber">Page number is the multiple of PageSize we want results from. PageNumber should always be greater than 0. Ex. PageSize = 3 and PageNumber = 2, returns 4th, 5th and 6th result</param>
        /// <returns>Results that corrrespond to the PageNumber and PageSize </returns>
        internal static GetMeetingCalendarOutput GetMeetingCalendarResults(CALNENIX.SqlObjects.QueryRequest queryRequest, int pageSize, int pageNumber)
        {
            // Null is returned both when the query fails and when it succeeds with no rows;
            // callers cannot tell the two apart from the return value.
            GetMeetingCalendarOutput CalendarOutput = null;

            IQueryResult result = CALNENIX.Global.App.Execute(queryRequest);
            if (result.Success)
            {
                if (result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
                {
                    CalendarOutput = new GetMeetingCalendarOutput();
                    // TotalCount is the size of the whole result before paging, so a client can
                    // show, say, "page 2 of 10 results" while CalendarItems holds only that page's
                    // 3 rows.
                    CalendarOutput.TotalCount = result.DataSet.Tables[0].Rows.Count;
                    DataView ResultView;

                    // Any pageNumber of zero or below turns paging off and reads every row through
                    // the table's default view; pageSize is then ignored.
                    if (pageNumber > 0)
                    {
                        // Paging is done in memory on the already fetched table, not in the
                        // procedure: the full result is retrieved each time and then narrowed by a
                        // RowFilter.
                        ResultView = GetResultsForPageAndSize(result.DataSet, pageSize, pageNumber);
                    }
                    else
                    {
                        ResultView = result.DataSet.Tables[0].DefaultView;
                    }

                    CalendarOutput.CalendarItems = new EntityCollection<GetMeetingCalendarOutputItem>();

                    // ResultView.Count reflects the view's current RowFilter, so with paging this
                    // loop visits only the rows whose PRODUCT_ID passed the filter.
                    for (int rowIndex = 0; rowIndex < ResultView.Count; rowIndex++)
                    {
                        DataRowView row = ResultView[rowIndex];
                        GetMeetingCalendarOutputItem oItem = new GetMeetingCalendarOutputItem();

                        // PRODUCT_ID and the four date columns are converted or cast directly, so
                        // a DBNull in any of them throws; text columns go through
                        // GetNullAsEmptyString instead.
                        oItem.ProductID = Convert.ToInt64(row["PRODUCT_ID"]);
                        oItem.ProductCode = row["PRODUCT_CODE"].GetNullAsEmptyString();
                        oItem.ProductName = row["PRODUCT_NAME"].GetNullAsEmptyString();
                        oItem.MeetingBeginDate = (DateTime)row["MEETING_START_DATE"];
                        oItem.MeetingEndDate = (DateTime)row["MEETING_END_DATE"];
                        oItem.Location = row["LOCATION"].GetNullAsEmptyString();
                        oItem.EventIconFileName = row["EVENT_ICON_FILE_NAME"].GetNullAsEmptyString();
                        // WAIT_LIST_REMAINING is narrowed to a 16-bit value, so it must be
                        // non-null and fit in the short range.
                        oItem.LimitedSeatsThreshold = Convert.ToInt16(row["WAIT_LIST_REMAINING"]);
                        oItem.SoldOut = false;
                        oItem.Cancelled = false;
                        oItem.AvailableForWaitlist = false;
                        oItem.MembersOnly = false;
                        oItem.AddToCart = false;
                        oItem.RegistrationOpenDate = (DateTime)row["REGISTRATION_OPEN_DATE"];
                        oItem.RegistrationCloseDate = (DateTime)row["REGISTRATION_CLOSE_DATE"];
                        oItem.TimeZone = row["TIME_ZONE"].GetNullAsEmptyString();
                        oItem.TimeZoneID = row["TIME_ZONE_ID"].GetNullAsEmptyString();
                        oItem.ProductURL = row["PRODUCT_URL"].GetNullAsEmptyString();
                        oItem.ParentProduct = row["PARENT_PRODUCT"].GetNullAsEmptyString();
                        oItem.ProductTypeCode = row["PRODUCT_TYPE_CODE"].GetNullAsEmptyString();
                        oItem.ProductImage = row["PRODUCT_IMAGE"].GetNullAsEmptyString();

                        // Each flag column must hold a one-character value: Convert.ToChar throws
                        // on DBNull or on a longer string. Only 'Y' sets a flag, and the defaults
                        // assigned above keep every other character as false.
                        if (Convert.ToChar(row["SOLD_OUT_FLAG"]) == 'Y')
                        {
                            oItem.SoldOut = true;
                        }
                        if (Convert.ToChar(row["CANCELLED_FLAG"]) == 'Y')
                        {
                            oItem.Cancelled = true;
                        }
                        if (Convert.ToChar(row["AVAILABLE_FOR_WAITLIST_FLAG"]) == 'Y')
                        {
                            oItem.AvailableForWaitlist = true;
                        }
                        if (Convert.ToChar(row["MEMBERS_ONLY_FLAG"]) == 'Y')
                        {
                            oItem.MembersOnly = true;
                        }
                        if (Convert.ToChar(row["ADD_TO_CART_FLAG"]) == 'Y')
                        {
                            oItem.AddToCart = true;
                        }
                        // PAGE_URL_MASK is read only when the result table has that column, so the
                        // mapping also works with result sets that lack it; the property is then
                        // left unset.
                        if (row.Row.Table.Columns.Contains("PAGE_URL_MASK"))
                        {
                            oItem.PageURLMask = row["PAGE_URL_MASK"].GetNullAsEmptyString();
                        }

                        // Unlike PAGE_URL_MASK, INVITE_ONLY_FLAG is read without a column check,
                        // so the result set must always include it.
                        oItem.InviteOnly = (Convert.ToChar(row["INVITE_ONLY_FLAG"]) == 'Y');
                        // Each calendar item triggers two per-product list lookups. These go
                        // through ContextCache, so repeated product ids within a context do not
                        // each cause a new query.
                        oItem.MeetingSponsorItems = GetSponsorList(oItem.ProductID.Value);
                        oItem.MeetingCeCreditItems = GetCECreditList(oItem.ProductID.Value); 
                        CalendarOutput.CalendarItems.Add(oItem);
                    }
                }
            }
            else
            {
                // A failed query returns null at once here, without the logging or
                // friendly-message handling that the navigation-bar method uses.
                return null;
            }
            return CalendarOutput;
        }

        /// <summary>
        /// Fetches only the results that correspond to the page number and size
        /// </summary>
        /// <param name="ResultDataset">entire resultset</param>
        /// <param name="pageSize">Page size is the size of results we want. PageSize +ve returns the some results. PageSize = 0 causes an error. Ex. pageSize = 3 returns the first 3 results</param>
        /// <param name="pageNumber">Page number is the multiple of PageSize we want results from. PageNumber should always be greater than 0. Ex. PageSize = 3 and PageNumber = 2, returns 4th, 5th and 6th result</param>
        /// <returns>Results that corrrespond to the PageNumber and PageSize </returns>
        internal static DataView GetResultsForPageAndSize(DataSet ResultDataset, int pageSize, int pageNumber)
        {
            DataView ResultView;

            int rs;
            int re;

            // The helper supplies rs and re as the start and end row indexes of the requested
            // page; the loop below reads rows rs through re - 1 of the full table.
            ProductHelpers.GetBeginAndEndForLoop(ResultDataset.Tables[0].Rows.Count, pageSize, pageNumber, out rs, out re);

            string columnValue = string.Empty;

            for (int i = 0; i < (re - rs); i++) //(re - rs) is the page size. Ex. for first 3 results, rs is 0( from process - > rs = (pageNumber - 1) * pageSize), (re - rs) is 3.
            {
                // Builds a comma list of the page's product ids; for ids 11, 12 and 13 the result
                // is "11,12,13", with the separator written only between items.
                columnValue += ResultDataset.Tables[0].Rows[rs + i]["PRODUCT_ID"].ToString();
                if (i != (re - rs - 1)) //need commas, except for the last one
                {
                    columnValue += ",";
                }
            }

            // The filter is set on the table's shared DefaultView, so it stays in place on that
            // DataSet after the method returns. The view keeps any row, on or off the page, whose
            // PRODUCT_ID is in the list.
            ResultDataset.Tables[0].DefaultView.RowFilter = string.Format("PRODUCT_ID IN ({0})", columnValue);
            ResultView = ResultDataset.Tables[0].DefaultView;
            return ResultView;
        }
        #endregion

        #region Get CE Credits

        /// <summary>
        /// Method to get CE Credits List using content manager cache
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <returns>ceCreditItem List</returns>
        internal static EntityCollection<GetMeetingCalendarOutputCeCreditItem> GetCECreditList(long ProductId)
        {
            List<GetMeetingCalendarOutputCeCreditItem> ceCreditItemList = null;

            //0: GetCECreditListFromDB

            //1: Executes the method passed to the function if it doesn't find the values in object cache                        
            string cacheKey = "GetCECreditList_" + ProductId.ToString();
            // The lambda runs only when the key is not already in the cache; the key holds the
            // product id, e.g. "GetCECreditList_42" for product 42.
            ceCreditItemList = ContextCache.GetOrAdd(cacheKey,
                () =>
                 {
                     return GetCECreditListFromDB(ProductId);
                 });

            // The loader returns null when the query finds no rows, so null and empty are both
            // treated as "no direct CE credits". Only then is the transcript-based list fetched,
            // under its own cache key.
            if (ceCreditItemList == null || ceCreditItemList.Count == 0)
            {
                //2: GetCECreditTranscriptListFromDB
                ceCreditItemList = ContextCache.GetOrAdd("GetCECreditTranscriptList_" + ProductId.ToString(),
                 () =>
                 {
                     return GetCECreditTranscriptListFromDB(ProductId);
                 });
            }

            // Null means neither source had rows; callers receive null rather than an empty
            // collection.
            if (ceCreditItemList == null)
            {
                return null;
            }
            return ceCreditItemList.ToEntityCollection();
        }

        /// <summary>
        /// Method to get ce credits list from DataBase using sql statement
        /// </summary>
        /// <param name="ProductId"> Product Id</param>
        /// <returns>ceCreditItem List</returns>
        internal static List<GetMeetingCalendarOutputCeCreditItem> GetCECreditListFromDB(long ProductId)
        {
            // Product id fills {0} and the three fixed codes fill {1} to {3}. Only credit types
            // flagged for the web are joined in, and rows are ordered by display order, then
            // description.
            string sql = string.Format(@"SELECT AC.DISPLAY_ORDER,PE.CE_CREDIT_TYPE_CODE,AC.DESCR,PE.CE_CREDITS 
                                         FROM PRODUCT_EDUCATION_CE PE
                                            INNER JOIN APP_CODE AC ON PE.CE_CREDIT_TYPE_CODE = AC.CODE 
                                                    AND AC.TYPE='{1}' 
                                                    AND AC.SUBSYSTEM='{2}' 
                                                    AND AC.AVAILABLE_TO_WEB_FLAG = '{3}'
                                         WHERE PE.PRODUCT_ID = {0}
                                         ORDER BY AC.DISPLAY_ORDER, AC.DESCR", ProductId, "CE_CREDIT_TYPE", "TRN", "Y");

            // Both CE credit queries share this runner, so each must return DESCR,
            // CE_CREDIT_TYPE_CODE and CE_CREDITS columns.
            return GetQueryResultforCECreditList(sql);
        }

        /// <summary>
        /// Method to call the shared method for executing the Sql and converting the List into an entity collection
        /// </summary>
        /// <param name="sql">Sql Statement</param>
        /// <returns>ceCreditItem List</returns>
        internal static List<GetMeetingCalendarOutputCeCreditItem> GetQueryResultforCECreditList(string sql)
        {
            List<GetMeetingCalendarOutputCeCreditItem> ceCreditFromDbList = null;
            try
            {
                // The runner executes plain SQL text rather than a stored procedure; the first
                // argument is only a label for the request.
                SimpleRequest request = new SimpleRequest("CEList", sql, null);

                IResultSet result = CALNENIX.Global.App.GetData(request);

                DataSet ds = result.Unpack();

                // Reads only the first table; with no rows the list stays null rather than empty,
                // which GetCECreditList relies on to trigger its fallback.
                if (ds.Tables[0].Rows.Count > 0)
                {
                    ceCreditFromDbList = new List<GetMeetingCalendarOutputCeCreditItem>();

                    foreach (DataRow ceCredit in ds.Tables[0].Rows)
                    {
                        GetMeetingCalendarOutputCeCreditItem ceItem = new GetMeetingCalendarOutputCeCreditItem();

                        ceItem.CreditType = ceCredit["DESCR"].GetNullAsEmptyString();
                        ceItem.CreditTypeCode = ceCredit["CE_CREDIT_TYPE_CODE"].GetNullAsEmptyString();
                        // CE_CREDITS is converted without a null check, so a DBNull there throws
                        // and is wrapped by the catch below.
                        ceItem.NumberOfCredits = Convert.ToDecimal(ceCredit["CE_CREDITS"]);

                        ceCreditFromDbList.Add(ceItem);
                    }
                }
            }
            catch (Exception exception)
            {
                // Any failure, whether in the query, in unpacking or in a column conversion,
                // surfaces as RuntimeException, with the original kept as the inner exception.
                throw new RuntimeException("Could not retrieve ce credit list. See log for details", exception);
            }
            return ceCreditFromDbList;
        }

        /// <summary>
        /// Method to get ce credits transcript list from DataBase using sql statement
        /// </summary>
        /// <param name="ProductId">Product ID</param>
        /// <returns>ceCreditItem List</returns>
        internal static List<GetMeetingCalendarOutputCeCreditItem> GetCECreditTranscriptListFromDB(long ProductId)
        {
            // The credit amount comes from TRN_PROGRAM_CE.CE_CREDITS_ALLOWED, aliased to
            // CE_CREDITS so the shared mapper can read it. The program link must match on program,
            // organization and organization unit, and {3} is reused to require the code to be
            // active as well as web-available.
            string sql = string.Format(@"SELECT AC.DISPLAY_ORDER,TPC.CE_CREDIT_TYPE_CODE,AC.DESCR,TPC.CE_CREDITS_ALLOWED  AS CE_CREDITS
                                        FROM PRODUCT_EDUCATION  PE WITH (NOLOCK)
                                        INNER JOIN TRN_PROGRAM TP  WITH (NOLOCK) ON PE.PROGRAM_ID = TP.PROGRAM_ID
                                        AND PE.PROGRAM_ID IS  NOT NULL  AND PE.ORG_ID = TP.ORG_ID AND PE.ORG_UNIT_ID = TP.ORG_UNIT_ID
                                        INNER JOIN TRN_PROGRAM_CE TPC  WITH (NOLOCK) ON TP.PROGRAM_ID = TPC.PROGRAM_ID AND TP.ORG_ID = TPC.ORG_ID AND TP.ORG_UNIT_ID = TPC.ORG_UNIT_ID
                                        INNER JOIN APP_CODE AC  WITH (NOLOCK) ON TPC.CE_CREDIT_TYPE_CODE = AC.CODE
                                        AND AC.TYPE='{1}' AND AC.SUBSYSTEM='{2}' AND AC.AVAILABLE_TO_WEB_FLAG = '{3}' AND AC.ACTIVE_FLAG='{3}'
                                        WHERE PE.PRODUCT_ID = {0}
                                        ORDER BY AC.DISPLAY_ORDER, AC.DESCR", ProductId, "CE_CREDIT_TYPE", "TRN", "Y");


            return GetQueryResultforCECreditList(sql);
        }
        #endregion

        #region Sponsor list

        /// <summary>
        /// Method to get Sponsor List using content manager cache
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <returns>SponsorItem List</returns>
        internal static EntityCollection<GetMeetingCalendarOutputSponsorItem> GetSponsorList(long ProductId)
        {
            // Cached per product under "SponsorList_" plus the id. A null from the loader, meaning
            // no sponsor rows, is passed back to the caller as null.
            List<GetMeetingCalendarOutputSponsorItem> SponsorItemList = ContextCache.GetOrAdd("SponsorList_" + ProductId.ToString(),
                 () =>
                 {
                     return GetSponsorListFromDB(ProductId);
                 });
            if (SponsorItemList == null)
            {
                return null;
            }
            return SponsorItemList.ToEntityCollection();
        }

        /// <summary>
        /// Method to get Sponsor list from DataBase using sql statement
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <returns>SponsorItem List</returns>
        internal static List<GetMeetingCalendarOutputSponsorItem> GetSponsorListFromDB(long  ProductId)
        {
            List<GetMeetingCalendarOutputSponsorItem> SponsorItemList = null;           
            // DISTINCT drops repeated facet rows, and rows with an empty SPONSOR_ID are excluded;
            // sponsors are ordered by name.
            string sql = string.Format(@"SELECT DISTINCT PRODUCT_ID,SPONSOR_ID,SPONSOR_SUB_ID,SPONSOR_NAME,SPONSOR_URL FROM OLS_PRODUCT_MTG_FACET_INFO WHERE SPONSOR_ID <> '' AND PRODUCT_ID = {0} ORDER BY SPONSOR_NAME", ProductId);

            try
            {
                SimpleRequest request = new SimpleRequest("CEList", sql, null);

                IResultSet result = CALNENIX.Global.App.GetData(request);

                DataSet Sponsors = result.Unpack();

                if (Sponsors.Tables[0].Rows.Count > 0)
                {
                    SponsorItemList = new List<GetMeetingCalendarOutputSponsorItem>();

                    foreach (DataRow Sponsor in Sponsors.Tables[0].Rows)
                    {
                        GetMeetingCalendarOutputSponsorItem SponsorItem = new GetMeetingCalendarOutputSponsorItem();

                        SponsorItem.SponsorID = Sponsor["SPONSOR_ID"].GetNullAsEmptyString();
                        // SPONSOR_SUB_ID is narrowed to a short and must be non-null.
                        SponsorItem.SponsorSubID = Convert.ToInt16(Sponsor["SPONSOR_SUB_ID"]);
                        SponsorItem.SponsorLabel = Sponsor["SPONSOR_NAME"].GetNullAsEmptyString();
                        string strUrl = (Sponsor["SPONSOR_URL"].GetNullAsEmptyString());
                        if (!string.IsNullOrEmpty(strUrl) && !strUrl.Contains("http"))
                        {
                            strUrl = "http://" + strUrl;
                        }
                        SponsorItem.SponsorURL = strUrl;
                        SponsorItem.ProductID = Convert.ToInt64(Sponsor["PRODUCT_ID"]);
                        SponsorItemList.Add(SponsorItem);
                    }
                }
            }
            catch (Exception exception)
            {
                throw new RuntimeException("Could not retrieve Sponsor List. See log for details", exception);
            }
            return SponsorItemList;

        }
        #endregion

        #region GetMeetingDetailInformation

        /// <summary>
        /// Gets a StoredProcedureRequest for OLS_GET_MTG_DETAIL_INFO
        /// </summary>
        /// <param name="ProductId"> Product Id</param>
        /// <param name="MasterCustomerId">Master Customer ID</param>
        /// <param name="SubcustomerId">Subcutomer Id</param>
        /// <param name="language">Language Short</param>
        /// <param name="languageLong">Language Long</param>
        /// <param name="IsSessionProduct">Is Session Product</param>
        /// <returns>OLS_GET_MTG_DETAIL_INFO StoredProcedure Request</returns>
        internal static IStoredProcedureRequest GetMeetingDetailInfoRequest(long ProductId, string MasterCustomerId, short SubcustomerId, string language, string languageLong, bool IsSessionProduct)
        {
            // Organization and unit come from configuration, not from the caller; every other
            // parameter is taken from the arguments.
            StoredProcedureRequest request = new StoredProcedureRequest("OLS_GET_MTG_DETAIL_INFO");
            request.AddInputParam("ORG_ID", ConfigHelper.DefaultOrganizationId);
            request.AddInputParam("ORG_UNIT_ID", ConfigHelper.DefaultOrganizationUnitId);
            request.AddInputParam("PRODUCT_ID", ProductId);
            request.AddInputParam("MASTER_CUSTOMER_ID", MasterCustomerId);
            // The short sub-customer id is widened to int before being passed as a parameter.
            request.AddInputParam("SUB_CUSTOMER_ID", (int)SubcustomerId);
            request.AddInputParam("IS_SESSION_FLAG", IsSessionProduct ? "Y" : "N");

            // Both language strings must be non-null because .Length is read directly; an empty
            // string simply leaves that parameter out of the request.
            if (language.Length > 0)
            {
                request.AddInputParam("LANGUAGE_SHORT", language);
            }

            if (languageLong.Length > 0)
            {
                request.AddInputParam("LANGUAGE_LONG", languageLong);
            };

            return request;

        }
        #endregion

        #region GetMeetingCalendarSPRequest

        /// <summary>
        /// This function returns a StoredProcedureRequest request for OLS_SEARCH_MTG_PRODUCT stored procedure
        /// </summary>
        /// <param name="oSearchCriteria">Meeting Search Criteria</param>
        /// <returns>OLS_SEARCH_MTG_PRODUCT Stored Procedure Request</returns>
        internal static IStoredProcedureRequest GetMeetingCalendarSPRequest(GetMeetingCalendarInput oSearchCriteria)
        {
            // Same filters as the navigation-bar request; COUNT_ONLY 0 is the only difference
            // between the two.
            IStoredProcedureRequest request = AddFilterRequests(oSearchCriteria);
            request.AddInputParam("COUNT_ONLY", 0);            
            return request;
        }
        #endregion

        #region GetMeetingNavigationBarSPRequest

        /// <summary>
        /// This function returns a StoredProcedureRequest request for OLS_SEARCH_MTG_PRODUCT stored procedure
        /// </summary>
        /// <param name="oSearchCriteria">Meeting Search Criteria</param>
        /// <returns>OLS_SEARCH_MTG_PRODUCT Stored Procedure Request</returns>
        internal static IStoredProcedureRequest GetMeetingNavigationBarSPRequest(GetMeetingCalendarInput oSearchCriteria)
        {
            IStoredProcedureRequest request = AddFilterRequests(oSearchCriteria);
            // COUNT_ONLY 1 is the only thing that separates this request from the calendar request
            // built from the same criteria.
            request.AddInputParam("COUNT_ONLY", 1);
            return request;
        }
        #endregion

        #region AddFilterRequests

        /// <summary>
        /// Method to Add Filter Requests
        /// </summary>
        /// <param name="oSearchCriteria">GetMeetingCalendarInput Object</param>
        /// <returns>Updated StoredProcedureRequest</returns>
        internal static IStoredProcedureRequest AddFilterRequests(GetMeetingCalendarInput oSearchCriteria)
        {
            string sSortType = string.Empty;
            // A new request is built on every call, so the two public builders never share or
            // reuse parameter state.
            StoredProcedureRequest request = new StoredProcedureRequest("OLS_SEARCH_MTG_PRODUCT");
            request.AddInputParam("ORG_ID", ConfigHelper.DefaultOrganizationId);
            request.AddInputParam("ORG_UNIT_ID", ConfigHelper.DefaultOrganizationUnitId);
            // The keyword is always sent; a null keyword goes through GetNullAsEmptyString instead
            // of leaving the parameter out.
            request.AddInputParam("SEARCH_KEYWORD", oSearchCriteria.SearchKeyWord.GetNullAsEmptyString());

            // Maps client sort names to column names, e.g. "Location:DESC" becomes
            // "LOCATION:DESC". Matching is exact and case-sensitive, so an unrecognised non-empty
            // value still sends SORT_KEYWORD, but as an empty string.
            if (!string.IsNullOrEmpty(oSearchCriteria.SortType))
            {
                if (oSearchCriteria.SortType == "MeetingBeginDate:ASC")
                {
                    sSortType = "MEETING_START_DATE:ASC";
                }
                if (oSearchCriteria.SortType == "MeetingBeginDate:DESC")
                {
                    sSortType = "MEETING_START_DATE:DESC";
                }
                if (oSearchCriteria.SortType == "Location:ASC")
                {
                    sSortType = "LOCATION:ASC";
                }
                if (oSearchCriteria.SortType == "Location:DESC")
                {
                    sSortType = "LOCATION:DESC";
                }
                if (oSearchCriteria.SortType == "ProductName:ASC")
                {
                    sSortType = "PRODUCT_NAME:ASC";
                }
                if (oSearchCriteria.SortType == "ProductName:DESC")
                {
                    sSortType = "PRODUCT_NAME:DESC";
                }
                request.AddInputParam("SORT_KEYWORD", sSortType);
            }
            // A zip code must be sent with a radius: SearchRadius.Value throws
            // InvalidOperationException when the radius is null.
            if (!string.IsNullOrEmpty(oSearchCriteria.ZipCodeToSearch))
            {
                request.AddInputParam("ZIP_CODE_TO_SEARCH", oSearchCriteria.ZipCodeToSearch);
                request.AddInputParam("SEARCH_RADIUS", oSearchCriteria.SearchRadius.Value);
            }
            // The Selected* collections must be non-null because Count is read directly. Selected
            // sponsors are sent only when no pre-filtered sponsor string is given; otherwise that
            // string goes as PRE_FILTERED_SPONSORS further down.
            if (oSearchCriteria.SelectedSponsors.Count > 0 && string.IsNullOrEmpty(oSearchCriteria.PreFilteredSponsors))
            {
                request.AddInputParam("COMMA_SEPARATED_SPONSORS", string.Join(",", oSearchCriteria.SelectedSponsors.Select(p => p.ItemID).ToArray()));
            }

            if (oSearchCriteria.SelectedEventFormats.Count > 0 && string.IsNullOrEmpty(oSearchCriteria.PreFilteredEventFormats))
            {
                request.AddInputParam("COMMA_SEPARATED_EVENT_FORMATS", string.Join(",", oSearchCriteria.SelectedEventFormats.Select(p => p.ItemID).ToArray()));
            }
            if (oSearchCriteria.SelectedCredits.Count > 0)
            {
                // Joins the credit ids and then strips every "CREDITS:" prefix, so ids "CREDITS:A"
                // and "CREDITS:B" become "A,B".
                string strCredits = string.Join(",", oSearchCriteria.SelectedCredits.Select(p => p.ItemID).ToArray()).Replace("CREDITS:", "");
                // If stripping leaves nothing, for example a single id of exactly "CREDITS:", the
                // parameter becomes "ALL" instead of an empty string.
                request.AddInputParam("COMMA_SEPARATED_CE_CREDITS", string.IsNullOrEmpty(strCredits) ? "ALL" : strCredits);
            }
            if (oSearchCriteria.SelectedLocations.Count > 0)
            {
                request.AddInputParam("COMMA_SEPARATED_LOCATIONS", string.Join(",", oSearchCriteria.SelectedLocations.Select(p => p.ItemID).ToArray()));
            }
            if (oSearchCriteria.SelectedTopics.Count > 0)
            {
                request.AddInputParam("COMMA_SEPARATED_TOPICS", string.Join(",", oSearchCriteria.SelectedTopics.Select(p => p.ItemID).ToArray()));
            }
            if (oSearchCriteria.SearchDateFrom.HasValue)
            {
                // Dates are sent as strings from ToShortDateString, whose format follows the
                // current thread culture, with the time of day dropped.
                request.AddInputParam("SEARCH_DATE_FROM", oSearchCriteria.SearchDateFrom.Value.ToShortDateString());
            }
            if (oSearchCriteria.SearchDateTo.HasValue)
            {
                request.AddInputParam("SEARCH_DATE_TO", oSearchCriteria.SearchDateTo.Value.ToShortDateString());
            }
            // The three pre-filter parameters are sent only when their strings are non-empty; for
            // sponsors and event formats they take the place of the selected-item lists above.
            if (!string.IsNullOrEmpty(oSearchCriteria.PreFilteredEventFormats))
            {
                request.AddInputParam("PRE_FILTERED_EVENTS", oSearchCriteria.PreFilteredEventFormats);
            }
            if (!string.IsNullOrEmpty(oSearchCriteria.PreFilteredSponsors))
            {
                request.AddInputParam("PRE_FILTERED_SPONSORS", oSearchCriteria.PreFilteredSponsors);
            }
            if (!string.IsNullOrEmpty(oSearchCriteria.PreFilterProductClass))
            {
                request.AddInputParam("PRE_FILTERED_PRODUCT_CLASS", oSearchCriteria.PreFilterProductClass);
            }
            // A null DisplayMasterProductSessions is sent as "N", so the parameter is always
            // present and defaults to excluding master-product sessions.
            if (oSearchCriteria.DisplayMasterProductSessions != null)
            {
                request.AddInputParam("INCLUDE_MASTER_PRODUCT_SESSION", oSearchCriteria.DisplayMasterProductSessions.Value ? "Y" : "N");
            }
            else
            {
                request.AddInputParam("INCLUDE_MASTER_PRODUCT_SESSION", "N");
            }
            // EXCLUDE_INVITE_ONLY is always sent, as "Y" or "N".
            request.AddInputParam("EXCLUDE_INVITE_ONLY", oSearchCriteria.ExcludeInviteOnly? "Y" : "N");
            return request;
        }
        #endregion

        #region GetMeetingDetailInformation

        /// <summary>
        /// This function executes the request to OLS_GET_MTG_DETAIL_INFO and fills up the results in the GetMeetingDetailOutput.
        /// </summary>
        /// <param name="queryRequest">Query Request</param>
        /// <param name="rateStructures">Rate Structures</param>
        /// <param name="requestedCurrency">Requested Currency</param>
        /// <returns>Meeting Detail Information</returns>
        internal static GetMeetingDetailOutput GetMeetingDetailInformation(CALNENIX.SqlObjects.QueryRequest queryRequest, string rateStructures, string requestedCurrency,long productId)
        {
            GetMeetingDetailOutput detailOutput = null;
            try
            {
                IQueryResult result = CALNENIX.Global.App.Execute(queryRequest);
                // Exactly one row is required. Failure, zero rows or several rows all go to the
                // redirect and not-found branch below, not to an exception.
                if (result.Success && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count == 1)
                {
                    var row = result.DataSet.Tables[0].Rows[0];

                    detailOutput = new GetMeetingDetailOutput();
                    // A successful lookup records HTTP 200 in OperationResult; the other branch
                    // uses 404 or 301 so the caller can choose a response.
                    detailOutput.OperationResult = (int)HttpStatusCode.OK;
                    detailOutput.ProductID = Convert.ToInt64(row["PRODUCT_ID"]);
                    detailOutput.ProductCode = row["PRODUCT_CODE"].GetNullAsEmptyString();
                    detailOutput.ProductName = row["PRODUCT_NAME"].GetNullAsEmptyString();
                    detailOutput.MeetingBeginDate = (DateTime)row["MEETING_START_DATE"];
                    detailOutput.MeetingEndDate = (DateTime)row["MEETING_END_DATE"];
                    detailOutput.Location = row["LOCATION"].GetNullAsEmptyString();
                    // As in the calendar mapper, WAIT_LIST_REMAINING, PRODUCT_ID and the date
                    // columns must be non-null, and each flag column must hold exactly one
                    // character.
                    detailOutput.LimitedSeatsThreshold = Convert.ToInt16(row["WAIT_LIST_REMAINING"]);
                    detailOutput.SoldOut = false;
                    detailOutput.Cancelled = false;
                    detailOutput.AvailableForWaitlist = false;
                    detailOutput.MembersOnly = false;
                    detailOutput.IsSimpleMeeting = false;
                    detailOutput.HasSessions = false;
                    detailOutput.IsMasterProduct = false;
                    detailOutput.FacilityAddress = row["FACILITY_ADDRESS"].GetNullAsEmptyString();
                    detailOutput.TimeZone = row["TIME_ZONE"].GetNullAsEmptyString();
                    detailOutput.EventFormat = row["EVENT_FORMAT"].GetNullAsEmptyString();
                    detailOutput.ShortDescription = row["WEB_SHORT_DESCRIPTION"].GetNullAsEmptyString();
                    detailOutput.LongDescription = row["WEB_LONG_DESCRIPTION"].GetNullAsEmptyString();
                    detailOutput.RegistrationOpenDate = (DateTime)row["REGISTRATION_OPEN_DATE"];
                    detailOutput.RegistrationCloseDate = (DateTime)row["REGISTRATION_CLOSE_DATE"];
                    detailOutput.IsAlreadyRegistered = false;
                    detailOutput.TimeOffset = string.Empty;
                    detailOutput.TimeZoneID = row["TIME_ZONE_ID"].GetNullAsEmptyString();
                    detailOutput.AddToCart = false;

                    if (Convert.ToChar(row["SOLD_OUT_FLAG"]) == 'Y')
                    {
                        detailOutput.SoldOut = true;
                    }
                    if (Convert.ToChar(row["CANCELLED_FLAG"]) == 'Y')
                    {
                        detailOutput.Cancelled = true;
                    }
                    if (Convert.ToChar(row["AVAILABLE_FOR_WAITLIST_FLAG"]) == 'Y')
                    {
                        detailOutput.AvailableForWaitlist = true;
                    }
                    if (Convert.ToChar(row["MEMBERS_ONLY_FLAG"]) == 'Y')
                    {
                        detailOutput.MembersOnly = true;
                    }
                    if (Convert.ToChar(row["SIMPLE_MEETING_FLAG"]) == 'Y')
                    {
                        detailOutput.IsSimpleMeeting = true;
                    }
                    if (Convert.ToChar(row["HAS_SESSIONS_FLAG"]) == 'Y')
                    {
                        detailOutput.HasSessions = true;
                    }
                    if (Convert.ToChar(row["IS_REGISTERED_FLAG"]) == 'Y')
                    {
                        detailOutput.IsAlreadyRegistered = true;
                    }
                    if (Convert.ToChar(row["ADD_TO_CART_FLAG"]) == 'Y')
                    {
                        detailOutput.AddToCart = true;
                    }
                    if (Convert.ToChar(row["IS_MASTER_PRODUCT_FLAG"]) == 'Y')
                    {
                        detailOutput.IsMasterProduct = true;
                    }
                    if (Convert.ToChar(row["EXHIBITORS_FLAG"]) == 'Y')
                    {
                        detailOutput.IsExhibitorsExist = true;
                    }
                    
                    // These two flags are assigned directly from the comparison, so any value
                    // other than 'Y' yields false without a separate default.
                    detailOutput.AllowGroupPurchase = Convert.ToChar(row["ALLOW_GROUP_PURCHASE_FLAG"]) == 'Y';
                    detailOutput.AllowRegistrationOfOthers = Convert.ToChar(row["ALLOW_REGISTRATION_OF_OTHERS_FLAG"]) == 'Y';

                    // The CE credit, image and related-customer lists use the same cached
                    // per-product helpers as the calendar, so a product seen in a calendar result
                    // is not queried again within the same cache context.
                    detailOutput.Credits = GetCECreditList(detailOutput.ProductID.Value);
                    detailOutput.RotatingImages = GetRotatingImagesList(detailOutput.ProductID.Value);
                    detailOutput.MeetingCategoryImages = GetMeetingCategoryImagesList(detailOutput.ProductID.Value);
                    detailOutput.RelatedLinks = ProductHelpers.GetRelatedLinksList(detailOutput.ProductID.Value, "MTG").AsAll<ProductRelatedLink>();
                    detailOutput.RelatedCustomers = GetRelatedCustomerList(detailOutput.ProductID.Value, "MTG",false);
                    detailOutput.RelatedFiles = ProductHelpers.GetRelatedFilesList(detailOutput.ProductID.Value).AsAll<ProductRelatedFile>();

                    // Pricing runs on the Base-model form of the detail output. The priced result
                    // is then converted back, and detailOutput is replaced by that returned
                    // object.
                    var priced = detailOutput.As<Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingDetailOutput>();
                    ProductHelpers.GenerateMeetingProductPrices(priced, rateStructures, requestedCurrency);
                    // Everything assigned after this point (discounts, keywords, SEO fields,
                    // metadata) is set on the object returned from the round-trip.
                    detailOutput = priced.As<GetMeetingDetailOutput>();

                    // Quantity discounts are looked up only when the procedure returns
                    // PRODUCT_CLASS_CODE; otherwise MeetingQuantityDiscounts is left unset.
                    if(row.Table.Columns.Contains("PRODUCT_CLASS_CODE"))
                    {
                        detailOutput.MeetingQuantityDiscounts = ProductHelpers.UpdateQuantityDiscounts(row["PRODUCT_CLASS_CODE"].GetNullAsEmptyString(), "MTG", null, null).AsAll<ProductQuantityDiscount>();
                    }                        
                    // The product id is narrowed from long to int for the keyword and SEO metadata
                    // lookups, and GetValueOrDefault turns a null id into 0.
                    detailOutput.Keywords = ProductHelpers.GetKeywordsForProduct((int)detailOutput.ProductID.GetValueOrDefault());

                    if (row.Table.Columns.Contains("SEO_TITLE_CONTENT"))
                    {
                        detailOutput.SEOTitleContent = row["SEO_TITLE_CONTENT"].GetNullAsEmptyString();
                    }
                    if (row.Table.Columns.Contains("SEO_DESCRIPTION_CONTENT"))
                    {
                        detailOutput.SEODescriptionContent = row["SEO_DESCRIPTION_CONTENT"].GetNullAsEmptyString();
                    }
                    if (row.Table.Columns.Contains("SEO_TWITTER_USERNAME"))
                    {
                        detailOutput.SEOTwitterUsername = row["SEO_TWITTER_USERNAME"].GetNullAsEmptyString();
                    }
                    if (row.Table.Columns.Contains("LARGE_IMAGE_FILE_NAME"))
                    {
                        detailOutput.LargeImageFileName = row["LARGE_IMAGE_FILE_NAME"].GetNullAsEmptyString();
                    }
                    if (row.Table.Columns.Contains("SEO_KEYWORDS_CONTENT"))
                    {
                        detailOutput.SEOKeywordsContent = row["SEO_KEYWORDS_CONTENT"].GetNullAsEmptyString();
                    }
                    if (row.Table.Columns.Contains("PAGE_URL_MASK"))
                    {
                        detailOutput.PageURLMask = row["PAGE_URL_MASK"].GetNullAsEmptyString();
                    }
                    
                    // INVITE_ONLY_FLAG, like the flags above it, is read without a column check
                    // and must be present in the result.
                    detailOutput.InviteOnly = (Convert.ToChar(row["INVITE_ONLY_FLAG"]) == 'Y');

                    detailOutput.MeetingSEOAdditionalMetadata = ProductHelpers.GetSEOAdditionalMetadata((int)detailOutput.ProductID.GetValueOrDefault()).AsAll<ProductSEOAdditionalMetadataItem>();
                }
                else
                {
                    // The productId argument is used only here: it asks for a replacement product.
                    // A null answer gives 404, and any id gives 301 with that id in
                    // RedirectProductID, narrowed to int.
                    var productId301 = ProductHelpers.Get301RelatedProductId(productId);
                    detailOutput = new GetMeetingDetailOutput()
                    {
                        OperationResult = productId301 == null ? (int)HttpStatusCode.NotFound : (int)HttpStatusCode.MovedPermanently,
                        RedirectProductID = (int?)productId301,
                        ProductID = productId                            
                    };
                }
            }
            catch (Exception exception)
            {
                // Exceptions from both branches, including the redirect lookup and every column
                // conversion, are wrapped here, so a bad row value never falls through to the 404
                // path.
                throw new RuntimeException("Could not retrieve Meeting Detail Information:. See log for details", exception);
            }
            return detailOutput;

        }
        #endregion

        #region GetRelatedCustomerList

        /// <summary>
        /// Method to get Related Customer List using content manager cache
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <param name="subsystem">Subsystem</param>
        /// <param name="calledForSessionDetail">boolean value to Check Session Details</param>
        /// <returns>RelatedCustomerItem List</returns>
        internal static EntityCollection<ProductRelatedCustomer> GetRelatedCustomerList(long ProductId, string subsystem, bool calledForSessionDetail)
        {
            // The key combines all three arguments, e.g. product 42, subsystem "MTG", flag false
            // gives "RelatedCustomerList_42_MTG_False", so session-detail and full lists are
            // cached apart.
            List<ProductRelatedCustomer> RelatedCustomerItemList = ContextCache.GetOrAdd(String.Format("RelatedCustomerList_{0}_{1}_{2}", ProductId.ToString(), subsystem, calledForSessionDetail),
                 () =>
                 {
                     return GetRelatedCustomerListFromDB(ProductId, subsystem, calledForSessionDetail);
                 });
            if (RelatedCustomerItemList == null)
            {
                return null;
            }
            return RelatedCustomerItemList.ToEntityCollection();
        }

        /// <summary>
        /// Method to get Related Customers List from DataBase using sql statement
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <param name="subsystem">Sub System</param>
        /// <param name="calledForSessionDetail">boolean value to Check Session Details</param>
        /// <returns>RelatedCustomerItem List</returns>
        public static List<ProductRelatedCustomer> GetRelatedCustomerListFromDB(long ProductId, string subsystem, bool calledForSessionDetail)
        {
            List<ProductRelatedCustomer> RelatedCustomerItemList = null;
            // {1} adds a speaker condition to SHOW_BIO_FLAG when called for session detail, so a
            // biography then shows only for directory-listed speakers. {2} is the subsystem with
            // single quotes doubled, and a null subsystem becomes empty. Only web-enabled
            // relations with web-available codes are returned, ordered by code order, description,
            // then name.
            string sql = string.Format(@" SELECT 
                                        PR.PRODUCT_ID
                                        ,PR.MASTER_CUSTOMER_ID
                                        ,PR.SUB_CUSTOMER_ID
                                        ,AC.DESCR AS RELATION_TYPE_DESCR
                                        ,C.LABEL_NAME, 
                                        CASE WHEN C.INCLUDE_IN_WEB_MOBILE_DIRECTORY_FLAG = 'Y' {1}
                                               THEN 'Y' ELSE 'N' 
                                        END AS SHOW_BIO_FLAG,
                                        CASE WHEN ISNULL(AC.OPTION_1, '') = 'SPEAKER'
                                               THEN 'Y' ELSE 'N' 
                                        END AS IS_SPEAKER
                                        FROM PRODUCT_RELATED_CUSTOMER PR 
                                            INNER JOIN CUSTOMER C ON C.MASTER_CUSTOMER_ID = PR.MASTER_CUSTOMER_ID 
                                            AND C.SUB_CUSTOMER_ID = PR.SUB_CUSTOMER_ID
                                                                     INNER JOIN APP_CODE AC ON AC.SUBSYSTEM = '{2}'
                                            AND AC.TYPE = 'CUSRELATION' 
                                            AND AC.CODE = PR.CUSRELATION_CODE
                                            AND AC.AVAILABLE_TO_WEB_FLAG = 'Y'
                                        WHERE  PR.WEB_ENABLED_FLAG = 'Y' AND PR.PRODUCT_ID ={0}
                                        ORDER BY AC.DISPLAY_ORDER ASC,AC.DESCR ASC,C.LAST_FIRST_NAME ASC ", ProductId,
                                        (calledForSessionDetail? "AND ISNULL(AC.OPTION_1, '') = 'SPEAKER' " : string.Empty),
                                        (subsystem ?? string.Empty).Replace("'", "''"));
            try
            {
                // Runs the SQL through the same plain-text request path as the CE credit list,
                // reading only the first returned table.
                SimpleRequest request = new SimpleRequest("CEList", sql, null);

                IResultSet result = CALNENIX.Global.App.GetData(request);

                DataSet RelatedCustomers = result.Unpack();

                if (RelatedCustomers.Tables[0].Rows.Count > 0)
                {
                    RelatedCustomerItemList = new List<ProductRelatedCustomer>();

                    foreach (DataRow RelatedCustomer in RelatedCustomers.Tables[0].Rows)
                    {
                        ProductRelatedCustomer RelatedCustomerItem;
                        RelatedCustomerItem = ConvertRowToRelatedCustomer(RelatedCustomer);
                        RelatedCustomerItemList.Add(RelatedCustomerItem);
                    }
                }
            }
            catch (Exception exception)
            {
                throw new RuntimeException("Could not retrieve Related Customer List:. See log for details", exception);
            }
            return RelatedCustomerItemList;

        }

        /// <summary>
        /// Shared by the single-product list and by GetRelatedCustomersDictionary, so any table
        /// passed to it must carry PRODUCT_ID, MASTER_CUSTOMER_ID, SUB_CUSTOMER_ID,
        /// RELATION_TYPE_DESCR, LABEL_NAME, SHOW_BIO_FLAG and IS_SPEAKER.
        /// </summary>
        private static ProductRelatedCustomer ConvertRowToRelatedCustomer(DataRow dataRow)
        {
            ProductRelatedCustomer row = new ProductRelatedCustomer();

            row.ShowBiographyInfo = false;
            row.IsSpeaker = false;

            // PRODUCT_ID and SUB_CUSTOMER_ID are converted without null checks; the sub-customer
            // id must also fit in a short.
            row.ProductID = Convert.ToInt64(dataRow["PRODUCT_ID"]);
            row.MasterCustomerID = dataRow["MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
            row.SubCustomerID = Convert.ToInt16(dataRow["SUB_CUSTOMER_ID"]);
            row.RelationshipType = dataRow["RELATION_TYPE_DESCR"].GetNullAsEmptyString();
            row.CustomerName = dataRow["LABEL_NAME"].GetNullAsEmptyString();

            // The two flags start false and only a 'Y' sets them; both columns must hold a single
            // non-null character.
            if (Convert.ToChar(dataRow["SHOW_BIO_FLAG"]) == 'Y')
            {
                row.ShowBiographyInfo = true;
            }
            if (Convert.ToChar(dataRow["IS_SPEAKER"]) == 'Y')
            {
                row.IsSpeaker = true;
            }
            return row;
        }

        #endregion

        #region GetRotatingImagesList
        /// <summary>
        /// Method to get Related Customer List using content manager cache
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <returns>RelatedCustomerItem List</returns>
        internal static EntityCollection<ImageItem> GetRotatingImagesList(long ProductId)
        {
            List<ImageItem> ImageItemList = ContextCache.GetOrAdd("RotatingImagesList_" + ProductId.ToString(),
                 () =>
                 {
                     return GetRotatingImagesListFromDB(ProductId);
                 });
            if (ImageItemList == null)
            {
                return null;
            }
            return ImageItemList.ToEntityCollection();
        }

        /// <summary>
        /// Method to get Related Customers List from DataBase using sql statement
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <returns>RelatedCustomerItem List</returns>
        internal static List<ImageItem> GetRotatingImagesListFromDB(long ProductId)
        {
            List<ImageItem> ImageItemList = null;          
            // IMAGE_URL joins the subfolder and file name with a '|' separator rather than a path
            // slash, and UPLOAD_ROOT is mapped to ResourceType. Only ROTATING_IMAGE rows for the
            // product are returned, in display order.
            string sql = string.Format(@"SELECT I.RESOURCE_ID,(SUBFOLDER + '|' + FILE_NAME) IMAGE_URL ,TOOLTIP_TEXT,UPLOAD_ROOT 
                                        FROM APP_RESOURCE AR  
                                            INNER JOIN PRODUCT_IMAGE I  ON I.RESOURCE_ID = AR.RESOURCE_ID 
                                                AND I.PRODUCT_IMAGE_TYPE_CODE = 'ROTATING_IMAGE' 
                                                AND I.PRODUCT_ID = {0} ORDER BY DISPLAY_ORDER ASC", ProductId);

            try
            {
                SimpleRequest request = new SimpleRequest("RotatingImageList", sql, null);

                IResultSet result = CALNENIX.Global.App.GetData(request);

                DataSet RotatingImages = result.Unpack();

                if (RotatingImages.Tables[0].Rows.Count > 0)
                {
                    ImageItemList = new List<ImageItem>();

                    foreach (DataRow RotatingImage in RotatingImages.Tables[0].Rows)
                    {
                        ImageItem RotatingImageItem = new ImageItem();
                        RotatingImageItem.ImageURL = RotatingImage["IMAGE_URL"].GetNullAsEmptyString();
                        RotatingImageItem.ImageResourceID = Convert.ToInt64(RotatingImage["RESOURCE_ID"]);
                        RotatingImageItem.AlternateText = RotatingImage["TOOLTIP_TEXT"].GetNullAsEmptyString();
                        RotatingImageItem.ResourceType = RotatingImage["UPLOAD_ROOT"].GetNullAsEmptyString();
                        ImageItemList.Add(RotatingImageItem);
                    }
                }
            }
            catch (Exception exception)
            {
                throw new RuntimeException("Could not retrieve Rotating Images List:. See log for details", exception);
            }
            return ImageItemList;

        }
        #endregion

        #region GetMeetingCategoryImagesList
        /// <summary>
        /// Method to get Meeting Category Images List using content manager cache
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <returns>ImageItem List</returns>
        internal static EntityCollection<ImageItem> GetMeetingCategoryImagesList(long ProductId)
        {
            List<ImageItem> ImageItemList = ContextCache.GetOrAdd("MeetingCategoryImagesList_" + ProductId.ToString(),
                 () =>
                 {
                     return GetMeetingCategoryImagesListFromDB(ProductId);
                 });
            if (ImageItemList == null)
            {
                return null;
            }
            return ImageItemList.ToEntityCollection();
        }

        /// <summary>
        /// Method to get Meeting Category Images List from DataBase using sql statement
        /// </summary>
        /// <param name="ProductId">Product Id</param>
        /// <returns>ImageItemList</returns>
        internal static List<ImageItem> GetMeetingCategoryImagesListFromDB(long ProductId)
        {
            List<ImageItem> ImageItemList = null;            
            // UNION ALL merges the image of the product's meeting class with the images of its
            // order categories. Both halves require active, web-available codes, duplicates are
            // kept, and with no ORDER BY the row order is not fixed.
            string sql = string.Format(@"SELECT AR.RESOURCE_ID,(SUBFOLDER + '|' + FILE_NAME) AS IMAGE_URL,AC.DESCR AS TOOLTIP_TEXT,UPLOAD_ROOT 
                                      FROM APP_RESOURCE AR 
									  INNER JOIN APP_CODE AC  ON AC.RESOURCE_ID = AR.RESOURCE_ID 
                                            AND AC.TYPE = 'PRODUCT_CLASS'
											AND AC.SUBSYSTEM = 'MTG' 
                                            AND AC.ACTIVE_FLAG = 'Y' 
											AND AC.AVAILABLE_TO_WEB_FLAG = 'Y'
									  INNER JOIN PRODUCT P ON P.PRODUCT_CLASS_CODE = AC.CODE 
                                              AND P.PRODUCT_ID = {0}
									UNION ALL
                                    SELECT AR.RESOURCE_ID,(SUBFOLDER + '|' + FILE_NAME) AS  IMAGE_URL,AC.DESCR AS TOOLTIP_TEXT,UPLOAD_ROOT 
                                      FROM APP_RESOURCE AR 
									  INNER JOIN APP_CODE AC  ON AC.RESOURCE_ID = AR.RESOURCE_ID 
                                            AND AC.TYPE = 'PRODUCT_CATEGORY' 
											AND AC.SUBSYSTEM = 'ORD' 
                                            AND AC.ACTIVE_FLAG = 'Y' 
											AND AC.AVAILABLE_TO_WEB_FLAG = 'Y'
									  INNER JOIN PRODUCT_CATEGORY PC ON PC.CATEGORY = AC.CODE 
                                              AND PC.PRODUCT_ID = {0}", ProductId);
            try
            {
                SimpleRequest request = new SimpleRequest("MtgImages", sql, null);

                IResultSet result = CALNENIX.Global.App.GetData(request);

                DataSet MtgImages = result.Unpack();

                if (MtgImages.Tables[0].Rows.Count > 0)
                {
                    ImageItemList = new List<ImageItem>();

                    foreach (DataRow MtgImage in MtgImages.Tables[0].Rows)
                    {
                        ImageItem ImageItem = new ImageItem();
                        ImageItem.ImageURL = MtgImage["IMAGE_URL"].GetNullAsEmptyString();
                        ImageItem.ImageResourceID = Convert.ToInt64(MtgImage["RESOURCE_ID"]);
                        ImageItem.AlternateText = MtgImage["TOOLTIP_TEXT"].GetNullAsEmptyString();
                        ImageItem.ResourceType = MtgImage["UPLOAD_ROOT"].GetNullAsEmptyString();
                        ImageItemList.Add(ImageItem);
                    }
                }
            }
            catch (Exception exception)
            {
                throw new RuntimeException("Could not retrieve Meeting Category Images List:. See log for details", exception);
            }
            return ImageItemList;

        }
        #endregion

        #region GetSesionDetailsForCustomerRequest
        /// <summary>
        /// Get Request for Customer Session Details
        /// </summary>
        /// <param name="SelectedProducts">Products</param>
        /// <param name="QualifiedRatestructures">Qualified Rate Structures</param>
        /// <param name="MasterCustomerId">Master Customer ID</param>
        /// <param name="SubcustomerId">Sub Customer ID</param>
        /// <param name="IsDailProductsSelected">Is Daily Products Selected</param>
        /// <returns>Updated Stored Procedure Request</returns>
        internal static IStoredProcedureRequest GetSesionDetailsForCustomerRequest(EntityCollection<MtgRegCustomerSelectedProduct> SelectedProducts,
                                                                                   string QualifiedRatestructures, string MasterCustomerId,
                                                                                   short SubcustomerId, bool IsDailProductsSelected)
        {
            // Organization and unit come from configuration, as in the other request builders; the
            // remaining parameters come from the caller.
            StoredProcedureRequest request = new StoredProcedureRequest("OLS_GET_MTG_SESSION_DETAIL_INFO");
            request.AddInputParam("ORG_ID", ConfigHelper.DefaultOrganizationId);
            request.AddInputParam("ORG_UNIT_ID", ConfigHelper.DefaultOrganizationUnitId);
            request.AddInputParam("MASTER_CUSTOMER_ID", MasterCustomerId);
            request.AddInputParam("SUB_CUSTOMER_ID", (int)SubcustomerId);
            // Selected product ids are sent as one comma list, e.g. "101,102"; an empty collection
            // sends an empty string.
            request.AddInputParam("SELECTED_PRODUCTS", string.Join(",", SelectedProducts.Select(p => p.SelectedProductID).ToArray()));
            request.AddInputParam("QUALIFIED_STRUCTURES", QualifiedRatestructures);
            // The boolean is passed to the procedure as "Y" or "N".
            request.AddInputParam("DAILY_PRODUCTS_ONLY", IsDailProductsSelected ? "Y" : "N");
            return request;
        }

        #endregion
        /// <summary>
        /// Converts every row with the shared row mapper and groups the results by product id, so
        /// each session product can later find its related customers with one key lookup.
        /// </summary>
        private static Dictionary<long?, List<ProductRelatedCustomer>> GetRelatedCustomersDictionary(DataTable table)
        {
            return Enumerable.Range(0, table.Rows.Count)
                             .Select(rowIndex => ConvertRowToRelatedCustomer(table.Rows[rowIndex]))
                             .GroupBy(x => x.ProductID)
                             .ToDictionary(g => g.Key, g => g.ToList());
        }

        #region GetSesionDetailsForCustomer
        /// <summary>
        /// This function executes the request to OLS_GET_MTG_SESSION_DETAIL_INFO and fills up the results in the MtgRegCustomerSessionProductListOutput.
        /// </summary>
        /// <param name="queryRequest">Query Request</param>
        /// <param name="QualifiedStructures">Qualified Structures</param>
        /// <param name="CurrencyCode">Currency Code</param>
        /// <returns>MtgRegCustomerSessionProductListOutput</returns>
        internal static MtgRegCustomerSessionProductListOutput GetSesionDetailsForCustomer(CALNENIX.SqlObjects.QueryRequest queryRequest, string QualifiedStructures, string CurrencyCode)
        {
            MtgRegCustomerSessionProductListOutput SessionDetailsOutput = null;
            IQueryResult result = CALNENIX.Global.App.Execute(queryRequest);
            // The procedure must return at least two tables, sessions first and related customers
            // second, and at least one session row; otherwise the method returns null.
            if (result.Success && result.DataSet.Tables.Count > 1  && result.DataSet.Tables[0].Rows.Count > 0)
            {
                SessionDetailsOutput = new MtgRegCustomerSessionProductListOutput();
                DataRowCollection Rows = result.DataSet.Tables[0].Rows;

                // Collects every session's product id as a string, including rows skipped later
                // for ADD_TO_CART 'N', so prices are fetched for all of them in one cached call.
                var productIds = new string[result.DataSet.Tables[0].Rows.Count];

                for (int resultIndex = 0; resultIndex < Rows.Count; resultIndex++)
                {
                    productIds[resultIndex] = result.DataSet.Tables[0].Rows[resultIndex]["PRODUCT_ID"].ToString();
                }

                // The structure list is trimmed only at its outer ends and then split on commas
                // with empty parts removed: " RS1,,RS2 " gives RS1 and RS2, but "RS1, RS2" keeps
                // the leading space on " RS2".
                ITmarWebProductViewList webProductViewList = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(productIds, QualifiedStructures.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), CurrencyCode, ProductHelpers.BaseCurrency, ProductHelpers.ListRateStructure, ProductHelpers.MemberRateStructure);
                var ProductListingItems = ProductHelpers.FillProductListingItemFromWebProductInfo(webProductViewList, CurrencyCode).AsAll<ProductListingItem>();
                // Table 1 holds related customers for all sessions together; grouping it once
                // avoids scanning it again for each row.
                var ProductRelatedCustomers = GetRelatedCustomersDictionary(result.DataSet.Tables[1]);
                for (int rowIndex = 0; rowIndex < Rows.Count; rowIndex++)
                {
                    MtgRegCustomerSessionProduct SessionProduct = new MtgRegCustomerSessionProduct();

                    var row = Rows[rowIndex];

                    // Rows marked 'N' are left out of the output completely. Any other single
                    // character lets the row through, and the check further down then sets
                    // AddToCart only for 'Y'.
                    if (Convert.ToChar(row["ADD_TO_CART"]) == 'N')
                    {
                        continue;
                    };

                    SessionProduct.ProductID = Convert.ToInt64(row["PRODUCT_ID"]); // required this for comparison

                    // Each session needs a matching priced listing item: if none has this
                    // ProductID, pt is null and reading its prices below throws
                    // NullReferenceException.
                    var pt = (ProductListingItems.Cast<ProductListingItem>().Where(myitem => myitem.ProductID == SessionProduct.ProductID).FirstOrDefault());

                    // Prices, currency symbol, code and name come from the cached price listing,
                    // not from the procedure row; the row supplies the session and order details
                    // below.
                    SessionProduct.ListPrice = pt.ListPrice;
                    SessionProduct.MemberPrice = pt.MemberPrice;
                    SessionProduct.CurrencySymbol = pt.CurrencySymbol;
                    SessionProduct.QualifiedRateList = pt.YourPriceRateOptions.ToEntityCollection();
                    SessionProduct.ProductCode = pt.ProductCode;
                    SessionProduct.ProductName = pt.ProductName;
                    SessionProduct.CurrencyCode = CurrencyCode;
                    SessionProduct.SoldOut = false;
                    SessionProduct.AvailableForWaitlist = false;
                    SessionProduct.MembersOnly = false;
                    SessionProduct.DisplayBadgePreview = false;
                    SessionProduct.IsSessionCancellaed = false;
                    SessionProduct.CanPurchaseTickets = false;
                    SessionProduct.IsAlreadyRegistered = false;
                    SessionProduct.AddToCart = false;
                    SessionProduct.AllowSessionConflict = false;
                    SessionProduct.CreateSessionDetailPage = false;

                    SessionProduct.SessionRoom = row["SESSION_ROOM"].GetNullAsEmptyString();
                    SessionProduct.SessionRoomDescription = row["SESSION_ROOM_DESC"].GetNullAsEmptyString();
                    SessionProduct.LimitedSeatsThreshold = Convert.ToInt16(row["WAIT_LIST_REMAINING"]);
                    SessionProduct.TimeZone = row["TIME_ZONE"].GetNullAsEmptyString();
                    SessionProduct.ShortDescription = row["WEB_SHORT_DESCRIPTION"].GetNullAsEmptyString();
                    SessionProduct.LongDescription = row["WEB_LONG_DESCRIPTION"].GetNullAsEmptyString();
                    SessionProduct.MeetingBeginDate = (DateTime)row["MEETING_START_DATE"];
                    SessionProduct.MeetingEndDate = (DateTime)row["MEETING_END_DATE"];
                    SessionProduct.TimeZoneID = row["TIME_ZONE_ID"].GetNullAsEmptyString();
                    SessionProduct.ParentProductName = row["PARENT_PRODUCT_NAME"].GetNullAsEmptyString();
                    SessionProduct.ParentProductShortDescription = row["PARENT_PRODUCT_INVOICE_DESCRIPTION"].GetNullAsEmptyString();
                    SessionProduct.BadgePreviewFormat = row["BADGE_PREVIEW_FORMAT"].GetNullAsEmptyString();
                    SessionProduct.MeetingBadgeConfigID = Convert.ToInt64(row["MEETING_BADGE_CONFIG_ID"]);
                    SessionProduct.QuestionaireTitle = row["QUESTIONNAIRE_TITLE"].GetNullAsEmptyString();
                    SessionProduct.SessionTracks = row["SESSION_TRACKS"].GetNullAsEmptyString();
                    // Each session product triggers its own component lookup, keyed by the listing
                    // item's product id as a string.
                    SessionProduct.SessionIncludedComponents = ProductHelpers.UpdateProductComponents(Convert.ToString(pt.ProductID)).AsAll<ProductComponent>();
                    SessionProduct.SessionSearchTags = row["SESSION_SEARCH_TAGS"].GetNullAsEmptyString();
                    SessionProduct.RegistrationEndDate = (DateTime)row["REGISTRATION_END_DATE"];

                    // update the saved session info

                    SessionProduct.OrderNumber = row["ORDER_NO"].GetNullAsEmptyString();
                    SessionProduct.OrderLineNumber = Convert.ToInt32(row["ORDER_LINE_NO"]);
                    SessionProduct.OrderCurrencyCode = row["CURRENCY_CODE"].GetNullAsEmptyString();
                    SessionProduct.OrderAmount = Convert.ToDecimal(row["ACTUAL_TOTAL_AMOUNT"]);
                    SessionProduct.OrderRateCode = row["RATE_CODE"].GetNullAsEmptyString();
                    SessionProduct.OrderRateStructure = row["RATE_STRUCTURE"].GetNullAsEmptyString();
                    SessionProduct.OrderedQty = Convert.ToInt32(row["ORD_QTY"]);

                    // MultiDayFlag is assigned only on 'Y' and, unlike the flags above, gets no
                    // explicit false default here.
                    if (Convert.ToChar(row["MULTI_DAY_FLAG"]) == 'Y')
                    {
                        SessionProduct.MultiDayFlag = true;
                    }

                    if (Convert.ToChar(row["SOLD_OUT_FLAG"]) == 'Y')
                    {
                        SessionProduct.SoldOut = true;
                    }
                    if (Convert.ToChar(row["AVAILABLE_FOR_WAITLIST_FLAG"]) == 'Y')
                    {
                        SessionProduct.AvailableForWaitlist = true;
                    }
                    if (Convert.ToChar(row["MEMBERS_ONLY_FLAG"]) == 'Y')
                    {
                        SessionProduct.MembersOnly = true;
                    }
                    if (Convert.ToChar(row["IS_REGISTERED_FLAG"]) == 'Y')
                    {
                        SessionProduct.IsAlreadyRegistered = true;
                    }
                    if (Convert.ToChar(row["DISPLAY_BADGE_PREVIEW"]) == 'Y')
                    {
                        SessionProduct.DisplayBadgePreview = true;
                    }
                    if (Convert.ToChar(row["CANCELLED_FLAG"]) == 'Y')
                    {
                        SessionProduct.IsSessionCancellaed = true;
                    }
                    if (Convert.ToChar(row["CAN_PURCHASE_TICKETS"]) == 'Y')
                    {
                        SessionProduct.CanPurchaseTickets = true;
                    }
                    // Because 'N' rows were skipped earlier, this sets AddToCart for every 'Y'
                    // row; any other remaining character leaves it false.
                    if (Convert.ToChar(row["ADD_TO_CART"]) == 'Y')
                    {
                        SessionProduct.AddToCart = true;
                    }
                    if (Convert.ToChar(row["ALLOW_SESSION_CONFLICT"]) == 'Y')
                    {
                        SessionProduct.AllowSessionConflict = true;
                    }
                    if (Convert.ToChar(row["CREATE_SESSION_DETAIL_PAGE"]) == 'Y')
                    {
                        SessionProduct.CreateSessionDetailPage = true;
                    }

                    // Get Session Badges for the Registered Products
                    if (SessionProduct.IsAlreadyRegistered)
                    {
                        // Badges are looked up by the row's ORDER_NO only for sessions the
                        // customer is already registered for; other sessions leave
                        // SavedSessionBadges unset.
                        SessionProduct.SavedSessionBadges = GetSavedMeetingBadges(SessionProduct.OrderNumber);
                    }

                    // Both registration limits are converted without null checks, so the procedure
                    // must always supply them.
                    SessionProduct.MaxRegistrantRegistrations = Convert.ToInt32(row["MAX_REGISTRANT_REGISTRATIONS"]);
                    SessionProduct.AvailableMaxRegistrantRegistrations = Convert.ToInt32(row["AVAILABLE_MAX_REGISTRANT_REGISTRATIONS"]);

                    // Only sessions that appear in table 1 get MtgRelatedCustomers; the others
                    // keep whatever the entity holds by default.
                    if (ProductRelatedCustomers.ContainsKey(SessionProduct.ProductID))
                    {
                        SessionProduct.MtgRelatedCustomers = ProductRelatedCustomers[SessionProduct.ProductID].ToEntityCollection();
                    }

                    SessionDetailsOutput.CustomerSessionProducts.Add(SessionProduct);
                }
            }
            return SessionDetailsOutput;
        }

        #endregion

        #region Already Registered Meeting Info
        /// <summary>
        /// Retrieve Already Registered Meeting Information
        /// </summary>
        /// <param name="ProductID">Product ID</param>
        /// <param name="MasterCustomerID">Master Customer ID</param>
        /// <param name="SubCustomerID">Sub Customer ID</param>
        /// <returns>Already Registered Meeting Information</returns>
        public static DataSet AlreadyRegisteredMeetingInfo(long ProductID, string MasterCustomerID, int SubCustomerID)
        {
            string sql = string.Empty;

            // Takes the single newest matching order line (highest order_no) with status A or W
            // for this product and ship-to customer. The customer id has quotes doubled and a null
            // becomes empty, and {2} is filled with an empty string.
            sql = string.Format(@"select top (1) product_id, order_no, order_line_no,currency_code,actual_total_amount,rate_code,rate_structure from order_detail where line_status_code in ('{0}','{1}') {2} and product_id = {3} and ship_master_customer_id ='{4}' and ship_sub_customer_id = {5} order by order_no desc",
                "A", "W", "", ProductID, (MasterCustomerID ?? string.Empty).Replace("'", "''"), SubCustomerID);

            SimpleRequest request = new SimpleRequest("AlreadyRegistered", sql, null);


            IResultSet result = CALNENIX.Global.App.GetData(request);

            DataSet ds = result.Unpack();
            return ds;
        }
        #endregion

        #region Get Saved Sessions
        /// <summary>
        /// Getting Daily Products
        /// </summary>
        /// <param name="orderNumber">Order Number</param>
        /// <param name="OrderLineNumber">Order Line Number</param>
        /// <param name="SavedDailyProductListView">Saved Daily Product List Views</param>
        /// <returns>Cart Item Product</returns>
        public static EntityCollection<CartItemSubProducts> GetSavedDailyProducts(string orderNumber, int OrderLineNumber, DataView SavedDailyProductListView)
        {
            SavedDailyProductListView.RowFilter = string.Format("daily_flag = 'Y' and related_line_no ={0} ", OrderLineNumber);
            return GetCartItemFromView(SavedDailyProductListView);
        }

        /// <summary>
        /// Getting Session Products
        /// </summary>
        /// <param name="orderNumber">Order Number</param>
        /// <param name="OrderLineNumber">Order Line Number</param>
        /// <param name="SavedSessionProductListView">Saved Session Product List View</param>
        /// <returns>List Cart Item</returns>
        public static EntityCollection<CartItemSubProducts> GetSavedSessionProducts(string orderNumber, int OrderLineNumber, DataView SavedSessionProductListView)
        {
            // Same shape as the daily filter, but keeps non-daily MTG rows with product_type_code
            // 'S' that relate to the given line.
            SavedSessionProductListView.RowFilter = string.Format("daily_flag = 'N' and subsystem = 'MTG' and product_type_code = 'S' and related_line_no ={0} ", OrderLineNumber);
            return GetCartItemFromView(SavedSessionProductListView);
        }

        /// <summary>
        /// Getting Saved Related Products
        /// </summary>
        /// <param name="orderNumber">Order Number</param>
        /// <param name="OrderLineNumber">Order Line Number</param>
        /// <param name="SavedRelatedProductListView">Saved Related Product List View</param>
        /// <returns>Cart Item Product</returns>
        public static EntityCollection<CartItemProduct> GetSavedRelatedProducts(string orderNumber, int OrderLineNumber, DataView SavedRelatedProductListView)
        {
            // pLN stays 0 when the given line has no positive related_line_no, and then the
            // exclusion of pLN below removes nothing extra.
            int pLN = 0;

            // First narrows the view to the given line itself, to read its related_line_no.
            SavedRelatedProductListView.RowFilter = string.Format("order_line_no = {0} ", OrderLineNumber);

            foreach (DataRowView row in SavedRelatedProductListView)
            {
                if (row != null && Convert.ToInt32(row["related_line_no"]) > 0)
                {
                    pLN = Convert.ToInt32(row["related_line_no"]);
                    break;
                }
            }

            //get only the related products for the parent product
            SavedRelatedProductListView.RowFilter = string.Format("related_line_no <> {0} and related_line_no = order_line_no and order_line_no <> {0} and  order_line_no <> {1}", OrderLineNumber, pLN);
            EntityCollection<CartItemProduct> listCartItems = new EntityCollection<CartItemProduct>();
            foreach (DataRowView rowView in SavedRelatedProductListView)
            {
                listCartItems.Add(new CartItemProduct
                {
                    ProductId = Convert.ToInt64(rowView["product_id"]),
                    OrderLineNumber = Convert.ToInt32(rowView["order_line_no"]),
                    Price = Convert.ToDecimal(rowView["actual_total_amount"]),
                    RateStructure = rowView["rate_structure"].GetNullAsEmptyString(),
                    RateCode = rowView["rate_code"].GetNullAsEmptyString(),
                    Subsystem = rowView["subsystem"].GetNullAsEmptyString(),
                    ShipLabelName = rowView["description"].GetNullAsEmptyString(),
                    Quantity = Convert.ToInt32(rowView["order_qty"])
                });
            };
            return listCartItems;
        }
        
        /// <summary>
        /// Get Cart Item From View
        /// </summary>
        /// <param name="ResultView">Result View</param>
        /// <returns></returns>
        private static EntityCollection<CartItemSubProducts> GetCartItemFromView(DataView ResultView)
        {
            // Reads whatever rows the caller's RowFilter leaves visible; product id, line number
            // and amount are converted without null checks.
            EntityCollection<CartItemSubProducts> listCartItems = new EntityCollection<CartItemSubProducts>();
            foreach (DataRowView rowView in ResultView)
            {
                listCartItems.Add(new CartItemSubProducts
                {
                    ProductId = Convert.ToInt64(rowView["product_id"]),
                    OrderLineNumber = Convert.ToInt32(rowView["order_line_no"]),
                    Price = Convert.ToDecimal(rowView["actual_total_amount"]),
                    RateStructure = rowView["rate_structure"].GetNullAsEmptyString(),
                    RateCode = rowView["rate_code"].GetNullAsEmptyString(),
                    Subsystem = rowView["subsystem"].GetNullAsEmptyString()
                });
            };
            return listCartItems;
        }

        /// <summary>
        /// Get Meeting Badges
        /// </summary>
        /// <param name="orderNumber">Order Number</param>
        /// <returns>Saved Badge</returns>
        public static EntityCollection<SavedBadge> GetSavedMeetingBadges(string orderNumber)
        {
            _logger.Trace(String.Format("Begin GetSavedMeetingBadges Order Number# {0}", orderNumber));
            // Loads a read-only OrderDetailBadges collection for the configured organization and
            // unit.
            IOrderDetailBadges badges = (IOrderDetailBadges)CALNENIX.Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.CALNENIXForEntityControls, "OrderDetailBadges");

            // The filter must be added before Fill so that only this order's badges are loaded.
            badges.Filter.Add("OrderNumber", orderNumber);

            // Each loaded badge is copied field by field into a SavedBadge; an order with no
            // badges yields an empty collection, not null.
            badges.Fill();
            EntityCollection<SavedBadge> listBadges = new EntityCollection<SavedBadge>();
            foreach (IOrderDetailBadge badge in badges)
            {
                listBadges.Add(new SavedBadge
                {
                    BadgeTypeCode = badge.BadgeTypeCodeString,
                    FirstName = badge.FirstName,
                    FullName = badge.FullName,
                    LastName = badge.LastName,
                    NickName = badge.Nickname,
                    CompanyName = badge.CompanyName,
                    JobTitle = badge.PrimaryJobTitle,
                    City = badge.City,
                    State = badge.State,
                    CountryCode = badge.CountryCodeString,
                    PostalCode = badge.PostalCode,
                    BadgeSequenceNumber = badge.BadgeSeq,
                    OrderNumber = badge.OrderNumber,
                    OrderLineNumber = badge.OrderLineNumber,
                    PaidBadge = badge.PaidFlag,
                    RateCode = badge.RateCodeString
                });
            }

            _logger.Trace(String.Format("End GetSavedMeetingBadges Order Number# {0} ", orderNumber));
            return listBadges;

        }
        
        /// <summary>
        /// Gets a list of products that are badges
        /// </summary>
        /// <param name="parent_product">Parent Product</param>
        /// <returns>Badge Products for meeting</returns>
        public static List<string> GetBadgeProductsForMeeting(string parent_product)
        {
            _logger.Trace(String.Format("MeetingHelper.GetBadgeProductsForMeeting method called "));
            List<string> ProductIds = null;
            string sql = string.Empty;
            // Selects BADGE-type products under the given parent; the parent value has single
            // quotes doubled, and null is treated as empty.
            sql = string.Format(@"select product_id from web_product_info where parent_product = '{0}' and product_type_code ='BADGE' ", (parent_product ?? string.Empty).Replace("'", "''"));
            SimpleRequest request = new SimpleRequest("BadgeProducts", sql, null);


            IResultSet result = CALNENIX.Global.App.GetData(request);

            DataSet BadgeProductIdsDataset = result.Unpack();

            // With no table or no rows the result is null, not an empty list, so callers must
            // check before passing it to GetBadgeProductsForCustomer.
            if (BadgeProductIdsDataset.Tables.Count == 0 || BadgeProductIdsDataset.Tables[0].Rows.Count == 0)
            {
                ProductIds = null;
            }
            else
            {
                // Each row's product id is read as a string. The column is named "Product_id"
                // here, and DataRow lookup falls back to a case-insensitive match, so it finds the
                // product_id column.
                ProductIds = BadgeProductIdsDataset.Tables[0].AsEnumerable()
                    .ToList()
                    .Select(x => x["Product_id"].ToString())
                    .ToList();
            }
            return ProductIds;
        }

        /// <summary>
        /// Gets a complete list of product objects for given product ids and the your price rate structure
        /// </summary>
        /// <param name="ProductIds">Product Ids</param>
        /// <param name="qualifiedRS">Qualified Rate Structure</param>
        /// <param name="listRS">List Rate Structure</param>
        /// <param name="memberRs">Member Rate Structure</param>
        /// <param name="currencyCode">Currency Code</param>
        /// <param name="baseCurrency">Base Currency</param>
        /// <returns>Meeting Badges</returns>
        public static EntityCollection<MtgBadgeItem> GetBadgeProductsForCustomer(List<string> ProductIds, string qualifiedRS, string listRS, string memberRs, string currencyCode, string baseCurrency)
        {
            _logger.Trace(String.Format("MeetingHelper.GetBadgeProductsForCustomer method called "));

            EntityCollection<MtgBadgeItem> BadgeProducts = new EntityCollection<MtgBadgeItem>();
            // Ids are joined into one comma list for a single price lookup; a null list makes
            // string.Join throw ArgumentNullException.
            ITmarWebProductViewList pl = ProductHelpers.GetProductInfo(string.Join(",", ProductIds), qualifiedRS, listRS, memberRs, currencyCode, baseCurrency);
            foreach (ITmarWebProductView info in pl)
            {
                MtgBadgeItem outputItem = new MtgBadgeItem();
                outputItem.BadgeProductID = info.ProductId;
                outputItem.BadgeDescription = info.ShortName;
                outputItem.YourPrice = info.YourPrice;
                outputItem.YourPriceRateStructure = info.YourPriceRateStructure;
                outputItem.YourPriceRateCode = info.YourPriceRateCode;
                outputItem.StartDate = info.MeetingStartDate;
                outputItem.EndDate = info.MeetingEndDate;
                outputItem.BadgeConfigID = info.MeetingBadgeConfigMasterId;
                // Each badge's rate options are fetched separately for its own "your price" rate
                // structure, so the number of lookups grows with the number of badges.
                outputItem.MtgBadgeQualifiedRateList = GetPriceOptionsForBadge(outputItem.BadgeProductID.Value, outputItem.YourPriceRateStructure, currencyCode);

                BadgeProducts.Add(outputItem);
            };
            return BadgeProducts;
        }

        /// <summary>
        /// Gets a list of pricestructures and their priceratecodes
        /// </summary>
        /// <param name="BadgeProductID">Badge Product ID</param>
        /// <param name="YourRateStructure">Your Rate Structure</param>
        /// <param name="requestedCurrencyCode">Requested Currency Code</param>
        /// <returns>Price Item</returns>
        internal static EntityCollection<PriceItem> GetPriceOptionsForBadge(long BadgeProductID, string YourRateStructure, string requestedCurrencyCode)
        {
            _logger.Trace(String.Format("MeetingHelper.GetPriceOptionsForBadge method called "));
            // Delegates to the product helper for the rate codes under one rate structure and
            // currency, then converts them to PriceItem entities.
            EntityCollection<PriceItem> RateCodes = ProductHelpers.GetMultipleRatecodesForRatestructure(BadgeProductID.ToString(), YourRateStructure, requestedCurrencyCode).AsAll<PriceItem>();
            return RateCodes;
        }
        #endregion
    }
}

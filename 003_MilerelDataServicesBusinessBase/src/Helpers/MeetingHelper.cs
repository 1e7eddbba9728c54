/*
 * Looks up CE credits and related customers for a product by running SQL through
 * CALNENIX.Global.App.GetData and mapping the rows. Each lookup is memoized in ContextCache under
 * a key built from its arguments. GetCECreditList tries credits stored on the product first and,
 * when that yields nothing, falls back to credits of the TRN_PROGRAM linked to the product; both
 * queries share GetQueryResultforCECreditList. GetRelatedCustomerList follows the same
 * cache-then-query pattern. The database methods return null, not an empty list, for no rows, and
 * the wrappers pass that null on.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public partial class ProductHelpers
    {
        /// <summary>
        /// The meeting lookups that this layer's product helpers call (CE credits and related customers of a
        /// product), on this layer's model; the OBNORA layer's MeetingHelper holds the same members and more.
        /// Nested, so the layers above see only theirs.
        /// </summary>
        static class MeetingHelper
        {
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
                // The key carries the product id, so each product is cached separately: product
                // 1234 uses GetCECreditList_1234.
                ceCreditItemList = ContextCache.GetOrAdd(cacheKey,
                    () =>
                     {
                         return GetCECreditListFromDB(ProductId);
                     });

                // GetCECreditListFromDB returns null when its query finds no rows, so this branch
                // runs for a product with no direct credit rows. The Count == 0 test also covers
                // an empty list coming from the cache. The fallback is cached under its own
                // GetCECreditTranscriptList_ key, so both lookups stay memoized.
                if (ceCreditItemList == null || ceCreditItemList.Count == 0)
                {
                    //2: GetCECreditTranscriptListFromDB
                    ceCreditItemList = ContextCache.GetOrAdd("GetCECreditTranscriptList_" + ProductId.ToString(),
                     () =>
                     {
                         return GetCECreditTranscriptListFromDB(ProductId);
                     });
                }

                // Null here means neither query returned rows; callers get null rather than an
                // empty collection and must check for it.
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
                // ProductId is a long, so {0} formats as plain digits: 1234 gives WHERE
                // PE.PRODUCT_ID = 1234. The other placeholders take the fixed literals passed
                // below, and {3} supplies Y for the web-availability flag. Rows come ordered by
                // the code's display order, then its description.
                string sql = string.Format(@"SELECT AC.DISPLAY_ORDER,PE.CE_CREDIT_TYPE_CODE,AC.DESCR,PE.CE_CREDITS 
                                             FROM PRODUCT_EDUCATION_CE PE
                                                INNER JOIN APP_CODE AC ON PE.CE_CREDIT_TYPE_CODE = AC.CODE 
                                                        AND AC.TYPE='{1}' 
                                                        AND AC.SUBSYSTEM='{2}' 
                                                        AND AC.AVAILABLE_TO_WEB_FLAG = '{3}'
                                             WHERE PE.PRODUCT_ID = {0}
                                             ORDER BY AC.DISPLAY_ORDER, AC.DESCR", ProductId, "CE_CREDIT_TYPE", "TRN", "Y");

                return GetQueryResultforCECreditList(sql);
            }

            /// <summary>
            /// Method to call the shared method for executing the Sql and converting the List into an entity collection
            /// </summary>
            /// <param name="sql">Sql Statement</param>
            /// <returns>ceCreditItem List</returns>
            internal static List<GetMeetingCalendarOutputCeCreditItem> GetQueryResultforCECreditList(string sql)
            {
                // Stays null when the first table has no rows, which is how callers tell that
                // nothing was found.
                List<GetMeetingCalendarOutputCeCreditItem> ceCreditFromDbList = null;
                try
                {
                    SimpleRequest request = new SimpleRequest("CEList", sql, null);

                    IResultSet result = CALNENIX.Global.App.GetData(request);

                    // Only the first table of the returned DataSet is read.
                    DataSet ds = result.Unpack();

                    if (ds.Tables[0].Rows.Count > 0)
                    {
                        ceCreditFromDbList = new List<GetMeetingCalendarOutputCeCreditItem>();

                        foreach (DataRow ceCredit in ds.Tables[0].Rows)
                        {
                            GetMeetingCalendarOutputCeCreditItem ceItem = new GetMeetingCalendarOutputCeCreditItem();

                            ceItem.CreditType = ceCredit["DESCR"].GetNullAsEmptyString();
                            ceItem.CreditTypeCode = ceCredit["CE_CREDIT_TYPE_CODE"].GetNullAsEmptyString();
                            // Unlike the two text columns, CE_CREDITS gets no null handling.
                            // Convert.ToDecimal throws InvalidCastException on DBNull, and the
                            // catch below wraps that exception.
                            ceItem.NumberOfCredits = Convert.ToDecimal(ceCredit["CE_CREDITS"]);

                            ceCreditFromDbList.Add(ceItem);
                        }
                    }
                }
                catch (Exception exception)
                {
                    // Any failure, from the data call or from a row conversion, surfaces as
                    // RuntimeException with the original kept as the inner exception; no partial
                    // list is returned.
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
                // Reaches credits through the program: the product's PROGRAM_ID, ORG_ID and
                // ORG_UNIT_ID must match a TRN_PROGRAM row and its TRN_PROGRAM_CE rows, and
                // products without a PROGRAM_ID drop out. CE_CREDITS_ALLOWED is aliased CE_CREDITS
                // so the shared mapper reads the same column as for the direct query. {3} is
                // reused, so the code must be both web-available and active. NOLOCK lets these
                // reads see uncommitted rows without waiting on locks.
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

            /// <summary>
            /// Method to get Related Customer List using content manager cache
            /// </summary>
            /// <param name="ProductId">Product Id</param>
            /// <param name="subsystem">Subsystem</param>
            /// <param name="calledForSessionDetail">boolean value to Check Session Details</param>
            /// <returns>RelatedCustomerItem List</returns>
            internal static EntityCollection<ProductRelatedCustomer> GetRelatedCustomerList(long ProductId, string subsystem, bool calledForSessionDetail)
            {
                // The key joins all three arguments, so a session-detail call and a plain call for
                // the same product are cached separately. Product 1234, subsystem ABC and false
                // give RelatedCustomerList_1234_ABC_False, because String.Format writes a bool as
                // True or False.
                List<ProductRelatedCustomer> RelatedCustomerItemList = ContextCache.GetOrAdd(String.Format("RelatedCustomerList_{0}_{1}_{2}", ProductId.ToString(), subsystem, calledForSessionDetail),
                     () =>
                     {
                         return GetRelatedCustomerListFromDB(ProductId, subsystem, calledForSessionDetail);
                     });
                // Null here means the query found no related customers.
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
                // {1} sits inside the SHOW_BIO_FLAG CASE, so calledForSessionDetail filters no
                // rows; it only limits the biography flag to Y for rows whose relation code marks
                // a speaker. {2} takes the subsystem with null turned into empty and each single
                // quote doubled, so O'K becomes O''K inside the SQL literal. Only web-enabled
                // relations with web-available relation codes are returned.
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
                    // Runs through the same request path as the CE credit queries, including the
                    // CEList request name.
                    SimpleRequest request = new SimpleRequest("CEList", sql, null);

                    IResultSet result = CALNENIX.Global.App.GetData(request);

                    DataSet RelatedCustomers = result.Unpack();

                    // As with the CE credits, zero rows leave the list null.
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
                    // Failures from the data call or from any row mapping in
                    // ConvertRowToRelatedCustomer are wrapped here, keeping the original as the
                    // inner exception.
                    throw new RuntimeException("Could not retrieve Related Customer List:. See log for details", exception);
                }
                return RelatedCustomerItemList;

            }

            /// <summary>
            /// Maps one query row; both flags start false and become true only when the SQL's Y/N
            /// column holds Y.
            /// </summary>
            private static ProductRelatedCustomer ConvertRowToRelatedCustomer(DataRow dataRow)
            {
                ProductRelatedCustomer row = new ProductRelatedCustomer();

                row.ShowBiographyInfo = false;
                row.IsSpeaker = false;

                row.ProductID = Convert.ToInt64(dataRow["PRODUCT_ID"]);
                row.MasterCustomerID = dataRow["MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
                // SUB_CUSTOMER_ID is narrowed to Int16. A null value throws InvalidCastException
                // and a value outside -32768 to 32767 throws OverflowException, and the caller
                // wraps either one in RuntimeException.
                row.SubCustomerID = Convert.ToInt16(dataRow["SUB_CUSTOMER_ID"]);
                row.RelationshipType = dataRow["RELATION_TYPE_DESCR"].GetNullAsEmptyString();
                row.CustomerName = dataRow["LABEL_NAME"].GetNullAsEmptyString();

                // Convert.ToChar on a string needs exactly one character; the SQL CASE yields only
                // 'Y' or 'N', so the comparison sees a single letter.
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
        }
    }
}

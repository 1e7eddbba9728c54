/*
 * Serves a paged exhibitor list for one exhibition and product filter by running a stored
 * procedure, and keeps each result in the ASP.NET request cache for four hours. DoProcess first
 * looks in the cache. On a miss it builds the request with GetSPRequest, runs it, and turns the
 * first result table into one entry per exhibitor through BuildResponse. A result is cached unless
 * the call itself failed and the IsContextCacheEnabled setting turns caching off. The cache is
 * shared by every request in the web application, so identical inputs get the same output object.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Linq;
using System.Web;
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class MobileGetExhibitorListing : IServiceOperationManager
    {
        /// <summary>
        /// One logger shared by all instances of this operation, used only for the debug trace and
        /// error reporting in DoProcess.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// A missing or empty IsContextCacheEnabled setting counts as enabled, and so does "true"
        /// in any letter case. Any other value, such as "false" or "1", disables caching.
        /// </summary>
        private bool ContextCacheEnabled()
        {
            string strContextCacheEnabled = ConfigurationManager.AppSettings["IsContextCacheEnabled"];
            if (string.IsNullOrEmpty(strContextCacheEnabled))
                return true;

            if (string.Compare(strContextCacheEnabled, "true", StringComparison.OrdinalIgnoreCase) == 0)
                return true;

            return false;
        }
        /// <summary>
        /// Returns either a cached output or a freshly built one. A failing call or conversion is
        /// logged together with the serialized input and rethrown as the exception from
        /// ValidationHelpers, and nothing is cached in that case.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            int totalCount = 0;
            MobileGetExhibitorListingOutput1 output;
            var input = (MobileGetExhibitorListingInput)o;
            // The cache key holds the exhibition ID, parent product, product code, paging and last
            // access date, so only identical requests share one cached result.
            string cacheKey = string.Format("{0}:{1}:{2}:{3}:{4}:{5}:{6:o}", "MobileGetExhibitorListing", input.XbtID, input.XbtParentProduct, input.XbtProductCode, input.StartIndex, input.ItemsPerPage, input.LastAccessDate);
            bool callFailed = false;
            try
            {
                _logger.Debug(string.Format("{0}Inside 'DoProcess method of MobileGetExhibitorData' Service Operation{0}=============================", Environment.NewLine));
                
                // This read runs whether or not caching is enabled, so turning the setting off
                // only stops new inserts. It needs a current HTTP request, because
                // HttpContext.Current is null outside one.
                output = (MobileGetExhibitorListingOutput1)HttpContext.Current.Cache.Get(cacheKey);
                
                // A hit returns the cached instance itself and skips the database entirely.
                if (output != null) return output;
                output = new MobileGetExhibitorListingOutput1();
                // totalCount is still 0 here, so the output parameter goes in with 0 as its
                // initial value.
                IStoredProcedureRequest spRequest =
                    GetSPRequest("MOBILE2_GET_EXHIBITOR_LIST",input.XbtID, input.XbtParentProduct, input.XbtProductCode, input.StartIndex, input.ItemsPerPage, input.LastAccessDate, totalCount);

                IQueryResult qRes = CALNENIX.Global.App.Execute(spRequest);

                // Data counts as found only when the call succeeded and its first table has at
                // least one row.
                if (qRes.Success && qRes.DataSet.Tables.Count > 0 && qRes.DataSet.Tables[0].Rows.Count > 0)
                {
                    // AccessDateTime is the server's local time, set only when rows came back.
                    output.AccessDateTime = DateTime.Now;
                    output.ExhibitorList = BuildResponse(input.XbtID, input.XbtParentProduct, input.XbtProductCode, qRes.DataSet.Tables[0]);
                }
                else
                {
                    // A successful but empty result is marked NodataFound and is still cached.
                    // Only an unsuccessful call sets callFailed, which keeps that result out of
                    // the cache.
                    output.NodataFound = true;
                    callFailed = !qRes.Success;
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorData' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorData' Service Operation are :{0}============================={0}{1}", Environment.NewLine, input.ToSerializedXml()));
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            // Uses an absolute expiry four hours from now in UTC with no sliding expiry, so
            // repeated reads do not extend an entry's life.
            if (ContextCacheEnabled() && !callFailed)
            {
                HttpContext.Current.Cache.Insert(cacheKey, output, null, DateTime.UtcNow.AddHours(4),
                                                                   System.Web.Caching.Cache.NoSlidingExpiration,
                                                                   System.Web.Caching.CacheItemPriority.Normal,
                                                                   null);
            }

            return output;
        }

        /// <summary>
        /// Null exhibition ID, start index or page size become 0, while the product strings are
        /// passed through unchanged. The last access date parameter is added only when it has a
        /// value. Besides DoProcess, other code in the assembly can call this because it is
        /// internal static.
        /// </summary>
        internal static IStoredProcedureRequest GetSPRequest(string spName, long? xbtID, string xbtParentProduct, string xbtProductCode,
                                                             int? startindex, int? itemsperpage, DateTime? lastAccessDate, int opCount)
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID",
                                                                                xbtID.HasValue ? xbtID.Value : 0,
                                                                                ParameterDirection.Input));

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT",
                                                                               xbtParentProduct,
                                                                               ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE",
                                                                               xbtProductCode,
                                                                               ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX",
                                                                                startindex.HasValue ? startindex.Value : 0,
                                                                                ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE",
                                                                                itemsperpage.HasValue ? itemsperpage.Value : 0,
                                                                                ParameterDirection.Input));
            if (lastAccessDate.HasValue)
            {
                spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE",
                                                                                lastAccessDate.Value,
                                                                                ParameterDirection.Input));
            }

            // The total count is declared as an output parameter, and opCount only provides its
            // starting value.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT",
                                                                                opCount,
                                                                                ParameterDirection.Output));
            return spRequest;
        }

        /// <summary>
        /// Merges rows that share a ship master customer ID and sub customer ID into one exhibitor,
        /// keeping the order in which each exhibitor first appears. A null sub customer ID is
        /// treated as 0.
        /// </summary>
        public List<MobileExhibitorListing1> BuildResponse(long? xbtid,string xbtParentProduct, string xbtProductCode, DataTable dtMain)
        {
            List<MobileExhibitorListing1> listOutputExhibitors = new List<MobileExhibitorListing1>();
            MobileExhibitorListing1 exhibitor = null;
            foreach (DataRow row in dtMain.Rows)
            {
                string masterCustomerID = row["SHIP_MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
                int subCustomerID = row["SHIP_SUB_CUSTOMER_ID"] != DBNull.Value ? Convert.ToInt32(row["SHIP_SUB_CUSTOMER_ID"].ToString()) : 0;
                // Each row searches the exhibitors collected so far, so one exhibitor's rows do
                // not need to be adjacent.
                exhibitor = listOutputExhibitors.FirstOrDefault(c => c.MasterCustomerID == masterCustomerID && c.SubCustomerID == subCustomerID);
                if (exhibitor == null)
                {
                    // The first row of an exhibitor supplies every field. The logo URL is built
                    // only when both IMAGE_URL and IMAGE_NAME are non-empty: for example "imgs"
                    // and "a.png" give "imgs/a.png", and otherwise it is an empty string.
                    exhibitor = new MobileExhibitorListing1
                    {
                        ExhibitionID = xbtid,
                        MasterCustomerID = row["ship_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerID = row["ship_sub_customer_id"] != DBNull.Value ? Convert.ToInt32(row["ship_sub_customer_id"].ToString()) : 0,
                        Name = row["label_name"].GetNullAsEmptyString(),
                        BoothNos = row["booth_no"].GetNullAsEmptyString(),
                        Status = row["line_status_code"].GetNullAsEmptyString(),
                        Email =  row["primary_email_address"].GetNullAsEmptyString(),
                        Phone = row["primary_phone"].GetNullAsEmptyString(),
                        Fax = row["Primary_Fax"].GetNullAsEmptyString(),
                        WebSiteURL =  row["primary_url"].GetNullAsEmptyString(),
                        SearchText = row["Product_Description"].GetNullAsEmptyString(),
                        Location = row["Location"].GetNullAsEmptyString(),
                        ExhibitorLogoImageURL = (row["IMAGE_NAME"].GetNullAsEmptyString() == string.Empty || row["IMAGE_URL"].GetNullAsEmptyString()==string.Empty) ? string.Empty : string.Format("{0}/{1}", row["IMAGE_URL"].GetNullAsEmptyString(), row["IMAGE_NAME"].GetNullAsEmptyString())
                    };

                    // A profile image URL is set only when image_id is present. For example, an id
                    // of 42 becomes the configured mobile customer image base combined with
                    // "42.profile.png".
                    if (row["image_id"] != DBNull.Value)
                    { 
                        exhibitor.ImageURL=ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages,row["image_id"].ToString()+".profile.png");
                    }

                    listOutputExhibitors.Add(exhibitor);
                }
                else
                {
                    // Each later row for the same exhibitor appends its product description after
                    // a space. Rows with "Pumps" and then "Valves" give a SearchText of "Pumps
                    // Valves", and a null description adds only a trailing space.
                    exhibitor.SearchText = exhibitor.SearchText + " " + row["Product_Description"].GetNullAsEmptyString();
                 }
            }
            return listOutputExhibitors;
        }
    }
}

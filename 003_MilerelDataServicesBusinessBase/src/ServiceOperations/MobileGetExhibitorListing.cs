/*
 * Returns one page of exhibitors for an exhibition, backed by the ASP.NET application cache.
 * DoProcess builds a key from the input fields and returns the cached output on a hit. Otherwise
 * it runs the MOBILE2_GET_EXHIBITOR_LIST stored procedure through GetSPRequest and passes the
 * first result table to BuildResponse, which merges rows of the same customer into one listing
 * entry. The output is then stored for four hours when ContextCacheEnabled allows it and the
 * procedure did not report failure. Outside a request HttpContext.Current is null, and the
 * resulting exception is logged and rethrown like any other.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Linq;
using System.Web;
using Milerel.DataServices.Business.Base.DTOs;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.MobileHelpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.SqlObjects;
using CALNENIXGlobal = CALNENIX.Global;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MobileGetExhibitorListing : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

      /// <summary>
      /// The setting is read from app settings on every call. A missing or empty value means
      /// enabled; otherwise only "true" in any letter case enables caching, so "True" enables it
      /// and "yes" or "1" disables it.
      /// </summary>
      private  bool ContextCacheEnabled()
        {
            string isCacheEnabled = ConfigurationManager.AppSettings["IsContextCacheEnabled"];
            if (string.IsNullOrEmpty(isCacheEnabled))
            {
                // Context/Cacheable true by default
                return true;
            }
            if (string.Compare(isCacheEnabled, "true", StringComparison.OrdinalIgnoreCase) == 0)
            {
                return true;
            }
            return false;
        }

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            int RecordCount = 0;
            MobileGetExhibitorListingOutput1 exhibitorData;
            // The cast runs before the try block, so a wrong input type is not logged. Null
            // nullable fields format as empty segments in the key below: XbtID 42, parent P, code
            // C, start 0, page 20 and no date give MobileGetExhibitorListing:42:P:C:0:20:. A null
            // XbtID gives an empty segment yet is sent to the procedure as 0, so null and 0 are
            // cached under different keys for the same query.
            MobileGetExhibitorListingInput exhibitListingInput = (MobileGetExhibitorListingInput)o;
            // The cache key holds the exhibition id, parent product, product code, start index,
            // page size and last access date, so each distinct request is cached separately.
            var _lookUpKey = string.Format("{0}:{1}:{2}:{3}:{4}:{5}:{6}", "MobileGetExhibitorListing", exhibitListingInput.XbtID.ToString(),
                                            exhibitListingInput.XbtParentProduct, exhibitListingInput.XbtProductCode, exhibitListingInput.StartIndex,
                                            exhibitListingInput.ItemsPerPage, exhibitListingInput.LastAccessDate.HasValue ? exhibitListingInput.LastAccessDate.Value.Ticks.ToString() : string.Empty);
            // This is set only when the procedure reports failure. A successful call with no rows
            // leaves it false, so a NodataFound result is cached too.
            bool callFailed = false;
            try
            {
                _logger.Debug(string.Format("{0}Inside 'DoProcess method of MobileGetExhibitorData' Service Operation{0}=============================", Environment.NewLine));
                // The lookup runs even when caching is disabled in config, so entries inserted
                // earlier are still served. A hit returns at once and does not extend the entry's
                // expiry.
                exhibitorData = (MobileGetExhibitorListingOutput1)HttpContext.Current.Cache.Get(_lookUpKey);
                if (exhibitorData != null)
                {
                    return exhibitorData;
                }
                exhibitorData = new MobileGetExhibitorListingOutput1();
                // RecordCount, which is 0, seeds the @OP_TOTAL_COUNT output parameter.
                IStoredProcedureRequest request = GetSPRequest("MOBILE2_GET_EXHIBITOR_LIST", exhibitListingInput.XbtID, exhibitListingInput.XbtParentProduct,
                                                                exhibitListingInput.XbtProductCode, exhibitListingInput.StartIndex, exhibitListingInput.ItemsPerPage, exhibitListingInput.LastAccessDate, RecordCount);


                IQueryResult response = CALNENIXGlobal.App.Execute(request);

                if (response.Success && response.DataSet.Tables.Count > 0 && response.DataSet.Tables[0].Rows.Count > 0)
                {
                    // AccessDateTime uses the server's local time and is set only when rows came
                    // back.
                    exhibitorData.AccessDateTime = DateTime.Now;
                    exhibitorData.ExhibitorList = BuildResponse(exhibitListingInput.XbtID,
                                  exhibitListingInput.XbtParentProduct,
                                  exhibitListingInput.XbtProductCode,
                                    response.DataSet.Tables[0]);
                }
                else
                {
                    exhibitorData.NodataFound = true;
                    callFailed = !response.Success;
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorData' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorData' Service Operation are :{0}============================={0}{1}", Environment.NewLine, exhibitListingInput.ToSerializedXml()));
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            // The insert runs only after success. An exception is rethrown from the catch and a
            // call that reports failure is skipped, so failures are never cached.
            if (ContextCacheEnabled() && !callFailed)
            {
                // The entry expires four hours from now in UTC, with no sliding renewal. Insert
                // replaces any entry under the same key, such as one added by a concurrent request
                // for the same input.
                HttpContext.Current.Cache.Insert(_lookUpKey, exhibitorData, null, DateTime.UtcNow.AddHours(4), System.Web.Caching.Cache.NoSlidingExpiration);
            }
            return exhibitorData;
        }

        /// <summary>
        /// Null ID, start index and page size are sent as 0. When the last access date has no
        /// value, its parameter is left out entirely rather than sent as null. The total count is
        /// registered as an output parameter seeded with opCount.
        /// </summary>
        internal static IStoredProcedureRequest GetSPRequest(string spName, long? xbtID, string xbtParentProduct, string xbtProductCode, int? startindex, int? itemsperpage, DateTime? lastAccessDate, int opCount)
        {
            //Setup up our SP Request instance
            var sp_request = new StoredProcedureRequest(spName);

            //Add InvocationParameters to our request
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID", (xbtID.HasValue) ? xbtID.Value : 0, ParameterDirection.Input));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT", xbtParentProduct, ParameterDirection.Input));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE", xbtProductCode, ParameterDirection.Input));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", (startindex.HasValue) ? startindex.Value : 0, ParameterDirection.Input));
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", (itemsperpage.HasValue) ? itemsperpage.Value : 0, ParameterDirection.Input));
            if (lastAccessDate.HasValue)
            {
                sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", lastAccessDate.Value, ParameterDirection.Input));
            }
            sp_request.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount, ParameterDirection.Output));

            return sp_request;
        }

        /// <summary>
        /// Rows are grouped by ship master and sub customer ID, in order of first appearance. The
        /// first row of a customer supplies every field, and later rows only extend SearchText. For
        /// example, rows for customer M1/0 with descriptions A, B and an empty one give one entry
        /// whose SearchText is "A B ".
        /// </summary>
        public List<MobileExhibitorListing1> BuildResponse(long? xbtid, string xbtParentProduct, string xbtProductCode, DataTable dtMain)
        {
            List<MobileExhibitorListing1> exhibitListing = new List<MobileExhibitorListing1>();
            MobileExhibitorListing1 objMobileEntity = null;
            foreach (DataRow dr in dtMain.Rows)
            {
                var mcid = dr["SHIP_MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
                // These upper-case names and the lower-case ones below reach the same columns
                // because DataRow column lookup falls back to a case-insensitive match. A DBNull
                // sub customer ID becomes 0, and a non-integer value throws and ends in
                // DoProcess's catch.
                var scid = (dr["SHIP_SUB_CUSTOMER_ID"] != System.DBNull.Value) ? Convert.ToInt32(dr["SHIP_SUB_CUSTOMER_ID"].ToString()) : 0;
                // This is a linear search over the entries built so far, so the work grows with
                // the square of the customer count.
                objMobileEntity = exhibitListing.FirstOrDefault(c => c.MasterCustomerID == mcid && c.SubCustomerID == scid);
                if (objMobileEntity == null)
                {
                    // ExhibitorLogoImageURL is IMAGE_URL and IMAGE_NAME joined by a slash only
                    // when both are non-empty, so base and logo.png give base/logo.png; otherwise
                    // it is empty.
                    objMobileEntity = new MobileExhibitorListing1()
                    {
                        ExhibitionID = xbtid,
                        MasterCustomerID = dr["ship_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerID = (dr["ship_sub_customer_id"] != System.DBNull.Value) ? Convert.ToInt32(dr["ship_sub_customer_id"].ToString()) : 0,
                        Name = dr["label_name"].GetNullAsEmptyString(),
                        BoothNos = dr["booth_no"].GetNullAsEmptyString(),
                        Status = dr["line_status_code"].GetNullAsEmptyString(),
                        Email = dr["primary_email_address"].GetNullAsEmptyString(),
                        Phone = dr["primary_phone"].GetNullAsEmptyString(),
                        Fax = dr["Primary_Fax"].GetNullAsEmptyString(),
                        WebSiteURL = dr["primary_url"].GetNullAsEmptyString(),
                        SearchText = dr["Product_Description"].GetNullAsEmptyString(),
                        Location = dr["Location"].GetNullAsEmptyString(),
                        ExhibitorLogoImageURL = ((dr["IMAGE_NAME"].GetNullAsEmptyString() != string.Empty && dr["IMAGE_URL"].GetNullAsEmptyString() != string.Empty) ? string.Format("{0}/{1}", dr["IMAGE_URL"].GetNullAsEmptyString(), dr["IMAGE_NAME"].GetNullAsEmptyString()) : string.Empty)
                    };
                    // ImageURL is set only when image_id is present. The file name is the ID
                    // followed by .profile.png, combined through URLCombine with the configured
                    // customer-image base.
                    if(dr["image_id"] != System.DBNull.Value)
                    {
                        objMobileEntity.ImageURL = ConfigHelper.MobileCustomerImages.URLCombine(dr["image_id"].ToString() + ".profile.png");
                    }                       
                    exhibitListing.Add(objMobileEntity);
                }
                else
                {
                    // Descriptions are always joined with a single space, so an empty description
                    // leaves a trailing or doubled space.
                    objMobileEntity.SearchText = objMobileEntity.SearchText + " " + dr["Product_Description"].GetNullAsEmptyString();
                }
            }

            return exhibitListing;
        }

    }
}

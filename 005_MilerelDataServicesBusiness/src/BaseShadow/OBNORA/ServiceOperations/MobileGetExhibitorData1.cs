/*
 * Returns a paged list of exhibitors for one exhibition to mobile clients and caches each result
 * in the ASP.NET cache. DoProcess builds a key from six request values and returns a cached output
 * on a hit. On a miss it runs MOBILE2_GET_EXHIBITOR_DATA through a request composed by
 * GetSPRequest. BuildResponse turns the first result table into one object per master/sub customer
 * pair, and BuildContact and BuildProduct add each distinct contact and product found on that
 * pair's rows. Storing the result depends on ContextCacheEnabled and on the procedure not
 * reporting failure, and exceptions are logged with the serialized input and rethrown.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects;
using Milerel.Logging;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.SqlObjects;
using Milerel.DataServices.Business.Base.DTOs;
using System.Data;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Serialization;
using System.Configuration;
using System.Collections.Generic;
using System.Linq;
using System.Web;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    // Service Operation Declaration
    internal class MobileGetExhibitorData1 : IServiceOperationManager
    {
        #region LogManager Declaration
       private static Logger _logger = LogManager.GetCurrentClassLogger();
       #endregion

        #region Private Methods

        // Get the context Cache Enabled flag from config file
        private bool ContextCacheEnabled()
        {
            // Read from the web.config to identify if the SessionContext caching is required or not?
            string IsCacheEnabled = ConfigurationManager.AppSettings["IsContextCacheEnabled"];

            // A missing or empty IsContextCacheEnabled setting counts as enabled, and only a
            // case-insensitive "true" (for example "TRUE") also enables it. Any other value, such
            // as "false", "yes" or "1", disables it.
            if (string.IsNullOrEmpty(IsCacheEnabled))
            {
                // When the parameter is not present, ny default we enable the context caching
                return true;
            }

            // When the parameter is available we check its value to see if it is disabled ny user
            if (string.Compare(IsCacheEnabled, "true", StringComparison.OrdinalIgnoreCase) == 0)
            {
                return true;
            }
            return false;
        }
        #endregion


        #region IServiceOperationManager Implementation
        /// <summary>
        /// The cache lookup runs whatever ContextCacheEnabled returns, because the setting is only
        /// consulted before storing; with caching disabled this method inserts nothing, so lookups
        /// miss. The input must be a MobileGetExhibitorDataInput, because the cast happens before
        /// the try block and a wrong type is not logged by the handler below.
        /// </summary>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            int TotalCount = 0;
            MobileGetExhibitorDataOutput1 _objOutput;

            // Type cast the input object to dataobect
            MobileGetExhibitorDataInput _exhibitorInput = (MobileGetExhibitorDataInput)o;
            // Null strings and a null LastAccessDate format as empty segments, so XbtID 12, parent
            // "P", product "C", start 0, 20 per page and no date gives "12|P|C|0|20|". A present
            // date is written in the round-trip "o" form, so it keeps its full precision and kind
            // in the key.
            string _cacheKey = string.Format("{0}|{1}|{2}|{3}|{4}|{5:o}", _exhibitorInput.XbtID, _exhibitorInput.XbtParentProduct, _exhibitorInput.XbtProductCode, _exhibitorInput.StartIndex, _exhibitorInput.ItemsPerPage, _exhibitorInput.LastAccessDate);
            // This is set only when the procedure reports failure; an exception leaves the method
            // through the throw and never reaches the insert.
            bool callFailed = false;

            try
            {
                _logger.Debug(string.Format("{0}Inside 'DoProcess method of MobileGetExhibitorData' Service Operation{0}=============================", Environment.NewLine));

                // The cache key combines the exhibition ID, product codes, paging and last
                // access date, so each distinct request is cached separately for four hours.
                _objOutput = (MobileGetExhibitorDataOutput1)HttpContext.Current.Cache.Get(_cacheKey);
                // A hit returns the same object instance held in the in-process cache, so changes
                // a caller makes to it are seen by later hits on that key until it expires.
                if (_objOutput != null)
                {
                    return _objOutput;
                }

                _objOutput = new MobileGetExhibitorDataOutput1();

                // Get a new Instance of IStoredProceudure request
                IStoredProcedureRequest _cmdRequest = GetSPRequest("MOBILE2_GET_EXHIBITOR_DATA",
                                                       _exhibitorInput.XbtID,
                                                       _exhibitorInput.XbtParentProduct,
                                                      _exhibitorInput.XbtProductCode,
                                                      _exhibitorInput.StartIndex,
                                                      _exhibitorInput.ItemsPerPage,
                                                       _exhibitorInput.LastAccessDate,
                                                       TotalCount);

                // Any exception from the call or from BuildResponse, including a failed number
                // conversion on a row, is handled by the catch below.
                IQueryResult result = CALNENIX.Global.App.Execute(_cmdRequest);

                //The call has to be successful, should have returned data and the the primary queries has to have returned data      
                if (result.Success && result.DataSet.Tables.Count > 0 && result.DataSet.Tables[0].Rows.Count > 0)
                {
                    // Local server time with both its date and time parts.
                    _objOutput.StrAccessDateTime = DateTime.Now.ToString();
                    // Process and create the response object
                    _objOutput.ExhibitorList = BuildResponse(_exhibitorInput.XbtID, _exhibitorInput.XbtParentProduct, _exhibitorInput.XbtProductCode, result.DataSet.Tables[0]);

                    // StrAccessDateTime is set only on this branch, so outputs with no data leave
                    // it unset.
                    _objOutput.NoDataFound = false;
                }
                else
                {
                    // A successful call that returns no tables or no rows still reaches the insert
                    // below, so an empty answer with NoDataFound true is cached for the same four
                    // hours as data.
                    _objOutput.NoDataFound = true;
                    // Only a reported failure blocks caching, so a failed call is retried on the
                    // next identical request.
                    callFailed = !result.Success;
                }
            }
            catch (Exception ex)
            {
                // The full exception goes to the log, and the serialized input is logged next so
                // that the failing request can be reproduced from the log alone.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorData' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorData' Service Operation are :{0}============================={0}{1}", Environment.NewLine, _exhibitorInput.ToSerializedXml()));

                // Throw the exception to the caller
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            // Runs only after a successful call; a thrown exception or a call that reports failure
            // leaves the cache untouched. Expiry is absolute, four hours in UTC, with no sliding
            // renewal on hits.
            if (ContextCacheEnabled() && !callFailed)
            {
                // Insert replaces any entry already stored under the same key.
                HttpContext.Current.Cache.Insert(_cacheKey,
                                        _objOutput,
                                        null,
                                        DateTime.UtcNow.AddHours(4),
                                        System.Web.Caching.Cache.NoSlidingExpiration,
                                        System.Web.Caching.CacheItemPriority.Normal,
                                        null);
            }

            return _objOutput;
        }


        // Private method to compose the Stored Procedure request
        internal static IStoredProcedureRequest GetSPRequest(string spName,
           Int64? xbtID,
           string xbtParentProduct,
           string xbtProductCode,
            int? startindex,
                  int? itemsperpage,
                    DateTime? lastAccessDate,
                   int opCount)
        {
            // Create a new Instance of Common Interface for Database Request
            IStoredProcedureRequest _cmdRequest = new StoredProcedureRequest(spName);


            // Null numeric inputs are sent as 0 rather than as database nulls, and this applies
            // equally to the ID, the start index and the page size.
            _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID", xbtID.HasValue ? xbtID.Value : 0, System.Data.ParameterDirection.Input));
            _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT", xbtParentProduct, System.Data.ParameterDirection.Input));
            _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE", xbtProductCode, System.Data.ParameterDirection.Input));
            _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startindex.HasValue ? startindex.Value : 0, System.Data.ParameterDirection.Input));
            _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, System.Data.ParameterDirection.Input));

            // A null date omits the parameter entirely instead of sending a value, so the
            // procedure receives no @IP_LAST_ACCESSED_DATE at all.
            if (lastAccessDate.HasValue)
            {
                _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", lastAccessDate.Value, System.Data.ParameterDirection.Input));
            }

            // The output parameter is registered with opCount as its initial value.
            _cmdRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount, System.Data.ParameterDirection.Output));

            return _cmdRequest;
        }

        /// <summary>
        /// Groups rows into exhibitors keyed by master and sub customer ID, keeping the order in
        /// which each pair first appears. Every row can add one contact and one product to its
        /// exhibitor. For example, three rows for pair ("A", 0) with contact IDs 5, 5 and 8 yield
        /// one exhibitor with contacts 5 and 8.
        /// </summary>
        public List<MobileGetExhibitorDataClass1> BuildResponse(Int64? xbtid,
            string xbtParentProduct,
            string xbtProductCode,
            DataTable dtMain)
        {
            List<MobileGetExhibitorDataClass1> exhibitorList = new List<MobileGetExhibitorDataClass1>();
            MobileGetExhibitorDataClass1 obj = null;
            MobileXbtContact1 objContact = null;
            MobileXbtProduct1 objProduct = null;

            foreach (DataRow dr in dtMain.Rows)
            {
                // A DBNull sub customer ID becomes 0, and a non-numeric value makes
                // Convert.ToInt32 throw. The lookups on the following lines use upper-case column
                // names while the initializer uses lower-case ones; DataRow name lookup is
                // case-insensitive, so these resolve to the same columns.
                string mcid = dr["SHIP_MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
                int scid = dr["SHIP_SUB_CUSTOMER_ID"] != DBNull.Value ? Convert.ToInt32(dr["SHIP_SUB_CUSTOMER_ID"].ToString()) : 0;

                // This is a linear scan of the exhibitors built so far, so the cost grows with the
                // row count multiplied by the number of distinct exhibitors.
                obj = exhibitorList.Where(c => (c.MasterCustomerID == mcid && c.SubCustomerID == scid)).FirstOrDefault();

                if (obj == null)
                {
                    // Header fields come only from the first row of each pair, and later rows for
                    // that pair contribute only contacts and products. The logo URL is empty
                    // unless IMAGE_URL and IMAGE_NAME are both non-empty; for example, "base" and
                    // "logo.png" give "base/logo.png".
                    obj = new MobileGetExhibitorDataClass1
                    {
                        ExhibitionID = xbtid,
                        ExhibitionParentCode = xbtParentProduct,
                        ExhibitionProductCode = xbtProductCode,
                        MasterCustomerID = dr["ship_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerID = dr["ship_sub_customer_id"] != DBNull.Value ? Convert.ToInt32(dr["ship_sub_customer_id"].ToString()) : 0,
                        Name = dr["label_name"].GetNullAsEmptyString(),
                        BoothNos = dr["booth_no"].GetNullAsEmptyString(),
                        Status = dr["line_status_code"].GetNullAsEmptyString(),
                        Email = dr["primary_email_address"].GetNullAsEmptyString(),
                        Phone = dr["primary_phone"].GetNullAsEmptyString(),
                        Fax = dr["Primary_Fax"].GetNullAsEmptyString(),
                        WebSiteURL = dr["primary_url"].GetNullAsEmptyString(),
                        DirectoryDescription = dr["Directory_Description"].GetNullAsEmptyString(),
                        Location = dr["Location"].GetNullAsEmptyString(),
                        ExhibitorLogoImageURL = dr["IMAGE_NAME"].GetNullAsEmptyString() == string.Empty ||
                        dr["IMAGE_URL"].GetNullAsEmptyString() == string.Empty ? string.Empty : string.Format("{0}/{1}", dr["IMAGE_URL"].GetNullAsEmptyString(), dr["IMAGE_NAME"].GetNullAsEmptyString())
                    };

                    // The profile image name is the image_id text followed by ".profile.png",
                    // joined to the configured base by URLCombine. For example, an image_id of 42
                    // becomes "42.profile.png".
                    if (dr["image_id"] != DBNull.Value)
                    {
                        obj.ImageURL = ConfigHelper.MobileCustomerImages.URLCombine(dr["image_id"].ToString() + ".profile.png");
                    }


                    // The lists are created here only when still null, so BuildContact and
                    // BuildProduct always receive a list to check for duplicates.
                    if (obj.Contacts == null)
                    {
                        obj.Contacts = new List<MobileXbtContact1>();
                    }

                    // BuildContact returns null when the row carries no contact ID or repeats one
                    // already present, and in that case nothing is added.
                    objContact = this.BuildContact(obj.Contacts, dr);
                    if (objContact != null)
                    {
                        obj.Contacts.Add(objContact);
                    }

                    if (obj.Products == null)
                    {
                        obj.Products = new List<MobileXbtProduct1>();
                    }

                    objProduct = this.BuildProduct(obj.Products, dr);
                    if (objProduct != null)
                    {
                        obj.Products.Add(objProduct);
                    }

                    // The exhibitor is added after its first contact and product, so the lookup
                    // above finds it on later rows.
                    exhibitorList.Add(obj);
                }
                else
                {
                    // A repeated pair only extends its existing exhibitor, and the same null-list
                    // guard and duplicate checks apply here as for a new one.
                    if (obj.Contacts == null)
                    {
                        obj.Contacts = new List<MobileXbtContact1>();
                    }

                    objContact = this.BuildContact(obj.Contacts, dr);
                    if (objContact != null)
                    {
                        obj.Contacts.Add(objContact);
                    }

                    if (obj.Products == null)
                    {
                        obj.Products = new List<MobileXbtProduct1>();
                    }

                    objProduct = this.BuildProduct(obj.Products, dr);
                    if (objProduct != null)
                    {
                        obj.Products.Add(objProduct);
                    }
                }
            }
            // Exhibitors appear in order of first appearance in dtMain, and an empty table yields
            // an empty list.
            return exhibitorList;
        }

        /// <summary>
        /// Returns a new contact for the row, or null when the row has no positive booth contact ID
        /// or that ID is already in xbtContactList. The caller does the adding.
        /// </summary>
        private MobileXbtContact1 BuildContact(List<MobileXbtContact1> xbtContactList, DataRow pRow)
        {
            MobileXbtContact1 objEntity = null;

            // DBNull maps to 0 and fails the positive check, so rows without a contact add
            // nothing; negative IDs are skipped too.
            long? xbtBoothContactID = (pRow["ORDER_XBT_BOOTH_CONTACT_ID"] == DBNull.Value) ? 0 : Convert.ToInt64(pRow["ORDER_XBT_BOOTH_CONTACT_ID"].ToString());
            if (xbtBoothContactID > 0)
            {
                if (xbtContactList != null && xbtContactList.Count > 0)
                {
                    // The match compares the nullable IDs by value.
                    objEntity = xbtContactList.Where(c => c.ID == xbtBoothContactID).FirstOrDefault();

                    if (objEntity == null)
                    {
                        objEntity = new MobileXbtContact1
                        {
                            ID = xbtBoothContactID,
                            Name = pRow["contact_name"].GetNullAsEmptyString(),
                            EMail = pRow["contact_email"].GetNullAsEmptyString(),
                            Fax = pRow["contact_fax"].GetNullAsEmptyString(),
                            Phone = pRow["contact_phone"].GetNullAsEmptyString(),
                            Type = pRow["contacT_type"].GetNullAsEmptyString()
                        };
                    }
                    else
                    {
                        // A repeated ID returns null so that the caller does not add a second
                        // copy.
                        objEntity = null;
                    }
                }
                else
                {
                    // A null or empty list cannot hold a duplicate, so the contact is built
                    // without a lookup.
                    objEntity = new MobileXbtContact1
                    {
                        ID = xbtBoothContactID,
                        Name = pRow["contact_name"].GetNullAsEmptyString(),
                        EMail = pRow["contact_email"].GetNullAsEmptyString(),
                        Fax = pRow["contact_fax"].GetNullAsEmptyString(),
                        Phone = pRow["contact_phone"].GetNullAsEmptyString(),
                        Type = pRow["contacT_type"].GetNullAsEmptyString()
                    };
                }
            }
            return objEntity;
        }

        /// <summary>
        /// Mirrors BuildContact for products. It returns a new product only for a positive
        /// ORDER_XBT_BOOTH_PRODUCT_ID not yet in xbtProductList, and null otherwise.
        /// </summary>
        private MobileXbtProduct1 BuildProduct(List<MobileXbtProduct1> xbtProductList, DataRow pRow)
        {
            MobileXbtProduct1 objEntity = null;

            long? xbtBoothproductID = (pRow["ORDER_XBT_BOOTH_PRODUCT_ID"] == DBNull.Value) ? 0 : Convert.ToInt64(pRow["ORDER_XBT_BOOTH_PRODUCT_ID"].ToString());

            // The null test never fails because DBNull was mapped to 0 above, so the positive
            // check alone decides.
            if (xbtBoothproductID != null && xbtBoothproductID.Value > 0)
            {
                if (xbtProductList != null && xbtProductList.Count > 0)
                {
                    objEntity = xbtProductList.Where(f => f.ID == xbtBoothproductID).FirstOrDefault();

                    if (objEntity == null)
                    {
                        objEntity = new MobileXbtProduct1
                        {
                            ID = xbtBoothproductID,
                            Category = pRow["product_category_code"].GetNullAsEmptyString(),
                            SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString(),
                            BrandName = pRow["product_brand_name"].GetNullAsEmptyString(),
                            Description = pRow["product_description"].GetNullAsEmptyString()
                        };
                    }
                    else
                    {
                        objEntity = null;
                    }
                }
                else
                {
                    objEntity = new MobileXbtProduct1
                    {
                        ID = xbtBoothproductID,
                        Category = pRow["product_category_code"].GetNullAsEmptyString(),
                        SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString(),
                        BrandName = pRow["product_brand_name"].GetNullAsEmptyString(),
                        Description = pRow["product_description"].GetNullAsEmptyString()
                    };
                }
            }
            // A null result here tells BuildResponse to skip adding a product for this row.
            return objEntity;
        }
        #endregion
    }
}

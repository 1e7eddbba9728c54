/*
 * Answers a mobile request for exhibitor data. It first looks in the ASP.NET cache using a key
 * built from every input. On a miss it runs the MOBILE2_GET_EXHIBITOR_DATA stored procedure with
 * those same inputs. BuildResponse folds the flat result rows into one exhibitor per master/sub
 * customer pair, and BuildContact and BuildProduct add each booth contact ID and product ID at
 * most once per exhibitor. The response is cached for four hours unless the procedure reported
 * failure or an exception was thrown. Exceptions are logged together with the serialized input and
 * rethrown through ValidationHelpers.
 */
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    using System;
    using System.Collections.Generic;
    using System.Configuration;
    using System.Data;
    using System.Linq;
    using System.Web;
    using System.Web.Caching;
    using Milerel.DataServices.Business.Base.DTOs;
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using static CALNENIX.Global;
    using CALNENIX.SqlObjects;
    using Milerel.Persistence;
    using Milerel.Logging;
    using Milerel.DataServices.Serialization;

    internal class MobileGetExhibitorData1 : IServiceOperationManager
    {
        /// <summary>
        /// One static logger is shared by every instance and call of this operation.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// A missing or empty IsContextCacheEnabled setting counts as enabled, and otherwise only a
        /// case-insensitive "true" enables it, so "yes" or "1" disables caching. DoProcess consults
        /// this only before storing a response; its cache lookup runs regardless of the setting.
        /// </summary>
        private bool ContextCacheEnabled()
        {
            var appSetting = ConfigurationManager.AppSettings["IsContextCacheEnabled"];
            if (string.IsNullOrEmpty(appSetting))
            {
                return true;
            }

            if (string.Compare(appSetting, "true", StringComparison.OrdinalIgnoreCase) == 0)
            {
                return true;
            }

            return false;
        }

        /// <summary>
        /// Joins the six inputs with '|', and null values format as empty text. The "o" round-trip
        /// format keeps the access date to full tick precision, so two dates that differ by a
        /// fraction of a second produce different keys. Example: XbtID 12, parent "EXH", code
        /// "BOOTH", StartIndex 0, ItemsPerPage 50 and no date give "12|EXH|BOOTH|0|50|".
        /// </summary>
        private static string GetCacheKey(MobileGetExhibitorDataInput dataInput)
        {
            return string.Format("{0}|{1}|{2}|{3}|{4}|{5:o}", dataInput.XbtID, dataInput.XbtParentProduct, dataInput.XbtProductCode, dataInput.StartIndex, dataInput.ItemsPerPage, dataInput.LastAccessDate);
        }

        /// <summary>
        /// The cast of o happens before the try block, so an input of the wrong type throws
        /// InvalidCastException without the logging and wrapping done in the catch block.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // opCount only supplies the initial value of the @OP_TOTAL_COUNT output parameter;
            // nothing here reads that value back after the call.
            int opCount = 0;
            MobileGetExhibitorDataOutput1 response;
            var dataInput = (MobileGetExhibitorDataInput)o;
            // Stays false unless the procedure reports failure, and the caching step after the try
            // block checks it to skip storing that response.
            bool callFailed = false;
            try
            {

                _logger.Debug(string.Format("{0}Inside 'DoProcess method of MobileGetExhibitorData' Service Operation{0}=============================", Environment.NewLine));

                // The cache key combines the show ID with every other input, so one cached response
                // is shared only by requests with identical inputs until it expires.
                response = (MobileGetExhibitorDataOutput1)HttpContext.Current.Cache.Get(GetCacheKey(dataInput));
                // A hit returns at once, skipping both the query and the re-insert, so the entry's
                // absolute four-hour expiry is never extended by reads.
                if (response != null)
                {
                    return response;
                }

                response = new MobileGetExhibitorDataOutput1();

                var sprequest = GetSPRequest("MOBILE2_GET_EXHIBITOR_DATA", dataInput.XbtID, dataInput.XbtParentProduct, dataInput.XbtProductCode, dataInput.StartIndex, dataInput.ItemsPerPage, dataInput.LastAccessDate, opCount);

                // App comes from the static CALNENIX.Global import.
                var queryResult = App.Execute(sprequest);

                // All three checks must pass: a successful call, at least one table, and at least
                // one row in the first table. A successful call that returns no rows falls to the
                // else branch with callFailed still false, so the empty result is cached like any
                // other.
                if (queryResult.Success && queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    // Local server time with both its date and time parts.
                    response.StrAccessDateTime = DateTime.Now.ToString();
                    response.ExhibitorList = BuildResponse(dataInput.XbtID, dataInput.XbtParentProduct, dataInput.XbtProductCode, queryResult.DataSet.Tables[0]);
                    response.NoDataFound = false;
                }
                else
                {
                    response.NoDataFound = true;
                    callFailed = !queryResult.Success;
                }
            }
            catch (Exception ex)
            {
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorData' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorData' Service Operation are :{0}============================={0}{1}", Environment.NewLine, dataInput.ToSerializedXml()));
                // The original exception's full text, including its stack trace, becomes the
                // message of the new exception; the original object itself is not rethrown.
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            // Caching happens outside the try block, so only a response built without an exception
            // is stored. A NoDataFound response is cached as well, unless the call reported failure.
            if (ContextCacheEnabled() && !callFailed)
            {
                // Absolute expiry four hours after the insert, measured in UTC, with no sliding
                // window. Insert replaces any entry already stored under the same key.
                HttpContext.Current.Cache.Insert(
                    GetCacheKey(dataInput),
                    response,
                    null,
                    DateTime.UtcNow.AddHours(4),
                    Cache.NoSlidingExpiration,
                    CacheItemPriority.Normal,
                    null);
            }

            return response;
        }

        /// <summary>
        /// Null numeric inputs are sent as 0, while the two strings are passed as they are. The
        /// last-access-date parameter is added only when a date is given, so without one the
        /// procedure receives no such parameter at all. The method is internal and static, so it
        /// builds the request without any instance state.
        /// </summary>
        internal static IStoredProcedureRequest GetSPRequest(string spName, long? xbtID, string xbtParentProduct, string xbtProductCode, int? startindex, int? itemsperpage, DateTime? lastAccessDate, int opCount)
        {
            IStoredProcedureRequest sprequest = new StoredProcedureRequest(spName);
            //add parameters
            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID", xbtID.HasValue ? xbtID.Value : 0, System.Data.ParameterDirection.Input));

            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT", xbtParentProduct, System.Data.ParameterDirection.Input));

            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE", xbtProductCode, System.Data.ParameterDirection.Input));

            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startindex.HasValue ? startindex.Value : 0, System.Data.ParameterDirection.Input));

            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, System.Data.ParameterDirection.Input));

            if (lastAccessDate.HasValue)
            { sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", lastAccessDate.Value, System.Data.ParameterDirection.Input)); }

            sprequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount, System.Data.ParameterDirection.Output));

            return sprequest;
        }


        /// <summary>
        /// Groups rows by the master/sub customer ID pair using a linear search of the list built
        /// so far, so rows need not arrive sorted, at a cost that grows with rows times exhibitors.
        /// An exhibitor's own fields come from the first row of its group; later rows contribute
        /// only contacts and products. Field types conversions that fail, such as a non-numeric ID,
        /// throw, and DoProcess catches and rethrows them.
        /// </summary>
        public List<MobileGetExhibitorDataClass1> BuildResponse(long? xbtid, string xbtParentProduct, string xbtProductCode, DataTable dtMain)
        {
            List<MobileGetExhibitorDataClass1> exhibitorlist = new List<MobileGetExhibitorDataClass1>();

            MobileGetExhibitorDataClass1 exhibitoritem = null;
            MobileXbtContact1 _contact = null;
            MobileXbtProduct1 _product = null;

            foreach (DataRow row in dtMain.Rows)
            {
                string _mcid = row["SHIP_MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
                // A null sub customer ID becomes 0, so a row with a null ID and a row with 0 fall
                // into the same exhibitor.
                int _scid = row["SHIP_SUB_CUSTOMER_ID"] != DBNull.Value ? System.Convert.ToInt32(row["SHIP_SUB_CUSTOMER_ID"].ToString()) : 0;

                exhibitoritem = exhibitorlist.Where(c => c.MasterCustomerID == _mcid && c.SubCustomerID == _scid).FirstOrDefault();
                if (exhibitoritem == null)
                {
                    // The logo URL is set only when both IMAGE_URL and IMAGE_NAME are non-empty,
                    // joined with '/'. For example, "imgs" and "a.png" give "imgs/a.png", while an
                    // empty name gives an empty URL.
                    exhibitoritem = new MobileGetExhibitorDataClass1
                    {
                        ExhibitionID = xbtid,
                        ExhibitionParentCode = xbtParentProduct,
                        ExhibitionProductCode = xbtProductCode,
                        MasterCustomerID = row["ship_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerID = row["ship_sub_customer_id"] != DBNull.Value ? System.Convert.ToInt32(row["ship_sub_customer_id"].ToString()) : 0,
                        Name = row["label_name"].GetNullAsEmptyString(),
                        BoothNos = row["booth_no"].GetNullAsEmptyString(),
                        Status = row["line_status_code"].GetNullAsEmptyString(),
                        Email = row["primary_email_address"].GetNullAsEmptyString(),
                        Phone = row["primary_phone"].GetNullAsEmptyString(),
                        Fax = row["Primary_Fax"].GetNullAsEmptyString(),
                        WebSiteURL = row["primary_url"].GetNullAsEmptyString(),
                        DirectoryDescription = row["Directory_Description"].GetNullAsEmptyString(),
                        Location = row["Location"].GetNullAsEmptyString(),
                        ExhibitorLogoImageURL = (row["IMAGE_NAME"].GetNullAsEmptyString() == string.Empty || row["IMAGE_URL"].GetNullAsEmptyString() == string.Empty) ? string.Empty :
                            string.Format("{0}/{1}", row["IMAGE_URL"].GetNullAsEmptyString(), row["IMAGE_NAME"].GetNullAsEmptyString())
                    };

                    if (row["image_id"] != DBNull.Value)
                    {
                        // The file name is the image ID plus ".profile.png", so image_id 42 yields
                        // "42.profile.png" under the configured mobile customer image location.
                        exhibitoritem.ImageURL = Helpers.ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, row["image_id"].ToString() + ".profile.png");
                    }

                    // Makes sure the list exists before BuildContact searches it and the result is
                    // added to it.
                    if (exhibitoritem.Contacts == null)
                        exhibitoritem.Contacts = new List<MobileXbtContact1>();
                    _contact = BuildContact(exhibitoritem.Contacts, row);
                    if (_contact != null)
                    {
                        exhibitoritem.Contacts.Add(_contact);
                    }

                    if (exhibitoritem.Products == null)
                        exhibitoritem.Products = new List<MobileXbtProduct1>();
                    _product = BuildProduct(exhibitoritem.Products, row);
                    if (_product != null)
                    {
                        exhibitoritem.Products.Add(_product);
                    }

                    exhibitorlist.Add(exhibitoritem);
                }
                else
                {
                    // Repeat rows for an exhibitor already in the list only add new contacts and
                    // products; the exhibitor's other fields are left as the first row set them.
                    if (exhibitoritem.Contacts == null)
                        exhibitoritem.Contacts = new List<MobileXbtContact1>();
                    _contact = BuildContact(exhibitoritem.Contacts, row);
                    if (_contact != null)
                    {
                        exhibitoritem.Contacts.Add(_contact);
                    }

                    if (exhibitoritem.Products == null)
                        exhibitoritem.Products = new List<MobileXbtProduct1>();
                    _product = BuildProduct(exhibitoritem.Products, row);
                    if (_product != null)
                    {
                        exhibitoritem.Products.Add(_product);
                    }
                }
            }

            return exhibitorlist;
        }

        /// <summary>
        /// Returns a new contact only when the row's booth contact ID is above 0 and not already in
        /// the list. It returns null for a null, zero or negative ID, or for an ID already present,
        /// and it never adds to the list itself; the caller adds any non-null result. Example: rows
        /// carrying contact IDs 7, 7 and 9 leave the exhibitor with contacts 7 and 9.
        /// </summary>
        private MobileXbtContact1 BuildContact(List<MobileXbtContact1> xbtContactList, DataRow pRow)
        {
            MobileXbtContact1 _contact = null;
            MobileXbtContact1 _contact1;
            var xbtBoothContactID = pRow["ORDER_XBT_BOOTH_CONTACT_ID"] == DBNull.Value ? 0 : System.Convert.ToInt64(pRow["ORDER_XBT_BOOTH_CONTACT_ID"].ToString());

            if (xbtBoothContactID > 0)
            {
                // When the list is empty or null no search is needed, and the else branch builds
                // the same contact directly from the same columns.
                if (xbtContactList != null && xbtContactList.Count > 0)
                {
                    _contact = xbtContactList.Where(c => c.ID == xbtBoothContactID).FirstOrDefault();

                    if (_contact == null)
                    {
                        _contact1 = new MobileXbtContact1
                        {
                            ID = xbtBoothContactID,
                            Name = pRow["contact_name"].GetNullAsEmptyString(),
                            EMail = pRow["contact_email"].GetNullAsEmptyString(),
                            Fax = pRow["contact_fax"].GetNullAsEmptyString(),
                            Phone = pRow["contact_phone"].GetNullAsEmptyString(),
                            Type = pRow["contacT_type"].GetNullAsEmptyString()
                        };

                        _contact = _contact1;

                    }
                    else
                    {
                        _contact = null;
                    }
                }
                else
                {
                    var _contact2 = new MobileXbtContact1
                    {
                        ID = xbtBoothContactID,
                        Name = pRow["contact_name"].GetNullAsEmptyString(),
                        EMail = pRow["contact_email"].GetNullAsEmptyString(),
                        Fax = pRow["contact_fax"].GetNullAsEmptyString(),
                        Phone = pRow["contact_phone"].GetNullAsEmptyString(),
                        Type = pRow["contacT_type"].GetNullAsEmptyString()
                    };
                    _contact = _contact2;
                }
            }

            return (_contact);
        }

        /// <summary>
        /// Follows the same rules as BuildContact but is keyed on ORDER_XBT_BOOTH_PRODUCT_ID. If
        /// the rows pair each contact with each product, an exhibitor with 2 contacts and 3
        /// products spans 6 rows, and this de-duplication keeps exactly 2 contacts and 3 products.
        /// </summary>
        private MobileXbtProduct1 BuildProduct(List<MobileXbtProduct1> xbtProductList, DataRow pRow)
        {
            MobileXbtProduct1 _product = null;
            var xbtBoothproductID = pRow["ORDER_XBT_BOOTH_PRODUCT_ID"] == DBNull.Value ? 0 : System.Convert.ToInt64(pRow["ORDER_XBT_BOOTH_PRODUCT_ID"].ToString());

            if (xbtBoothproductID > 0)
            {
                if (xbtProductList != null && xbtProductList.Count > 0)
                {
                    _product = xbtProductList.Where(f => f.ID == xbtBoothproductID).FirstOrDefault();

                    if (_product == null)
                    {
                        _product = new MobileXbtProduct1
                        {
                            ID = xbtBoothproductID,
                            Category = pRow["product_category_code"].GetNullAsEmptyString(),
                            SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString(),
                            BrandName = pRow["product_brand_name"].GetNullAsEmptyString(),
                            Description = pRow["product_description"].GetNullAsEmptyString()
                        };
                    }
                    else
                        _product = null;
                }
                else
                {
                    _product = new MobileXbtProduct1
                    {
                        ID = xbtBoothproductID,
                        Category = pRow["product_category_code"].GetNullAsEmptyString(),
                        SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString(),
                        BrandName = pRow["product_brand_name"].GetNullAsEmptyString(),
                        Description = pRow["product_description"].GetNullAsEmptyString()
                    };
                }
            }

            return (_product);
        }

    }
}

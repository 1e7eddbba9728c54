/*
 * Loads the exhibitors of one exhibition through the MOBILE2_GET_EXHIBITOR_DATA stored procedure
 * and reshapes its flat rows into one entry per exhibitor, each with nested contact and product
 * lists. DoProcess builds the call with GetSPRequest and runs it through App.Execute. It passes
 * the first result table to BuildResponse only when that table has rows; otherwise it sets
 * NoDataFound. BuildResponse groups rows by shipping master and sub customer ID, and for every row
 * asks BuildContact and BuildProduct for a child that is not yet in that exhibitor's lists. An
 * exception inside the processing is logged together with the serialized input and then rethrown
 * in wrapped form.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Data;
using System.Linq;
using static CALNENIX.Global;
using CALNENIX.Shared;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class MobileGetExhibitorData : IServiceOperationManager
    {
        /// <summary>
        /// One logger is shared by every instance, since the field is static.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The cast of o to MobileGetExhibitorDataInput happens before the try block. An input of
        /// another type therefore throws InvalidCastException without the logging below.
        /// </summary>
        public Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Common.Interfaces.BusinessEntity o)
        {
            // This value only seeds the @OP_TOTAL_COUNT output parameter. Because an int is passed
            // by value, the call does not change this variable.
            int _opcount = 0;
            MobileGetExhibitorDataOutput output = new MobileGetExhibitorDataOutput();
            MobileGetExhibitorDataInput input = (MobileGetExhibitorDataInput)o;

            try
            {
                _logger.Debug(string.Format("{0}Inside 'DoProcess method of MobileGetExhibitorData' Service Operation{0}=============================", Environment.NewLine));
                var _request = GetSPRequest("MOBILE2_GET_EXHIBITOR_DATA", input.XbtID, input.XbtParentProduct, input.XbtProductCode
                                                            , input.StartIndex, input.ItemsPerPage, input.LastAccessDate
                                                            , _opcount);

                var _response = App.Execute(_request);

                // A failed call, a result with no tables and an empty first table are all reported
                // the same way: NoDataFound is true and ExhibitorList and StrAccessDateTime stay
                // unset. None of these cases throws here.
                if (_response.Success && _response.DataSet.Tables.Count > 0 && _response.DataSet.Tables[0].Rows.Count > 0)
                {
                    // The access time is the server's local time formatted with both its date and
                    // time parts.
                    output.StrAccessDateTime = DateTime.Now.ToString();
                    output.ExhibitorList = BuildResponse(input.XbtID, input.XbtParentProduct, input.XbtProductCode, _response.DataSet.Tables[0]);
                    output.NoDataFound = false;
                }
                else
                {
                    output.NoDataFound = true;
                }
            }
            catch (Exception err)
            {
                // Logs the exception first and the serialized input second, so a failing request
                // can be reproduced from the log.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorData' Service Operation{0}============================= The error description is : ", Environment.NewLine), err);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorData' Service Operation are :{0}============================={0}{1}", Environment.NewLine, input.ToSerializedXml()));
                // Passes the full exception text, with message and stack trace, to
                // ValidationHelpers.CreateException and throws the result.
                throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException(err.ToString());
            }

            return output;
        }

        internal static IStoredProcedureRequest GetSPRequest(string spName, long? xbtID, string xbtParentProduct, string xbtProductCode
                                                                , int? startindex, int? itemsperpage, DateTime? lastAccessDate
                                                                , int opCount)
        {
            IStoredProcedureRequest _request = new StoredProcedureRequest(spName);
            _request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID", xbtID != null ? xbtID.Value : 0, System.Data.ParameterDirection.Input));
            _request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT", xbtParentProduct, System.Data.ParameterDirection.Input));
            _request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE", xbtProductCode, System.Data.ParameterDirection.Input));
            _request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startindex != null ? startindex.Value : 0, System.Data.ParameterDirection.Input));
            _request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage != null ? itemsperpage.Value : 0, System.Data.ParameterDirection.Input));
            // A null lastAccessDate leaves the parameter out of the request entirely, rather than
            // sending a null or a default date.
            if (lastAccessDate != null)
            {
                _request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", lastAccessDate.Value, System.Data.ParameterDirection.Input));
            }
            _request.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount, System.Data.ParameterDirection.Output));

            return _request;
        }

        /// <summary>
        /// A single exhibitor can span many rows, one for each contact and product combination.
        /// Rows are merged by customer key using a linear search of responseList, so cost grows
        /// with rows times exhibitors. For example, rows (A,0,contact 5,product 7), (A,0,contact
        /// 5,product 8) and (B,1,no contact,no product) yield A with contact 5 and products 7 and
        /// 8, and B with empty lists.
        /// </summary>
        public System.Data.Objects.DataClasses.EntityCollection<MobileGetExhibitorDataClass> BuildResponse(long? xbtid, string xbtParentProduct, string xbtProductCode, System.Data.DataTable dtMain)
        {
            System.Data.Objects.DataClasses.EntityCollection<MobileGetExhibitorDataClass> responseList = new System.Data.Objects.DataClasses.EntityCollection<MobileGetExhibitorDataClass>();

            MobileGetExhibitorDataClass response = null;
            MobileXbtContact xbtContact = null;
            MobileXbtProduct xbtProduct = null;

            foreach (DataRow row in dtMain.Rows)
            {
                // The key treats a null master ID as an empty string and a null sub ID as 0.
                // Convert.ToInt32 throws on text that is not an integer or is out of range.
                string mcid = row["SHIP_MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
                int scid = row["SHIP_SUB_CUSTOMER_ID"] != DBNull.Value ? Convert.ToInt32(row["SHIP_SUB_CUSTOMER_ID"].ToString()) : 0;

                // Any exhibitor already built with the same master and sub IDs receives this row's
                // contact and product instead of a new entry being created.
                response = responseList.Where(c => (c.MasterCustomerID == mcid) && (c.SubCustomerID == scid)).FirstOrDefault();

                if (response == null)
                {
                    // Exhibitor-level fields come only from the first row seen for a key; later
                    // rows for that exhibitor cannot change them. DataRow column lookup is
                    // case-insensitive when no two columns differ only by case, so the lower-case
                    // names reach the same columns as the upper-case key columns.
                    response = new MobileGetExhibitorDataClass
                    {
                        ExhibitionID = xbtid,
                        ExhibitionParentCode = xbtParentProduct,
                        ExhibitionProductCode = xbtProductCode,
                        MasterCustomerID = row["ship_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerID = row["ship_sub_customer_id"] != DBNull.Value ? Convert.ToInt32(row["ship_sub_customer_id"].ToString()) : 0,
                        Name = row["label_name"].GetNullAsEmptyString(),
                        BoothNos = row["booth_no"].GetNullAsEmptyString(),
                        Status = row["line_status_code"].GetNullAsEmptyString(),
                        Email = row["primary_email_address"].GetNullAsEmptyString(),
                        Phone = row["primary_phone"].GetNullAsEmptyString(),
                        Fax = row["Primary_Fax"].GetNullAsEmptyString(),
                        WebSiteURL = row["primary_url"].GetNullAsEmptyString(),
                        DirectoryDescription = row["Directory_Description"].GetNullAsEmptyString(),
                        Location = row["Location"].GetNullAsEmptyString(),
                        ExhibitorLogoImageURL = (row["IMAGE_NAME"].GetNullAsEmptyString() == string.Empty) || (row["IMAGE_URL"].GetNullAsEmptyString() == string.Empty) ?
                                                                string.Empty :
                                                                string.Format("{0}/{1}", row["IMAGE_URL"].GetNullAsEmptyString(), row["IMAGE_NAME"].GetNullAsEmptyString())
                    };

                    // When image_id is 42, ImageURL becomes ConfigHelper.MobileCustomerImages
                    // combined with "42.profile.png". A null image_id leaves ImageURL unassigned.
                    if (row["image_id"] != DBNull.Value)
                    {
                        response.ImageURL = ConfigHelper.MobileCustomerImages.URLCombine(row["image_id"].ToString() + ".profile.png");
                    }

                    // The collection is created only if it is still null, so BuildContact has a
                    // list to search and the Add call below has a target.
                    if (response.Contacts == null)
                    {
                        response.Contacts = new System.Data.Objects.DataClasses.EntityCollection<MobileXbtContact>();
                    }
                    // BuildContact only returns the contact; adding it to the list is the caller's
                    // job, and a null result means there is nothing to add.
                    xbtContact = BuildContact(response.Contacts, row);
                    if (xbtContact != null)
                    {
                        response.Contacts.Add(xbtContact);
                    }

                    if (response.Products == null)
                    {
                        response.Products = new System.Data.Objects.DataClasses.EntityCollection<MobileXbtProduct>();
                    }
                    xbtProduct = BuildProduct(response.Products, row);
                    if (xbtProduct != null)
                    {
                        response.Products.Add(xbtProduct);
                    }

                    // The new exhibitor is added to responseList only after its first children are
                    // attached. Later rows find it through the lookup above.
                    responseList.Add(response);
                }
                else
                {
                    // Only the child lists are merged for an exhibitor that already exists; its
                    // own fields stay as they were first read.
                    if (response.Contacts == null)
                    {
                        response.Contacts = new System.Data.Objects.DataClasses.EntityCollection<MobileXbtContact>();
                    }
                    xbtContact = BuildContact(response.Contacts, row);
                    if (xbtContact != null)
                    {
                        response.Contacts.Add(xbtContact);
                    }

                    if (response.Products == null)
                    {
                        response.Products = new System.Data.Objects.DataClasses.EntityCollection<MobileXbtProduct>();
                    }
                    xbtProduct = BuildProduct(response.Products, row);
                    if (xbtProduct != null)
                    {
                        response.Products.Add(xbtProduct);
                    }
                }
            }
            return responseList;
        }

        /// <summary>
        /// Returns a new contact built from the row only if the row's booth contact ID is positive
        /// and no contact with that ID is in the list. A null, zero or negative ID returns null,
        /// and so does an ID already present. The empty-list branch builds the same object without
        /// searching.
        /// </summary>
        private MobileXbtContact BuildContact(System.Data.Objects.DataClasses.EntityCollection<MobileXbtContact> xbtContactList, DataRow pRow)
        {
            MobileXbtContact _temp = null;
            // The value is never null, because a database null maps to 0. Convert.ToInt64 throws
            // on text that is not numeric.
            long? xbtBoothContactID = pRow["ORDER_XBT_BOOTH_CONTACT_ID"] == DBNull.Value ? 0 : Convert.ToInt64(pRow["ORDER_XBT_BOOTH_CONTACT_ID"].ToString());

            if (xbtBoothContactID > 0)
            {
                if (xbtContactList != null && xbtContactList.Count > 0)
                {
                    // A repeat of contact 5 on another row for the same exhibitor is found here
                    // and turned into null, so the caller skips it.
                    _temp = xbtContactList.Where(c => c.ID == xbtBoothContactID).FirstOrDefault();

                    if (_temp == null)
                    {
                        _temp = new MobileXbtContact();
                        _temp.ID = xbtBoothContactID;
                        _temp.Name = pRow["contact_name"].GetNullAsEmptyString();
                        _temp.EMail = pRow["contact_email"].GetNullAsEmptyString();
                        _temp.Fax = pRow["contact_fax"].GetNullAsEmptyString();
                        _temp.Phone = pRow["contact_phone"].GetNullAsEmptyString();
                        // The mixed-case column name resolves like the others because the lookup
                        // is case-insensitive.
                        _temp.Type = pRow["contacT_type"].GetNullAsEmptyString();
                    }
                    else
                    {
                        _temp = null;
                    }
                }
                else
                {
                    _temp = new MobileXbtContact();
                    _temp.ID = xbtBoothContactID;
                    _temp.Name = pRow["contact_name"].GetNullAsEmptyString();
                    _temp.EMail = pRow["contact_email"].GetNullAsEmptyString();
                    _temp.Fax = pRow["contact_fax"].GetNullAsEmptyString();
                    _temp.Phone = pRow["contact_phone"].GetNullAsEmptyString();
                    _temp.Type = pRow["contacT_type"].GetNullAsEmptyString();
                }
            }

            return _temp;
        }

        /// <summary>
        /// Applies the same rule as BuildContact to products keyed by ORDER_XBT_BOOTH_PRODUCT_ID.
        /// For example, rows carrying products 7, 7 and 8 return product 7, then null, then product
        /// 8.
        /// </summary>
        private MobileXbtProduct BuildProduct(System.Data.Objects.DataClasses.EntityCollection<MobileXbtProduct> xbtProductList, DataRow pRow)
        {
            MobileXbtProduct _temp = null;
            long? xbtBoothproductID = pRow["ORDER_XBT_BOOTH_PRODUCT_ID"] == DBNull.Value ? 0 : Convert.ToInt64(pRow["ORDER_XBT_BOOTH_PRODUCT_ID"].ToString());

            // The HasValue check is always true here, since a database null has already been
            // mapped to 0, so only the positive test decides.
            if (xbtBoothproductID.HasValue && xbtBoothproductID.Value > 0)
            {
                if (xbtProductList != null && xbtProductList.Count > 0)
                {
                    _temp = xbtProductList.Where(f => f.ID == xbtBoothproductID).FirstOrDefault();

                    if (_temp == null)
                    {
                        _temp = new MobileXbtProduct();
                        _temp.ID = xbtBoothproductID;
                        _temp.Category = pRow["product_category_code"].GetNullAsEmptyString();
                        _temp.SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString();
                        _temp.BrandName = pRow["product_brand_name"].GetNullAsEmptyString();
                        _temp.Description = pRow["product_description"].GetNullAsEmptyString();
                    }
                    else
                    {
                        // A product already present is not returned again, so the caller never
                        // adds a duplicate for repeated rows.
                        _temp = null;
                    }
                }
                else
                {
                    _temp = new MobileXbtProduct();
                    _temp.ID = xbtBoothproductID;
                    _temp.Category = pRow["product_category_code"].GetNullAsEmptyString();
                    _temp.SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString();
                    _temp.BrandName = pRow["product_brand_name"].GetNullAsEmptyString();
                    _temp.Description = pRow["product_description"].GetNullAsEmptyString();
                }
            }

            return _temp;
        }
    }
}

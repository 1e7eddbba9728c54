/*
 * Answers a mobile request for the exhibitors of one exhibition. DoProcess builds a stored
 * procedure call from the input through GetSPRequest, runs it, and hands the first result table to
 * BuildResponse. BuildResponse folds the flat rows, which may repeat an exhibitor across several
 * rows, into one entry per ship-to customer. It calls BuildContact and BuildProduct so that each
 * booth contact and product is added only once. NoDataFound is true when the call fails or returns
 * no rows, and any exception is logged with the serialized input before a new exception is thrown.
 */
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using System.ServiceModel;
using System.ServiceModel.Activation;
using Microsoft.Http;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX.SqlObjects;
using System.Data.Common;
using System.Data.Objects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class MobileGetExhibitorData : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        #region IServiceOperationManager

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            int iOpCount = 0;
            MobileGetExhibitorDataOutput objMobileGetExhibitor = new MobileGetExhibitorDataOutput();
            // The cast happens before the try block, so an input of another type throws
            // InvalidCastException without the logging in the catch below.
            MobileGetExhibitorDataInput input = (MobileGetExhibitorDataInput)o;
            try
            {
                _logger.Debug($"{Environment.NewLine}Inside 'DoProcess method of MobileGetExhibitorData' Service Operation{Environment.NewLine}=============================");
                // Null numeric inputs are sent as 0, and a null LastAccessDate leaves its
                // parameter out entirely; see GetSPRequest.
                IStoredProcedureRequest request = GetSPRequest("MOBILE2_GET_EXHIBITOR_DATA"
                    , input.XbtID
                    , input.XbtParentProduct
                    , input.XbtProductCode
                    , input.StartIndex
                    , input.ItemsPerPage
                    , input.LastAccessDate
                    , iOpCount);


                //execute sp
                var queryResult = CALNENIX.Global.App.Execute(request);
                // Each check guards a different case: a failed call, a result with no tables, or
                // an empty first table all lead to NoDataFound = true with ExhibitorList and
                // StrAccessDateTime left unset. Only the first table is read; any further tables
                // are ignored.
                if (queryResult.Success && queryResult.DataSet.Tables.Count > 0 && queryResult.DataSet.Tables[0].Rows.Count > 0)
                {
                    // The local date and time are recorded here, and only when rows came back.
                    objMobileGetExhibitor.StrAccessDateTime = DateTime.Now.ToString();
                    // The input's exhibition id and product codes are copied onto every exhibitor
                    // rather than read from the rows.
                    objMobileGetExhibitor.ExhibitorList = BuildResponse(input.XbtID, input.XbtParentProduct, input.XbtProductCode, queryResult.DataSet.Tables[0]);
                    objMobileGetExhibitor.NoDataFound = false;
                }
                else
                {
                    objMobileGetExhibitor.NoDataFound = true;
                }

            }
            catch (Exception ex)
            {
                // The exception and the serialized input go into two separate log entries, so the
                // log holds both the error and the input that caused it.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetExhibitorData' Service Operation{0}============================= The error description is : ", Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetExhibitorData' Service Operation are :{0}============================={0}{1}", Environment.NewLine, input.ToSerializedXml()));
                // The caller sees the exception that CreateException builds from the full text of
                // ex, stack trace included, not ex itself.
                throw ValidationHelpers.CreateException(ex.ToString());
            }
            return objMobileGetExhibitor;
        }

        internal static IStoredProcedureRequest GetSPRequest(string spName
                                                   , long? xbtID
                                                   , string xbtParentProduct
                                                   , string xbtProductCode
                                                   , int? startindex
                                                   , int? itemsperpage
                                                   , DateTime? lastAccessDate
                                                   , int opCount)
        {
            IStoredProcedureRequest request = new StoredProcedureRequest(spName);
            //------------xbtid
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PID", xbtID.HasValue ? xbtID.Value : 0, System.Data.ParameterDirection.Input));
            //------------xbtparentproduct
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PARENT_PRODUCT", xbtParentProduct, System.Data.ParameterDirection.Input));
            //------------xbtproduct
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_XBT_PRODUCT_CODE", xbtProductCode, System.Data.ParameterDirection.Input));
            //------------startindex
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startindex.HasValue ? startindex.Value : 0, System.Data.ParameterDirection.Input));
            //------------rowsperpage
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsperpage.HasValue ? itemsperpage.Value : 0, System.Data.ParameterDirection.Input));
            //------------lastAccessDate
            if (lastAccessDate.HasValue)
            {
                request.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_LAST_ACCESSED_DATE", lastAccessDate.Value, System.Data.ParameterDirection.Input));
            }
            //---------output parameters----
            //TOTAL COUNT
            request.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount, System.Data.ParameterDirection.Output));
            return request;
        }
        /// <summary>
        /// Function to build the output response.
        /// </summary>
        /// <param name="dtMain"></param>
        /// <returns></returns>
        public EntityCollection<MobileGetExhibitorDataClass> BuildResponse(long? xbtid, string xbtParentProduct, string xbtProductCode, DataTable dtMain)
        {
            // Groups rows by the pair SHIP_MASTER_CUSTOMER_ID and SHIP_SUB_CUSTOMER_ID, with a
            // null master id read as an empty string and a null sub id as 0. For example, rows
            // (A,0,contact 5,product 7), (A,0,contact 5,product 8) and (A,0,contact 6,product 7)
            // give one exhibitor with contacts 5 and 6 and products 7 and 8. The exhibitor's own
            // fields come from the first row of its group only.
            EntityCollection<MobileGetExhibitorDataClass> exhibitorList = new EntityCollection<MobileGetExhibitorDataClass>();
            MobileGetExhibitorDataClass respItem = null;
            MobileXbtContact contactItem = null;
            MobileXbtProduct productItem = null;
            foreach (DataRow row in dtMain.Rows)
            {
                string masterCustomerID = row["SHIP_MASTER_CUSTOMER_ID"].GetNullAsEmptyString();
                // The value goes through ToString before Convert.ToInt32, so a value that is not
                // an integer throws here, and the exception reaches the catch in DoProcess.
                int subCustomerID = row["SHIP_SUB_CUSTOMER_ID"] != DBNull.Value ? Convert.ToInt32(row["SHIP_SUB_CUSTOMER_ID"].ToString()) : 0;
                // This is a linear search over the list built so far, so the rows of one exhibitor
                // need not be adjacent. The cost grows with the number of rows times the number of
                // exhibitors.
                respItem = exhibitorList.Where(amm => amm.MasterCustomerID == masterCustomerID && amm.SubCustomerID == subCustomerID).FirstOrDefault();
                if (respItem == null)
                {
                    // ExhibitorLogoImageURL joins IMAGE_URL and IMAGE_NAME with a slash, so base
                    // and logo.png give base/logo.png. If either column is null or empty, the
                    // property is the empty string.
                    respItem = new MobileGetExhibitorDataClass
                    {
                        ExhibitionID = xbtid,
                        ExhibitionParentCode = xbtParentProduct,
                        ExhibitionProductCode = xbtProductCode,
                        MasterCustomerID = row["ship_master_customer_id"].GetNullAsEmptyString(),
                        SubCustomerID = row["ship_sub_customer_id"] != DBNull.Value ? Convert.ToInt32(row["ship_sub_customer_id"].ToString()) : 0 as int?,
                        Name = row["label_name"].GetNullAsEmptyString(),
                        BoothNos = row["booth_no"].GetNullAsEmptyString(),
                        Status = row["line_status_code"].GetNullAsEmptyString(),
                        Email = row["primary_email_address"].GetNullAsEmptyString(),
                        Phone = row["primary_phone"].GetNullAsEmptyString(),
                        Fax = row["Primary_Fax"].GetNullAsEmptyString(),
                        WebSiteURL = row["primary_url"].GetNullAsEmptyString(),
                        DirectoryDescription = row["Directory_Description"].GetNullAsEmptyString(),
                        Location = row["Location"].GetNullAsEmptyString(),
                        ExhibitorLogoImageURL = (row["IMAGE_NAME"].GetNullAsEmptyString() == string.Empty || row["IMAGE_URL"].GetNullAsEmptyString() == string.Empty) ? string.Empty : $"{row["IMAGE_URL"].GetNullAsEmptyString()}/{row["IMAGE_NAME"].GetNullAsEmptyString()}"
                    };
                    // When image_id is present, ImageURL combines the configured
                    // MobileCustomerImages value with the id plus .profile.png; for example, id 42
                    // gives the file name 42.profile.png. When image_id is null, ImageURL is not
                    // assigned.
                    if (row["image_id"] != DBNull.Value)
                    {
                        respItem.ImageURL = ModExtensions.URLCombine(ConfigHelper.MobileCustomerImages, row["image_id"] + ".profile" + ".png");
                    }
                    if (respItem.Contacts == null)
                    {
                        respItem.Contacts = new EntityCollection<MobileXbtContact>();
                    }
                    // BuildContact returns a new contact whenever the list it receives is empty,
                    // so the first row of an exhibitor normally adds one contact and one product.
                    contactItem = BuildContact(respItem.Contacts, row);
                    if (contactItem != null)
                    {
                        respItem.Contacts.Add(contactItem);
                    }
                    //-------productlist
                    if (respItem.Products == null)
                    {
                        respItem.Products = new EntityCollection<MobileXbtProduct>();
                    }
                    productItem = BuildProduct(respItem.Products, row);
                    if (productItem != null)
                    {
                        respItem.Products.Add(productItem);
                    }
                    exhibitorList.Add(respItem);
                }
                else
                {
                    // Later rows of an exhibitor contribute only contacts and products; their
                    // exhibitor-level columns are not read again.
                    if (respItem.Contacts == null)
                    {
                        respItem.Contacts = new EntityCollection<MobileXbtContact>();
                    }

                    // BuildContact returns null for a contact id already in the list, which keeps
                    // repeated rows from duplicating contacts.
                    contactItem = BuildContact(respItem.Contacts, row);
                    if (contactItem != null)
                    {
                        respItem.Contacts.Add(contactItem);
                    }
                    //-------productlist
                    if (respItem.Products == null)
                    {
                        respItem.Products = new EntityCollection<MobileXbtProduct>();
                    }
                    productItem = BuildProduct(respItem.Products, row);
                    if (productItem != null)
                    {
                        respItem.Products.Add(productItem);
                    }
                }
            }
            return exhibitorList;
        }

        /// <summary>
        /// Returns a new contact for the row, or null when its booth contact id is already in the
        /// list. A null id is read as 0 and checked like any other id, so id-less rows give one
        /// contact.
        /// </summary>
        MobileXbtContact BuildContact(EntityCollection<MobileXbtContact> xbtContactList, DataRow pRow)
        {
            MobileXbtContact contactItem = null;
            long? xbtBoothContactID = pRow["ORDER_XBT_BOOTH_CONTACT_ID"] == DBNull.Value ? 0 : Convert.ToInt64(pRow["ORDER_XBT_BOOTH_CONTACT_ID"].ToString());
            // A null or empty list skips the lookup and always yields a new contact. The two
            // initializers below build the same object and must be kept in step.
            if (xbtContactList != null && xbtContactList.Count > 0)
            {
                contactItem = xbtContactList.Where(c => c.ID == xbtBoothContactID).FirstOrDefault();
                if (contactItem == null)
                {
                    contactItem = new MobileXbtContact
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
                    contactItem = null;
                }
            }
            else
            {
                contactItem = new MobileXbtContact
                {
                    ID = xbtBoothContactID,
                    Name = pRow["contact_name"].GetNullAsEmptyString(),
                    EMail = pRow["contact_email"].GetNullAsEmptyString(),
                    Fax = pRow["contact_fax"].GetNullAsEmptyString(),
                    Phone = pRow["contact_phone"].GetNullAsEmptyString(),
                    Type = pRow["contacT_type"].GetNullAsEmptyString()
                };
            }
            return contactItem;
        }
        /// <summary>
        /// Returns a new product for the row, or null when its booth product id is already in the
        /// list. A null id is read as 0 and checked like any other id, the same as for contacts.
        /// </summary>
        MobileXbtProduct BuildProduct(EntityCollection<MobileXbtProduct> xbtProductList, DataRow pRow)
        {
            MobileXbtProduct productItem = null;
            long? xbtBoothproductID = pRow["ORDER_XBT_BOOTH_PRODUCT_ID"] == DBNull.Value ? 0 : Convert.ToInt64(pRow["ORDER_XBT_BOOTH_PRODUCT_ID"].ToString());
            // This has the same shape as BuildContact: an empty or null list always gives a new
            // product, and otherwise an id already present returns null. For example, with
            // products 7 and 8 in the list, a row with id 8 returns null and a row with id 9
            // returns a new product 9.
            if (xbtProductList != null && xbtProductList.Count > 0)
            {
                productItem = xbtProductList.Where(f => f.ID == xbtBoothproductID).FirstOrDefault();
                if (productItem == null)
                {
                    productItem = new MobileXbtProduct
                    {
                        ID = xbtBoothproductID,
                        Category = pRow["product_category_code"].GetNullAsEmptyString(),
                        SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString(),
                        BrandName = pRow["product_brand_name"].GetNullAsEmptyString(),
                        Description = pRow["product_description"].GetNullAsEmptyString(),
                    };
                }
                else
                {
                    productItem = null;
                }
            }
            else
            {
                productItem = new MobileXbtProduct
                {
                    ID = xbtBoothproductID,
                    Category = pRow["product_category_code"].GetNullAsEmptyString(),
                    SubCategory = pRow["product_category_subcode"].GetNullAsEmptyString(),
                    BrandName = pRow["product_brand_name"].GetNullAsEmptyString(),
                    Description = pRow["product_description"].GetNullAsEmptyString(),
                };
            }
            return productItem;
        }

        #endregion
    }
}

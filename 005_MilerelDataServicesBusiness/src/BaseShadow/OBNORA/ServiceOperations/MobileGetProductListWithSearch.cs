/*
 * Returns a paged, searchable product list for mobile clients. It follows the same path as the
 * plain product list: defaults are filled in, MOBILE2_GET_PRODUCT_LIST_WITHSEARCH is called, and
 * rows become priced MobileProducts entities. The difference is that the search term and a
 * featured-only flag are also passed to the procedure. DoProcess picks a rate structure from the
 * customer data, and BuildResponse uses it for a cache price lookup per product.
 * GetProductClassList fills the class list only on the first page, and failures are logged with
 * the input and thrown again as a new exception.
 */
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using System.Data;
using CALNENIX;
using CALNENIX.SqlObjects;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.WebInfo;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class MobileGetProductListWithSearch : IServiceOperationManager
    {
        static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// The input object is modified in place with defaults before the procedure call, so the
        /// logged input reflects what was sent.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            int opCount = 0;
            int isMember = 0;
            int featuredProductsonly = 0;
            string qrs = string.Empty;
            MobileGetProductListOutput mResult = new MobileGetProductListOutput();
            MobileGetProductListWithSearchInput objInput = (MobileGetProductListWithSearchInput)o;
            try
            {
                // OrgUnitID gets its default only alongside an empty OrgID. An OrgID with a blank
                // unit is sent as is.
                if (string.IsNullOrEmpty(objInput.OrgID))
                {
                    objInput.OrgID = ConfigHelper.DefaultOrganizationId;
                    objInput.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
                }

                if (string.IsNullOrEmpty(objInput.ProductClassCode))
                {
                    // "ALL" is the class filter value used when none is given.
                    objInput.ProductClassCode = "ALL";
                }

                // Either membership flag being true sends 1, otherwise 0.
                if (objInput.IsMember == true || objInput.IsStaffMember == true)
                {
                    isMember = 1;
                }

                // The featured-only filter is sent as the integer 1 when the flag is true and 0
                // otherwise.
                if (objInput.FeaturedProductsOnly == true)
                {
                    featuredProductsonly = 1;
                }

                // The search term is passed unchanged, including null or empty. opCount is just
                // the initial value of the output parameter.
                IStoredProcedureRequest spRequest = GetSPRequest("MOBILE2_GET_PRODUCT_LIST_WITHSEARCH", objInput.ProductClassCode,
                                   objInput.OrgID, objInput.OrgUnitID, objInput.StartIndex, objInput.ItemsPerPage,
                                   isMember, objInput.SearchTerm, featuredProductsonly, opCount);

                IQueryResult mRecords = Global.App.Execute(spRequest);

                // Success needs a successful query with at least one table. Otherwise all paging
                // fields are zero and no lists are built.
                if (mRecords.Success && mRecords.DataSet != null && mRecords.DataSet.Tables.Count > 0)
                {
                    mResult.PageSize = objInput.ItemsPerPage;
                    mResult.StartIndex = objInput.StartIndex;
                    // The total result count is parsed from column 1 of the first row in
                    // ParameterReturnValues. A parse failure or a missing row lands in the catch
                    // block.
                    mResult.TotalResults = Convert.ToInt32(mRecords.DataSet.Tables["ParameterReturnValues"].Rows[0][1].ToString());

                    // Anonymous callers are priced with the default organization's default rate
                    // structure. Identified callers use their supplied structure, or one computed
                    // from their customer ids.
                    if (string.IsNullOrEmpty(objInput.MasterCustomerId))
                    {
                        qrs = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    }
                    else
                    {
                        if (string.IsNullOrEmpty(objInput.QualifiedRateStructure))
                        {
                            // The customer pair is passed twice, with the sub-customer defaulting
                            // to 0 when absent.
                            qrs = ProductHelpers.GetQualifiedRateStructure(objInput.MasterCustomerId, objInput.SubCustomerId.GetValueOrDefault(0), objInput.MasterCustomerId, objInput.SubCustomerId.GetValueOrDefault(0));
                        }
                        else
                        {
                            qrs = objInput.QualifiedRateStructure;
                        }
                    }

                    mResult.ProductList = BuildResponse(mRecords.DataSet.Tables[0], qrs);

                    // The class list is built only when StartIndex is exactly 1, and it reads the
                    // second result set, which must then exist.
                    if (objInput.StartIndex == 1)
                    {
                        mResult.PrdClassList = GetProductClassList(mRecords.DataSet.Tables[1]);
                    }
                }
                else
                {
                    mResult.PageSize = 0;
                    mResult.StartIndex = 0;
                    mResult.TotalResults = 0;
                }
            }
            catch (Exception ex)
            {
                // The error and the serialized input are logged as two separate entries before a
                // new exception is thrown.
                _logger.ErrorException(string.Format("{0} Exception Occured in 'MobileGetProductList' Service Operation{0}============================= The error description is : "
                    , Environment.NewLine), ex);
                _logger.Error(string.Format("{0} Input Parameters for 'MobileGetProductList' Service Operation are :{0}============================={0}{1}",
                    Environment.NewLine, objInput.ToSerializedXml()));
                // The rethrown exception wraps the original's full text, so the original stack is
                // available only as a string.
                throw ValidationHelpers.CreateException(ex.ToString());
            }

            return mResult;
        }

        /// <summary>
        /// Maps each row into a MobileProducts and makes one cached price lookup per row, keeping
        /// row order.
        /// </summary>
        private EntityCollection<MobileProducts> BuildResponse(DataTable dtInput, string QRS)
        {
            EntityCollection<MobileProducts> ListProduct = new EntityCollection<MobileProducts>();
            MobileProducts productInfo = null;
            // Currency and rate settings are fetched once before the loop.
            string baseCurrencyCode = ProductHelpers.BaseCurrency;
            string listRateStructure = ProductHelpers.ListRateStructure;
            string requestedRateSchedule = ProductHelpers.MemberRateStructure;

            foreach (DataRow row in dtInput.Rows)
            {
                productInfo = new MobileProducts();
                // A null product_id maps to 0, and that value is still priced.
                productInfo.ProductID = row["product_id"] != DBNull.Value ? Convert.ToInt64(row["product_id"]) : 0;
                productInfo.ProductCode = row["product_code"].GetNullAsEmptyString();
                productInfo.ParentProduct = row["parent_product"].GetNullAsEmptyString();
                productInfo.Name = row["short_name"].GetNullAsEmptyString();

                // Example: image_id 7 gives the configured mobile image base joined with
                // "7.large.png". A null image_id gives an empty URL.
                if (row["image_id"] != DBNull.Value)
                {
                    productInfo.ImageURL = ConfigHelper.MobileProductImages.URLCombine(row["image_id"].ToString() + ".large.png");
                }
                else
                {
                    productInfo.ImageURL = string.Empty;
                }
                productInfo.Descr = row["MOBILE_SHORT_TEXT"].GetNullAsEmptyString();
                productInfo.ProductClass = row["product_class_code"].GetNullAsEmptyString();
                productInfo.SubSystem = row["subsystem"].GetNullAsEmptyString();
                // Each flag column counts as true only when it is exactly "Y", so "y" or null read
                // as false.
                productInfo.MembersOnly = row["Members_Only_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false;
                productInfo.AllowBackOrders = row["Allow_BackOrders_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false;
                productInfo.AvailableQuantity = row["TotalAvailableInventory"].GetInt();
                productInfo.FeaturedProduct = row["Special_Feature_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false;
                // A null sort order becomes 0, so those products share the lowest value.
                productInfo.FeaturedProductSortOrder = row["Special_Feature_Sort"] != DBNull.Value ? Convert.ToInt32(row["Special_Feature_Sort"].ToString()) : 0;
                productInfo.InventoriedProduct = row["Inventoried_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false;

                // Sold out means inventoried, no back orders, and 0 available. Non-inventoried
                // products are never marked sold out.
                if (productInfo.InventoriedProduct == true && productInfo.AllowBackOrders == false && productInfo.AvailableQuantity == 0)
                {
                    productInfo.SoldOut = true;
                }
                else
                {
                    productInfo.SoldOut = false;
                }

                string[] ProductIDs = new string[1];
                ProductIDs[0] = productInfo.ProductID.ToString();
                // The rate structure list is the trimmed QRS split on commas with empty parts
                // removed. "A,,B" gives A and B.
                ITmarWebProductViewList productViewList = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(ProductIDs, QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries), baseCurrencyCode, baseCurrencyCode, listRateStructure, requestedRateSchedule);

                // The lookup was made for a single id, so only its first entry is used for the
                // five price fields.
                productInfo.Price = productViewList[0].ListPrice;
                productInfo.MemberPrice = productViewList[0].MemberPrice;
                productInfo.YourPrice = productViewList[0].YourPrice;
                productInfo.YourPriceRateCode = productViewList[0].YourPriceRateCode;
                productInfo.YourPriceRateStructure = productViewList[0].YourPriceRateStructure;

                // The subsystem test ignores case. FND shows "Donate Now", and all other
                // subsystems show "Buy Now".
                if (String.Compare(productInfo.SubSystem, "INV", true) == 0)
                {
                    productInfo.purchaseActionTitle = "Buy Now";
                }
                else if (String.Compare(productInfo.SubSystem, "FND", true) == 0)
                {
                    productInfo.purchaseActionTitle = "Donate Now";
                }
                else
                {
                    productInfo.purchaseActionTitle = "Buy Now";
                }

                ListProduct.Add(productInfo);

            }
            return ListProduct;
        }

        /// <summary>
        /// Each row becomes one class entry. The description comes from DESCR when that column
        /// exists, otherwise from the class code.
        /// </summary>
        private EntityCollection<MobileProductClassList> GetProductClassList(DataTable dtMain)
        {
            EntityCollection<MobileProductClassList> mPrdClass = new EntityCollection<MobileProductClassList>();
            MobileProductClassList mpdo = new MobileProductClassList();
            mpdo.ProductClassList = "ALL";

            for (int i = 0; i <= dtMain.Rows.Count - 1; i++)
            {
                mpdo = new MobileProductClassList();
                mpdo.ProductClassList = dtMain.Rows[i]["product_class_code"].GetNullAsEmptyString();
                if (dtMain.Columns.Contains("DESCR"))
                {
                    mpdo.Descr = dtMain.Rows[i]["DESCR"].GetNullAsEmptyString();
                }
                else
                {
                    mpdo.Descr = dtMain.Rows[i]["product_class_code"].GetNullAsEmptyString();
                }
                mPrdClass.Add(mpdo);
            }

            return mPrdClass;
        }

        /// <summary>
        /// Null paging values are sent as 0. Search and featured parameters follow the membership
        /// flag, and the output total count is added last.
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(string spName, string productClassCode, string orgID, string orgUnitID,
                                                     int? startIndex, int? itemsPerPage, int IsMember, string SearchTerm,
                                                     int FeaturedProductsOnly, int opCount)
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_PRODUCTCLASS", productClassCode,
                                            ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", orgID,
                                            ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", orgUnitID,
                                            ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex.HasValue ? startIndex.Value : 0,
                                            ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsPerPage.HasValue ? itemsPerPage.Value : 0,
                                            ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", IsMember,
                                            ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SEARCH_TERM", SearchTerm,
                                            ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_FEATUREDPRODUCTSONLY", FeaturedProductsOnly,
                                            ParameterDirection.Input));
            // The total count is declared as an output parameter whose initial value is opCount.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount,
                                            ParameterDirection.Output));

            return spRequest;
        }
    }
}

/*
 * Serves one page of a searchable mobile product list by running a stored procedure and turning
 * its result tables into priced mobile product entities. DoProcess fills in defaults on the input,
 * builds the procedure request with GetSPRequest and runs it. It then picks a rate structure
 * string, which BuildResponse uses to price each row through the application data cache. On the
 * first page it also turns the second result table into product class entries with
 * GetProductClassList. A failed or empty query gives zero paging values, while any exception is
 * logged along with the serialized input and rethrown as a validation exception.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using CALNENIX.API.CachedApplicationData;
using Milerel.DataServices.EF.Model.Base.DataModel;
using System.Data;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Serialization;
using CALNENIX.Client.Entity;
using CALNENIX.API.CustomerInfo;
using Milerel.DataServices.Common.Exceptions;
using CALNENIX.API.InventoryInfo;
using CALNENIX.API.OrderInfo;
using CALNENIX.Enumerations;
using static CALNENIX.Global;

using CALNENIX.SqlObjects;
using CALNENIX.API.WebInfo;

using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service operation that returns one page of products for the mobile client and, on the first
    /// page, the product classes found by the search.
    /// </summary>
    class MobileGetProductListWithSearch : IServiceOperationManager
    {
        /// <summary>
        /// Shared by every call of this operation; it is used only to report failures in DoProcess.
        /// </summary>
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// The entity must be a MobileGetProductListWithSearchInput, since the direct cast throws
        /// for any other type; the input is changed in place when defaults are filled in.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Passed as the starting value of the @OP_TOTAL_COUNT output parameter; the total is
            // read back from the ParameterReturnValues table, not from this variable.
            int opCount = 0;
            // The procedure takes integer flags, so the boolean inputs become 0 or 1 here; a null
            // flag counts as false.
            int IsMember = 0;
            int FeaturedProductsOnly = 0;

            string sQualifiedRateStructure = string.Empty;
            MobileGetProductListOutput _oOutput = new MobileGetProductListOutput();

            var oInput = (MobileGetProductListWithSearchInput)o;

            try
            {
                // An empty OrgID replaces both the organization and the unit with configured
                // defaults, so an OrgUnitID sent without an OrgID is overwritten.
                if (string.IsNullOrEmpty(oInput.OrgID))
                {
                    oInput.OrgID = ConfigHelper.DefaultOrganizationId;
                    oInput.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
                }
                // An empty class code becomes "ALL" before it is passed to the procedure.
                if (string.IsNullOrEmpty(oInput.ProductClassCode)) oInput.ProductClassCode = "ALL";

                // Staff members get the same member flag as members.
                if ((oInput.IsMember == true) || (oInput.IsStaffMember == true))
                    IsMember = 1;
                if (oInput.FeaturedProductsOnly == true)
                {
                    FeaturedProductsOnly = 1;
                }

                var spRequest = GetSPRequest("MOBILE2_GET_PRODUCT_LIST_WITHSEARCH",
                    oInput.ProductClassCode,
                    oInput.OrgID,
                    oInput.OrgUnitID,
                    oInput.StartIndex,
                    oInput.ItemsPerPage,
                    IsMember,
                    oInput.SearchTerm,
                    FeaturedProductsOnly,
                    opCount);

                CALNENIX.SqlObjects.IQueryResult result = CALNENIX.Global.App.Execute(spRequest);

                // Paging values are copied only when the query succeeded and returned at least one
                // table; otherwise the else branch reports an empty page.
                if (result.Success && result.DataSet != null && result.DataSet.Tables.Count > 0)
                {
                    _oOutput.PageSize = oInput.ItemsPerPage;
                    _oOutput.StartIndex = oInput.StartIndex;

                    // The total is read from row 0, column 1 of the ParameterReturnValues table
                    // through its string form, so a non-numeric value throws and ends up in the
                    // catch block.
                    _oOutput.TotalResults = Convert.ToInt32(result.DataSet.Tables["ParameterReturnValues"].Rows[0][1].ToString());

                    // No customer means the default rate structure of the configured default
                    // organization and unit, not of the input OrgID. A customer without a supplied
                    // rate structure has it looked up, with the same customer passed as both
                    // parties and a missing sub id as 0. Otherwise the supplied string is used as
                    // it stands.
                    if (string.IsNullOrEmpty(oInput.MasterCustomerId))
                    {
                        sQualifiedRateStructure = ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    }
                    else if (string.IsNullOrEmpty(oInput.QualifiedRateStructure))
                    {
                        sQualifiedRateStructure = ProductHelpers.GetQualifiedRateStructure(oInput.MasterCustomerId,
                            oInput.SubCustomerId.GetValueOrDefault(0),
                            oInput.MasterCustomerId,
                            oInput.SubCustomerId.GetValueOrDefault(0));
                    }
                    else
                    {
                        sQualifiedRateStructure = oInput.QualifiedRateStructure;
                    }

                    _oOutput.ProductList = BuildResponse(result.DataSet.Tables[0], sQualifiedRateStructure);
                    // Only a StartIndex of exactly 1 adds the class list, so later pages and a
                    // null StartIndex leave it unset.
                    if (oInput.StartIndex == 1)
                        _oOutput.PrdClassList = GetProductClassList(result.DataSet.Tables[1]);
                }
                else
                {
                    _oOutput.PageSize = 0;
                    _oOutput.StartIndex = 0;
                    _oOutput.TotalResults = 0;
                }
            }
            catch (Exception ex)
            {
                // Logs the exception, then the whole input as XML, and rethrows a new exception
                // built from ex.ToString(), so the original stack trace survives only as message
                // text.
                _logger.ErrorException(
                    String.Format("{0} Exception Occured in 'MobileGetProductList' Service Operation" +
                                  "{0}============================= The error description is : ", Environment.NewLine),
                    ex);
                _logger.Error(
                    String.Format("{0} Input Parameters for 'MobileGetProductList' Service Operation are :" + "{0}=============================" +
                                  "{0}{1}", Environment.NewLine, oInput.ToSerializedXml()));
                throw (Helpers.ValidationHelpers.CreateException(ex.ToString()));
            }

            return _oOutput;
        }

        /// <summary>
        /// Build a collection of MobileProducts from the input data table.
        /// </summary>
        EntityCollection<MobileProducts> BuildResponse(DataTable dtInput, string QRS)
        {
            // Produces one entity per row, in table order, and makes a separate price cache lookup
            // for each row.
            EntityCollection<MobileProducts> _oMobileProductsEntityCollection = new EntityCollection<MobileProducts>();
            MobileProducts _oMobileProduct = null;

            // The base currency is passed as both currency arguments of the price lookup below.
            string sBaseCurrency = ProductHelpers.BaseCurrency;
            string sListRateStructure = ProductHelpers.ListRateStructure;
            string sMemberRateStructure = ProductHelpers.MemberRateStructure;

            foreach (DataRow r in dtInput.Rows)
            {
                _oMobileProduct = new MobileProducts();
                // A null product_id becomes 0, and that value is still used for the price lookup.
                _oMobileProduct.ProductID = (r["product_id"] == DBNull.Value
                    ? 0
                    : Convert.ToInt64(r["product_id"]));
                _oMobileProduct.ProductCode = r["product_code"].GetNullAsEmptyString();
                _oMobileProduct.ParentProduct = r["parent_product"].GetNullAsEmptyString();
                _oMobileProduct.Name = r["short_name"].GetNullAsEmptyString();

                // The image URL is the configured image location combined with
                // "<image_id>.large.png"; a null image_id gives an empty string.
                if (r["image_id"] != DBNull.Value)
                    _oMobileProduct.ImageURL = ConfigHelper.MobileProductImages.URLCombine(r["image_id"] + ".large.png");
                else
                    _oMobileProduct.ImageURL = String.Empty;

                _oMobileProduct.Descr = r["MOBILE_SHORT_TEXT"].GetNullAsEmptyString();
                _oMobileProduct.ProductClass = r["product_class_code"].GetNullAsEmptyString();
                _oMobileProduct.SubSystem = r["subsystem"].GetNullAsEmptyString();
                // Flags are true only for exactly "Y"; lowercase, other values and null all give
                // false.
                _oMobileProduct.MembersOnly = (r["Members_Only_Flag"].GetNullAsEmptyString().Equals("Y")
                    ? true
                    : false);
                _oMobileProduct.AllowBackOrders = (r["Allow_BackOrders_Flag"].GetNullAsEmptyString().Equals("Y")
                    ? true
                    : false);
                _oMobileProduct.AvailableQuantity = r["TotalAvailableInventory"].GetInt();

                _oMobileProduct.FeaturedProduct = (r["Special_Feature_Flag"].GetNullAsEmptyString().Equals("Y")
                    ? true
                    : false);
                _oMobileProduct.FeaturedProductSortOrder = (r["Special_Feature_Sort"] == DBNull.Value
                    ? 0
                    : Convert.ToInt32(r["Special_Feature_Sort"].ToString()));
                _oMobileProduct.InventoriedProduct = (r["Inventoried_Flag"].GetNullAsEmptyString().Equals("Y")
                    ? true
                    : false);

                // A product is sold out only when it is inventoried, back orders are not allowed
                // and available stock is exactly zero. For example, Y/N/0 is sold out, while Y/Y/0
                // is not.
                if (_oMobileProduct.InventoriedProduct == true &&
                    _oMobileProduct.AllowBackOrders != true &&
                    _oMobileProduct.AvailableQuantity == 0)
                    _oMobileProduct.SoldOut = true;
                else
                    _oMobileProduct.SoldOut = false;

                // The cache lookup takes an array of product ids, so this product's id is wrapped
                // in a single-element array.
                string[] arrProducts = new string[1];
                arrProducts[0] = _oMobileProduct.ProductID.ToString();

                // Only the outer ends of the rate structure string are trimmed before splitting on
                // commas and dropping empty entries, so " A, B," becomes "A" and " B".
                ITmarWebProductViewList tmpwebView = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(
                    arrProducts,
                    QRS.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries),
                    sBaseCurrency,
                    sBaseCurrency,
                    sListRateStructure,
                    sMemberRateStructure);

                // All five price fields come from the first entry that the cache returns for this
                // one product.
                _oMobileProduct.Price = tmpwebView[0].ListPrice;
                _oMobileProduct.MemberPrice = tmpwebView[0].MemberPrice;
                _oMobileProduct.YourPrice = tmpwebView[0].YourPrice;
                _oMobileProduct.YourPriceRateCode = tmpwebView[0].YourPriceRateCode;
                _oMobileProduct.YourPriceRateStructure = tmpwebView[0].YourPriceRateStructure;

                // The subsystem comparison ignores case: "FND" gets "Donate Now", and every other
                // value, empty included, gets "Buy Now".
                if(String.Compare(_oMobileProduct.SubSystem, "INV", true) == 0)
                    _oMobileProduct.purchaseActionTitle = "Buy Now";
                else if (String.Compare(_oMobileProduct.SubSystem, "FND", true) == 0)
                    _oMobileProduct.purchaseActionTitle = "Donate Now";
                else
                    _oMobileProduct.purchaseActionTitle = "Buy Now";

                _oMobileProductsEntityCollection.Add(_oMobileProduct);
            }

            return _oMobileProductsEntityCollection;
        }

        /// <summary>
        /// Maps each row of the class table to one entry, keeping the rows in order.
        /// </summary>
        EntityCollection<MobileProductClassList> GetProductClassList(DataTable dtMain)
        {
            EntityCollection<MobileProductClassList> _oMobileProductClassList =
                new EntityCollection<MobileProductClassList>();
            MobileProductClassList _oMobileProductClass = new MobileProductClassList();
            _oMobileProductClass.ProductClassList = "ALL";
            for (int i = 0; i <= dtMain.Rows.Count - 1; i++)
            {
                _oMobileProductClass = new MobileProductClassList();
                _oMobileProductClass.ProductClassList = dtMain.Rows[i]["product_class_code"].GetNullAsEmptyString();
                // When the table has no DESCR column, the class code doubles as the description.
                if (dtMain.Columns.Contains("DESCR"))
                {
                    _oMobileProductClass.Descr = dtMain.Rows[i]["DESCR"].GetNullAsEmptyString();
                }
                else
                {
                    _oMobileProductClass.Descr = dtMain.Rows[i]["product_class_code"].GetNullAsEmptyString();
                }

                _oMobileProductClassList.Add(_oMobileProductClass);
            }
            return _oMobileProductClassList;
        }

        /// <summary>
        /// Builds the request for the named procedure with parameters added in a fixed order; a
        /// null start index or page size is sent as 0, and the total count is sent as an output
        /// parameter.
        /// </summary>
        IStoredProcedureRequest GetSPRequest(
            string spName,
            string productClassCode,
            string orgID,
            string orgUnitID,
            int? startIndex,
            int? itemsPerPage,
            int IsMember,
            string SearchTerm,
            int FeaturedProductsOnly,
            int opCount
            )
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);

            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_PRODUCTCLASS", productClassCode, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", orgID, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", orgUnitID, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", (startIndex.HasValue ? startIndex.Value : 0), ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", (itemsPerPage.HasValue ? itemsPerPage.Value : 0), ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", IsMember, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_SEARCH_TERM", SearchTerm, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_FEATUREDPRODUCTSONLY", FeaturedProductsOnly, ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount, ParameterDirection.Output));

            return spRequest;
        }
    }
}

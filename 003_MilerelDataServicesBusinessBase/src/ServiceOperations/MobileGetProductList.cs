/*
 * Serves one page of the product catalogue to a mobile client by running the
 * MOBILE2_GET_PRODUCT_LIST stored procedure through the CALNENIX application and turning the
 * result tables into product and product-class entities. DoProcess first fills defaults into the
 * input, builds the request with GetSPRequest and picks a comma-separated rate-structure list. It
 * then passes the first table to BuildResponse, which prices each row from the application cache,
 * and on the first page passes the second table to GetProductClassList. Any exception is logged
 * together with the serialized input and rethrown through ValidationHelpers.CreateException. Only
 * the static logger is shared; no other state survives between calls.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Extensions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using System;
using System.Linq;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class MobileGetProductList : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// The cast to MobileGetProductListInput happens before the try block, so a wrong entity
        /// type throws without being logged here.
        /// </summary>
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {
            // Only seeds the output parameter @OP_TOTAL_COUNT; the total shown to the caller is
            // read from the result set instead.
            int opCount = 0;
            int IsMember = 0;
            string qrs = string.Empty;
            MobileGetProductListOutput output = new MobileGetProductListOutput();
            var input = (MobileGetProductListInput)o;

            try
            {
                // The org unit is replaced only together with the org ID, so a request with an
                // OrgID but no OrgUnitID passes the empty unit through unchanged.
                if (string.IsNullOrEmpty(input.OrgID))
                {
                    input.OrgID = ConfigHelper.DefaultOrganizationId;
                    input.OrgUnitID = ConfigHelper.DefaultOrganizationUnitId;
                }
                // "ALL" is sent as the product class when the request names none.
                if (string.IsNullOrEmpty(input.ProductClassCode))
                    input.ProductClassCode = "ALL";

                // Either flag being true sends 1 to the procedure; a null flag counts as false.
                if ((input.IsMember != null && input.IsMember == true)
                    || (input.IsStaffMember != null && (bool)input.IsStaffMember == true))
                    IsMember = 1;

                // Null StartIndex or ItemsPerPage reach the procedure as 0 through GetSPRequest.
                IStoredProcedureRequest request = GetSPRequest(
                    "MOBILE2_GET_PRODUCT_LIST",
                    input.ProductClassCode,
                    input.OrgID,
                    input.OrgUnitID,
                    input.StartIndex,
                    input.ItemsPerPage,
                    IsMember, opCount);
                var resultSet = CALNENIX.Global.App.Execute(request);
                // A result counts as usable only when it succeeded and carries at least one table;
                // anything else takes the zeroed branch below.
                if (resultSet.Success && resultSet.DataSet != null && resultSet.DataSet.Tables.Count > 0)
                {
                    output.PageSize = input.ItemsPerPage;
                    output.StartIndex = input.StartIndex;
                    // The total is the second column of the first row of the table named
                    // ParameterReturnValues; if that table or row is absent, the exception is
                    // caught, logged and rethrown.
                    output.TotalResults = Convert.ToInt32(resultSet.DataSet.Tables["ParameterReturnValues"].Rows[0][1].ToString());

                    //Qualified Rate Structure Operations
                    //Check mcid is null. if yes, use default Rate Structure
                    //if mcid not null, use QRS passed in request, else get Qualified Rate Structure from product helper
                    if (string.IsNullOrEmpty(input.MasterCustomerId))
                    {
                        // Without a customer, the default rate structure of the configured default
                        // org and unit is used, even when the request carried its own OrgID.
                        qrs = ApplicationDataCache.get_DefaultRateStructure(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId).RateStructure;
                    }
                    else
                    {
                        if (string.IsNullOrEmpty(input.QualifiedRateStructure))
                        {
                            // The same master and sub customer IDs fill both pairs of arguments,
                            // and a null SubCustomerId is sent as 0.
                            qrs = ProductHelpers.GetQualifiedRateStructure(input.MasterCustomerId, input.SubCustomerId ?? 0, input.MasterCustomerId, input.SubCustomerId ?? 0);
                        }
                        else
                        {
                            qrs = input.QualifiedRateStructure;
                        }
                    }

                    output.ProductList = BuildResponse(resultSet.DataSet.Tables[0], qrs);
                    // The class list is built only when StartIndex is 1, and it reads Tables[1],
                    // so a first-page result must carry a second table; later pages leave
                    // PrdClassList unset.
                    if (input.StartIndex == 1)
                        output.PrdClassList = GetProductClassList(resultSet.DataSet.Tables[1]);
                }
                else
                {
                    // On failure only the paging fields are zeroed, and ProductList stays unset.
                    output.PageSize = 0;
                    output.StartIndex = 0;
                    output.TotalResults = 0;
                }

            }
            catch (Exception ex)
            {
                _logger.ErrorException($"{Environment.NewLine} Exception Occured in 'MobileGetProductList' Service Operation" + $"{Environment.NewLine}============================= The error description is : ", ex);
                _logger.Error($"{Environment.NewLine} Input Parameters for 'MobileGetProductList' Service Operation are :" + $"{Environment.NewLine}============================={Environment.NewLine}{input.ToSerializedXml()}");
                // The rethrown exception carries the full text of the original exception, stack
                // trace included.
                throw ValidationHelpers.CreateException(ex.ToString());
            }
            return output;
        }      

        /// <summary>
        /// Maps each row to one MobileProducts in row order and makes one price-cache lookup per
        /// row with that row's product ID.
        /// </summary>
        private System.Data.Objects.DataClasses.EntityCollection<MobileProducts> BuildResponse(System.Data.DataTable dtInput, string QRS)
        {
            System.Data.Objects.DataClasses.EntityCollection<MobileProducts> resultEntityCollection = new System.Data.Objects.DataClasses.EntityCollection<MobileProducts>();
            MobileProducts obj = null;
            // These cache-wide values are read once, before the loop, and reused for every row.
            var baseCurrency = ProductHelpers.BaseCurrency;
            var listRS = ProductHelpers.ListRateStructure;
            var memRS = ProductHelpers.MemberRateStructure;
            foreach (System.Data.DataRow dr in dtInput.Rows)
            {
                obj = new MobileProducts();
                // A null product_id becomes 0, and that 0 is still used for the price lookup
                // below.
                obj.ProductID = dr["product_id"] != DBNull.Value ? Convert.ToInt64(dr["product_id"]) : 0;
                obj.ProductCode = dr["product_code"].GetNullAsEmptyString();
                obj.ParentProduct = dr["parent_product"].GetNullAsEmptyString();
                obj.Name = dr["short_name"].GetNullAsEmptyString();
                // The URL joins the configured image base with the image ID and a fixed suffix, so
                // image_id 512 gives "<base>/512.large.png".
                if (dr["image_id"] != DBNull.Value)
                    obj.ImageURL = ConfigHelper.MobileProductImages.URLCombine(dr["image_id"].ToString() + ".large.png");
                else
                    obj.ImageURL = string.Empty;
                obj.Descr = dr["MOBILE_SHORT_TEXT"].GetNullAsEmptyString();
                obj.ProductClass = dr["product_class_code"].GetNullAsEmptyString();
                obj.SubSystem = dr["subsystem"].GetNullAsEmptyString();
                // Flags are true only for an exact "Y"; "y", "N" or a null value all give false.
                obj.MembersOnly = (dr["Members_Only_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false);
                obj.AllowBackOrders = (dr["Allow_BackOrders_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false);
                obj.AvailableQuantity = dr["TotalAvailableInventory"].GetInt();
                obj.FeaturedProduct = (dr["Special_Feature_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false);
                obj.FeaturedProductSortOrder = dr["Special_Feature_Sort"] != DBNull.Value ? Convert.ToInt32(dr["Special_Feature_Sort"].ToString()) : 0;
                obj.InventoriedProduct = (dr["Inventoried_Flag"].GetNullAsEmptyString().Equals("Y") ? true : false);
                // A product is sold out only when it is inventoried, does not allow back orders
                // and has no stock left: inventoried with 0 available and no back orders is sold
                // out, while the same product with back orders allowed is not.
                if (obj.InventoriedProduct == true && obj.AllowBackOrders != true && obj.AvailableQuantity <= 0)
                    obj.SoldOut = true;
                else
                    obj.SoldOut = false;
                var prodIDs = new string[] { obj.ProductID.ToString() };
                // Only the whole string is trimmed, so "SM, STD" splits into "SM" and " STD",
                // keeping the inner space; empty pieces such as those from ",," are dropped.
                var rateStructures = QRS.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

                // Exactly one product ID is passed, so only the first returned entry is read; an
                // empty result would make the index below throw.
                var priceFromCache = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(prodIDs, rateStructures, baseCurrency, baseCurrency, listRS, memRS);
                obj.Price = priceFromCache[0].ListPrice;
                obj.MemberPrice = priceFromCache[0].MemberPrice;
                obj.YourPrice = priceFromCache[0].YourPrice;
                obj.YourPriceRateCode = priceFromCache[0].YourPriceRateCode;
                obj.YourPriceRateStructure = priceFromCache[0].YourPriceRateStructure;
                // The comparison ignores case: "fnd" also gives "Donate Now", and every other
                // subsystem, including empty, gives "Buy Now".
                if (string.Compare(obj.SubSystem, "INV", true) == 0)
                    obj.purchaseActionTitle = "Buy Now";
                else if (string.Compare(obj.SubSystem, "FND", true) == 0)
                    obj.purchaseActionTitle = "Donate Now";
                else
                    obj.purchaseActionTitle = "Buy Now";

                resultEntityCollection.Add(obj);
            }
            return resultEntityCollection;
        }

        /// <summary>
        /// Builds one class entry per row. The DESCR column is optional, and when it is missing the
        /// class code also serves as the description.
        /// </summary>
        private System.Data.Objects.DataClasses.EntityCollection<MobileProductClassList> GetProductClassList(System.Data.DataTable dtMain)
        {
            System.Data.Objects.DataClasses.EntityCollection<MobileProductClassList> resultEntityCollection = new System.Data.Objects.DataClasses.EntityCollection<MobileProductClassList>();
            MobileProductClassList obj = null;

            for (int intCount = 0; intCount <= dtMain.Rows.Count - 1; intCount++)
            {
                obj = new MobileProductClassList();
                obj.ProductClassList = dtMain.Rows[intCount]["product_class_code"].GetNullAsEmptyString();
                if (dtMain.Columns.Contains("DESCR"))
                {
                    obj.Descr = dtMain.Rows[intCount]["DESCR"].GetNullAsEmptyString();
                }
                else
                {
                    obj.Descr = dtMain.Rows[intCount]["product_class_code"].GetNullAsEmptyString();
                }
                resultEntityCollection.Add(obj);
            }
            return resultEntityCollection;
        }

        /// <summary>
        /// Parameter names are fixed by the procedure. Null paging values become 0, and the member
        /// flag arrives already reduced to 0 or 1.
        /// </summary>
        private IStoredProcedureRequest GetSPRequest(
            string spName,
            string productClassCode,
            string orgID,
            string orgUnitID,
            int? startIndex,
            int? itemsPerPage,
            int IsMember, int opCount)
        {
            IStoredProcedureRequest spRequest = new StoredProcedureRequest(spName);
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_PRODUCTCLASS", productClassCode, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_ID", orgID, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ORG_UNIT_ID", orgUnitID, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_START_INDEX", startIndex ?? 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ROWS_PER_PAGE", itemsPerPage ?? 0, System.Data.ParameterDirection.Input));
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@IP_ISMEMBER", IsMember, System.Data.ParameterDirection.Input));
            // The only output parameter, seeded with opCount; the procedure's return values are
            // read back from the ParameterReturnValues table.
            spRequest.InvocationParameters.Add(new StoredProcedureParameterItem("@OP_TOTAL_COUNT", opCount, System.Data.ParameterDirection.Output));
            return spRequest;
        }
    }
}

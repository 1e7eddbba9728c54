/*
 * Returns a page of the customer's reviews together with a total count, and prices the award
 * products that the reviews refer to. DoProcess loads a DataSet from a stored procedure that must
 * return at least two tables. The first row of table 0 supplies TOTAL_COUNT, and each row of table
 * 1 becomes a CustomerReviewItem. After all items exist, UpdatePriceInfo asks the application
 * cache for prices of their distinct award products in one call and copies each price onto every
 * item with that product id.
 */
using System;
using System.Data;
using System.Data.Common;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Linq;
using System.Text;
using CALNENIX;
using CALNENIX.API;
using CALNENIX.Enumerations;
using CALNENIX.BusinessRuleEngine;
using CALNENIX.Shared.SecurityObjects;
using CALNENIX.DataAccess;
using CALNENIX.Interfaces;
using CALNENIX.SqlObjects;
using CALNENIX.API.Core;
using Milerel.DataServices.Common.Models;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.DataServices.Common.Attributes;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.ShoppingCart;
using Milerel.Persistence;
using Milerel.DataServices.Common.Helpers;

using Milerel.DataServices.EF.Model.OBNORA.DataModel;

using CALNENIX.API.WebInfo;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// This service operation is to retrieve customer reviews.
    /// </summary>
    internal class GetCustomerReviews : IServiceOperationManager
    {
        #region Service

        /// <summary>
        /// This is a service operation manager for get Customer Reviews Service
        /// </summary>
        /// <param name="provider"></param>
        /// <param name="entity"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // The cast throws InvalidCastException if the entity passed in is not a
            // GetCustomerReviewsInput.
            GetCustomerReviewsInput input = (GetCustomerReviewsInput)entity;
            GetCustomerReviewsOutput output = new GetCustomerReviewsOutput();

            // The DataSet is checked for at least two tables before it comes back, and both later
            // steps index into it by position.
            var dataSet = LoadReviewsFromDatabase(input);
            
            // The total count comes from its own result table, separate from the rows of the
            // current page.
            output.TotalCount = GetTotalCount(dataSet);
            output.ReviewItems = CreateReviewItems(dataSet, input);

            return output;
        }

        #endregion Service

        #region Implementation
        
        /// <summary>
        /// Searches the review in the database and returns the dataset.
        /// </summary>
        /// <param name="input">Input</param>
        /// <returns>Dataset</returns>
        private DataSet LoadReviewsFromDatabase(GetCustomerReviewsInput input)
        {
            // ProductHelpers.OrgId is passed for both ip_org_id and ip_org_unit_id. PageNumber and
            // PageSize are always sent, while the three optional filters are added only when their
            // value is not null.
            var request = new StoredProcedureRequest("usp_WEB_GetCustomerReviews")
                .AddInputParam("ip_org_id", ProductHelpers.OrgId)
                .AddInputParam("ip_org_unit_id", ProductHelpers.OrgId)
                .AddInputParam("ip_master_customer_id", input.MasterCustomerId)
                .AddInputParam("ip_sub_customer_id", input.SubCustomerId)
                .AddInputParam("ip_page_number", input.PageNumber)
                .AddInputParam("ip_page_size", input.PageSize)
                .AddInputParamIfNotNull("ip_open_only", input.OpenReviewsOnly.ToYesNoValue())
                .AddInputParamIfNotNull("ip_closed_only", input.ClosedReviewsOnly.ToYesNoValue())
                .AddInputParamIfNotNull("ip_sort_keyword", input.SortKeyword);

            var result = Global.App.Execute(request);

            // Fewer than two tables is handled like a failed call, because table 0 and table 1 are
            // both read by index afterwards.
            if (!result.Success || result.DataSet.Tables.Count < 2)
            {
                ProductHelpers.ThrowFriendlyMessage(result, "GetCustomerReviews");
            }

            return result.DataSet;
        }
        
        /// <summary>
        /// Creates the review items from the dataset.
        /// </summary>
        /// <param name="dataSet">The database result</param>
        /// <param name="input">Input</param>
        /// <returns>The review items</returns>
        private EntityCollection<CustomerReviewItem> CreateReviewItems(DataSet dataSet, GetCustomerReviewsInput input)
        {
            var items = new EntityCollection<CustomerReviewItem>();
            // Items are added in the order of the rows in table 1, which keeps the page order the
            // procedure returns.
            var rows = dataSet.Tables[1].Rows;

            foreach (DataRow row in rows)
            {
                items.Add(CreateReviewItem(row));
            }
            
            // Pricing runs only after every item is built, so the cache is queried once for all
            // products on the page and not once per row.
            UpdatePriceInfo(items, input);

            return items;
        }
        
        /// <summary>
        /// Creates a single review item from a database row.
        /// </summary>
        /// <param name="row">Item</param>
        /// <returns>Business enitiy</returns>
        private CustomerReviewItem CreateReviewItem(DataRow row)
        {
            // Maps one row by column name. The review, nominee and award fields are copied as they
            // are, and the nomination fee and currency are left for UpdatePriceInfo.
            return new CustomerReviewItem
            {
                ReviewId = row.GetValue<long>("REVIEW_ID"),
                ReviewStageCode = row.GetString("REVIEW_STAGE_CODE"),
                ReviewStageDescription = row.GetString("REVIEW_STAGE_DESCR"),
                ReviewStatusCode = row.GetString("REVIEW_STATUS_CODE"),
                ReviewStatusDescription = row.GetString("REVIEW_STATUS_DESCR"),
                ReviewAverageScore = row.GetValue<decimal>("REVIEW_AVERAGE_SCORE"),
                ReviewMedianScore = row.GetValue<decimal>("REVIEW_MEDIAN_SCORE"),
                ReviewDueDate = row.GetValue<DateTime>("REVIEW_DUE_DATE"),
                ReviewDate = row.GetValue<DateTime>("REVIEW_DATE"),
                ReviewProcessBeginDate = row.GetValue<DateTime>("REVIEW_PROCESS_BEGIN_DATE"),
                ReviewProcessEndDate = row.GetValue<DateTime>("REVIEW_PROCESS_END_DATE"),
                NomineeLastFirstName = row.GetString("NOMINEE_LAST_FIRST_NAME"),
                AwardName = row.GetString("AWARD_NAME"),
                AwardDescription = row.GetString("AWARD_DESCRIPTION"),
                AwardDecisionDate = row.GetValue<DateTime>("AWARD_DECISION_DATE"),
                AwardDate = row.GetValue<DateTime>("AWARD_DATE"),
                AwardNominationEndDate = row.GetValue<DateTime>("AWARD_NOMINATION_END_DATE"),
                AwardProductId = row.GetValue<long>("AWARD_PRODUCT_ID"),
            };
        }
        
        /// <summary>
        /// Gets the total count of reviews.
        /// </summary>
        /// <param name="dataSet">Dataset</param>
        /// <returns>Total count</returns>
        private int? GetTotalCount(DataSet dataSet)
        {
            // Expects table 0 to have at least one row carrying a TOTAL_COUNT column.
            return dataSet.Tables[0].Rows[0].GetValue<int>("TOTAL_COUNT");
        }
        
        /// <summary>
        /// Updates the review items with price information if possible.
        /// </summary>
        /// <param name="reviewItems">Review items to update</param>
        /// <param name="input">Input</param>
        private void UpdatePriceInfo(
            EntityCollection<CustomerReviewItem> reviewItems,
            GetCustomerReviewsInput input)
        {
            // RateStructuresString must not be null. It is trimmed at both ends and split on
            // commas with empty entries dropped, so "LIST,,MEMBER " becomes ["LIST", "MEMBER"].
            // Spaces next to inner commas are kept.
            var rateStructures = input.RateStructuresString.Trim().Split(
                new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
            
            // Items without an award product are skipped, and duplicate ids collapse, so products
            // 7, 7 and 9 become ["7", "9"].
            var productIds = reviewItems
                .Where(item => item.AwardProductId.HasValue)
                .Select(item => item.AwardProductId.ToString())
                .Distinct()
                .ToArray();

            // With no award products on the page, the cache lookup is skipped and the items keep
            // no fee or currency.
            if (productIds.Length == 0)
            {
                return;
            }

            // Passes the requested currency, the base currency and the list and member rate
            // structures to the cache, which returns web products with prices.
            var priceInfoProducts = CALNENIX.API.CachedApplicationData.ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(
                productIds,
                rateStructures,
                input.CurrencyCode,
                ProductHelpers.BaseCurrency,
                ProductHelpers.ListRateStructure,
                ProductHelpers.MemberRateStructure);

            foreach (ITmarWebProductView productInfo in priceInfoProducts)
            {
                long productId = productInfo.ProductId;
                // Several reviews can share one award product, so every item with a matching id is
                // updated, not only the first.
                var products = reviewItems.Where(item =>
                {
                    long? itemProductId = item.AwardProductId;
                    return itemProductId == productId && itemProductId != null;
                });

                foreach (CustomerReviewItem product in products)
                {
                    // YourPrice from the cache becomes the nomination fee. Items whose product is
                    // not returned keep an unset fee and currency.
                    product.AwardNominationFee = productInfo.YourPrice;
                    product.CurrencyCode = input.CurrencyCode;
                }
            }
        }
        
        #endregion Implementation
    }
}

/*
 * Builds a page of a customer's reviews with award pricing attached. DoProcess casts the entity to
 * GetCustomerReviewsInput, calls usp_WEB_GetCustomerReviews once and fills a
 * GetCustomerReviewsOutput. The returned DataSet carries the total count in its first table and
 * one row per review in its second. CreateReviewItem maps each of those rows to a
 * CustomerReviewItem. UpdatePriceInfo then fetches prices for the distinct award products from the
 * application data cache and stamps each product's YourPrice and the requested currency onto every
 * review that references that product.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using CALNENIX.API.Base;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetCustomerReviews : IServiceOperationManager
    {
        /// <summary>
        /// The count and the items both read the same DataSet from the single database call.
        /// Pricing happens inside CreateReviewItems, so the returned items are already priced.
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetCustomerReviewsInput)entity;

            var output = new GetCustomerReviewsOutput();

            var databaseResult = LoadReviewsFromDatabase(input);

            output.TotalCount = GetTotalCount(databaseResult);

            output.ReviewItems = CreateReviewItems(databaseResult, input);

            return output;
        }

        private DataSet LoadReviewsFromDatabase(GetCustomerReviewsInput input)
        {
            // The open and closed flags are sent on every call through ToYesNoValue. The
            // sub-customer, paging and sort keyword are added only when they hold a value.
            var request = new StoredProcedureRequest("usp_WEB_GetCustomerReviews")
                .AddInputParam("ip_org_id", ProductHelpers.OrgId)
                .AddInputParam("ip_org_unit_id", ProductHelpers.OrgId)
                .AddInputParam("ip_master_customer_id", input.MasterCustomerId)
                .AddInputParamIfNotNull("ip_sub_customer_id", input.SubCustomerId)
                .AddInputParamIfNotNull("ip_page_number", input.PageNumber)
                .AddInputParamIfNotNull("ip_page_size", input.PageSize)
                .AddInputParam("ip_open_only", input.OpenReviewsOnly.ToYesNoValue())
                .AddInputParam("ip_closed_only", input.ClosedReviewsOnly.ToYesNoValue())
                .AddInputParamIfNotNull("ip_sort_keyword", input.SortKeyword);

            var queryResult = CALNENIX.Global.App.Execute(request);

            // A failed call, or one returning fewer than two tables, goes to ThrowFriendlyMessage
            // with the operation name, because later steps index tables 0 and 1 directly.
            if (!queryResult.Success || queryResult.DataSet.Tables.Count < 2)
            {
                ProductHelpers.ThrowFriendlyMessage(queryResult, "GetCustomerReviews");
            }

            return queryResult.DataSet;
        }

        private EntityCollection<CustomerReviewItem> CreateReviewItems(DataSet dataSet, GetCustomerReviewsInput input)
        {
            var reviewItems = new EntityCollection<CustomerReviewItem>();
            
            var reviewRows = dataSet.Tables[1].Rows;
            foreach (DataRow row in reviewRows)
            {
                reviewItems.Add(CreateReviewItem(row));
            }

            UpdatePriceInfo(reviewItems, input);

            return reviewItems;
        }

        private CustomerReviewItem CreateReviewItem(DataRow row)
        {
            // Each column is read by name from one row of the second table: scores as decimal, ids
            // as long, dates as DateTime and codes and names as strings.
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

        private int? GetTotalCount(DataSet dataSet)
        {
            // The count comes from its own table, row 0, and does not depend on how many review
            // rows table 1 holds.
            return dataSet.Tables[0].Rows[0].GetValue<int>("TOTAL_COUNT");
        }

        private void UpdatePriceInfo(EntityCollection<CustomerReviewItem> reviewItems, GetCustomerReviewsInput input)
        {
	        // Trim removes outer whitespace before the split on commas. So " A,B " gives A and B,
	        // and an empty string gives an empty array.
	        var listRateStructure = input.RateStructuresString.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
	        var sets = reviewItems
		        .Where(item => item.AwardProductId.HasValue)
		        .Select(item => item.AwardProductId.ToString())
		        .Distinct()
		        .ToArray();

            // When no review has an award product, the cache call is skipped rather than run with
            // an empty id list.
            if (sets.Length == 0)
            {
                return;
            }

            // Passes the requested currency together with ProductHelpers' base currency and its
            // list and member rate structures. Each returned view supplies the ProductId and
            // YourPrice used below.
            var webProductInfoList = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(
		        sets,
		        listRateStructure,
		        input.CurrencyCode,
		        ProductHelpers.BaseCurrency,
		        ProductHelpers.ListRateStructure,
		        ProductHelpers.MemberRateStructure);

	        foreach (CALNENIX.API.WebInfo.ITmarWebProductView webProductInfo in webProductInfoList)
	        {
		        var productId = webProductInfo.ProductId;
		        // Several reviews can point at one award product, and each of them receives this
		        // view's price.
		        var reviewItemProducts = reviewItems
			        .Where(item => item.AwardProductId == productId);

		        foreach (var reviewItem in reviewItemProducts)
		        {
					reviewItem.AwardNominationFee = webProductInfo.YourPrice;
					reviewItem.CurrencyCode = input.CurrencyCode;
				}
	        }
        }

	}
}

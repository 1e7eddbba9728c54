/*
 * Returns one page of a customer's award nominations, each carrying its award's price. DoProcess
 * casts the entity to GetCustomerNominationsInput and calls usp_WEB_GetCustomerNominations once.
 * The DataSet that comes back is expected to hold a count table at index 0 and nomination rows at
 * index 1. GetTotalCount reads the count table, and CreateNominationItems turns each row into a
 * CustomerNominationItem. Only after every item exists does UpdatePriceInfo fetch prices for the
 * distinct award products from the application data cache and copy them onto the items.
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
    /// <summary>
    /// Holds no fields, so each DoProcess call depends only on its arguments and on the shared
    /// ProductHelpers settings.
    /// </summary>
    internal class GetCustomerNominations : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            // This is a direct cast, so an entity of any other type raises InvalidCastException
            // before the database is touched.
            var input = (GetCustomerNominationsInput)entity;

            var output = new GetCustomerNominationsOutput();

            var databaseResult = LoadNominationsFromDatabase(input);

            output.TotalCount = GetTotalCount(databaseResult);

            output.NominationItems = CreateNominationItems(databaseResult, input);

            return output;
        }

        private DataSet LoadNominationsFromDatabase(GetCustomerNominationsInput input)
        {
            // Optional filters added through AddInputParamIfNotNull are left out of the request
            // when null. The master customer id and both yes/no flags are always sent.
            var request = new StoredProcedureRequest("usp_WEB_GetCustomerNominations")
                .AddInputParam("ip_org_id", ProductHelpers.OrgId)
                .AddInputParam("ip_org_unit_id", ProductHelpers.OrgId)
                .AddInputParam("ip_master_customer_id", input.MasterCustomerId)
                .AddInputParamIfNotNull("ip_sub_customer_id", input.SubCustomerId)
                .AddInputParamIfNotNull("ip_page_number", input.PageNumber)
                .AddInputParamIfNotNull("ip_page_size", input.PageSize)
                .AddInputParam("ip_open_only", input.OpenNominationsOnly.ToYesNoValue())
                .AddInputParam("ip_closed_only", input.ClosedNominationsOnly.ToYesNoValue())
                .AddInputParamIfNotNull("ip_sort_keyword", input.SortKeyword);

            var queryResult = CALNENIX.Global.App.Execute(request);

            // Later steps index table 0 for the count and table 1 for the rows, and both depend on
            // this check for at least two tables.
            if (!queryResult.Success || queryResult.DataSet.Tables.Count < 2)
            {
                ProductHelpers.ThrowFriendlyMessage(queryResult, "GetCustomerNominations");
            }

            return queryResult.DataSet;
        }

        private EntityCollection<CustomerNominationItem> CreateNominationItems(DataSet dataSet, GetCustomerNominationsInput input)
        {
            var nominationItems = new EntityCollection<CustomerNominationItem>();

            var nominationRows = dataSet.Tables[1].Rows;
            foreach (DataRow row in nominationRows)
            {
                nominationItems.Add(CreateNominationItem(row));
            }

            // Pricing runs once over the whole page, so each award product is looked up a single
            // time however many nominations share it.
            UpdatePriceInfo(nominationItems, input);

            return nominationItems;
        }

        private CustomerNominationItem CreateNominationItem(DataRow row)
        {
            return new CustomerNominationItem
            {
                NominationId = row.GetValue<long>("NOMINATION_ID"),
                NomineeLastFirstName = row.GetString("NOMINEE_LAST_FIRST_NAME"),
                NominationSubmissionDate = row.GetValue<DateTime>("NOMINATION_SUBMISSION_DATE"),
                NominationStatusCode = row.GetString("NOMINATION_STATUS_CODE"),
                NominationStatusDescription = row.GetString("NOMINATION_STATUS_DESCR"),
                AwardName = row.GetString("AWARD_NAME"),
                AwardId = row.GetValue<long>("AWARD_ID"),
                AwardDescription = row.GetString("AWARD_DESCRIPTION"),
                AwardNominationEndDate = row.GetValue<DateTime>("AWARD_NOMINATION_END_DATE"),
                AwardDecisionDate = row.GetValue<DateTime>("AWARD_DECISION_DATE"),
                AwardDate = row.GetValue<DateTime>("AWARD_DATE"),
                AwardProductId = row.GetValue<long>("AWARD_PRODUCT_ID"),
            };
        }

        private int? GetTotalCount(DataSet dataSet)
        {
            return dataSet.Tables[0].Rows[0].GetValue<int>("TOTAL_COUNT");
        }

        private void UpdatePriceInfo(EntityCollection<CustomerNominationItem> nominationItems, GetCustomerNominationsInput input)
        {
	        // The string is split on commas, and RemoveEmptyEntries drops the blanks, so "A,,B"
	        // yields two entries, A and B.
	        var listRateStructure = input.RateStructuresString.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
	        // Items without an award product are skipped, so product ids 7, 7 and 9 become the
	        // strings "7" and "9".
	        var sets = nominationItems
		        .Where(item => item.AwardProductId.HasValue)
		        .Select(item => item.AwardProductId.ToString())
		        .Distinct()
		        .ToArray();

	        // With no products there is nothing to look up, and every item keeps the fee and
	        // currency it was created with.
	        if (sets.Length == 0)
	        {
		        return;
	        }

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
		        // Every item sharing this product id gets the same price and the currency from the
		        // input. Items whose product the cache does not return stay unpriced.
		        var reviewItemProducts = nominationItems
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

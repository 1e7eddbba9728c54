/*
 * Runs usp_WEB_GetCustomerNominations for one customer with optional paging, filtering and
 * sorting. It expects two result tables: the first holds the total count and the second holds one
 * row per nomination. Each row becomes a CustomerNominationItem. UpdatePriceInfo then fills in
 * award nomination fees from cached web product prices. The steps run in order: load, count, build
 * items, price.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using Milerel.Persistence;
    using System;
    using System.Data;
    using System.Data.Objects.DataClasses;
    using System.Linq;
    using CALNENIX.API.CachedApplicationData;
    using CALNENIX.API.WebInfo;
    using CALNENIX.SqlObjects;
    using StoredProcedureRequest = CALNENIX.SqlObjects.StoredProcedureRequest;

    internal class GetCustomerNominations : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            var input = (GetCustomerNominationsInput)entity;
            var output = new GetCustomerNominationsOutput();

            // A failed call or a result with fewer than two tables is handled inside the loader
            // before either table is read.
            var dataSet = LoadNominationsFromDatabase(input);

            output.TotalCount = GetTotalCount(dataSet);
            output.NominationItems = CreateNominationItems(dataSet, input);

            return output;
        }

        /// <summary>
        /// Organisation and unit come from ProductHelpers. Sub customer id, page number, page size
        /// and sort keyword are added only when not null. The open and closed flags are always sent
        /// as yes/no values.
        /// </summary>
        private DataSet LoadNominationsFromDatabase(GetCustomerNominationsInput input)
        {
            // Create the stored procedure request
            IStoredProcedureRequest sp = new StoredProcedureRequest("usp_WEB_GetCustomerNominations")
                .AddInputParam("ip_org_id", ProductHelpers.OrgId)
                .AddInputParam("ip_org_unit_id", ProductHelpers.OrgUnitId)
                .AddInputParam("ip_master_customer_id", input.MasterCustomerId)
                .AddInputParamIfNotNull("ip_sub_customer_id", input.SubCustomerId)
                .AddInputParamIfNotNull("ip_page_number", input.PageNumber)
                .AddInputParamIfNotNull("ip_page_size", input.PageSize)
                .AddInputParam("ip_open_only", input.OpenNominationsOnly.ToYesNoValue())
                .AddInputParam("ip_closed_only", input.ClosedNominationsOnly.ToYesNoValue())
                .AddInputParamIfNotNull("ip_sort_keyword", input.SortKeyword);

            // Execute the stored procedure and ensure dataset contains all necessary items
            var result = CALNENIX.Global.App.Execute(sp);
            // Both tables are required, so a successful call that returns a single table is
            // treated like a failure.
            if (!result.Success || result.DataSet.Tables.Count < 2)
            {
                // The whole result is handed over so the helper can build its message from it.
                ProductHelpers.ThrowFriendlyMessage(result, "GetCustomerNominations");
            }

            return result.DataSet;
        }

        private EntityCollection<CustomerNominationItem> CreateNominationItems(DataSet dataSet, GetCustomerNominationsInput input)
        {
            EntityCollection<CustomerNominationItem> result = new EntityCollection<CustomerNominationItem>();

            // Table 1 holds the nominations. An empty table gives an empty collection, and pricing
            // then returns early.
            DataRowCollection rows = dataSet.Tables[1].Rows;
            foreach (DataRow row in rows)
            {
                result.Add(CreateNominationItem(row));
            }

            // Pricing runs only after every row has been converted, so the product ids can be
            // gathered and de-duplicated in one pass.
            UpdatePriceInfo(result, input);

            return result;
        }

        /// <summary>
        /// Each property reads one named column through the row extension methods, and every column
        /// named here must exist in table 1.
        /// </summary>
        private CustomerNominationItem CreateNominationItem(DataRow row)
        {
            var item = new CustomerNominationItem();

            item.NominationId = row.GetValue<long>("NOMINATION_ID");
            item.NomineeLastFirstName = row.GetString("NOMINEE_LAST_FIRST_NAME");
            item.NominationSubmissionDate = row.GetValue<DateTime>("NOMINATION_SUBMISSION_DATE");
            item.NominationStatusCode = row.GetString("NOMINATION_STATUS_CODE");
            item.NominationStatusDescription = row.GetString("NOMINATION_STATUS_DESCR");
            item.AwardName = row.GetString("AWARD_NAME");
            item.AwardId = row.GetValue<long>("AWARD_ID");
            item.AwardDescription = row.GetString("AWARD_DESCRIPTION");
            item.AwardNominationEndDate = row.GetValue<DateTime>("AWARD_NOMINATION_END_DATE");
            item.AwardDecisionDate = row.GetValue<DateTime>("AWARD_DECISION_DATE");
            item.AwardDate = row.GetValue<DateTime>("AWARD_DATE");
            item.AwardProductId = row.GetValue<long>("AWARD_PRODUCT_ID");

            return item;
        }

        private int? GetTotalCount(DataSet dataSet)
        {
            // Expects at least one row in table 0, which carries TOTAL_COUNT.
            DataRow row = dataSet.Tables[0].Rows[0];
            int? result = row.GetValue<int>("TOTAL_COUNT");
            return result;
        }

        /// <summary>
        /// Sets AwardNominationFee and CurrencyCode on each item whose award product appears in the
        /// cached price list. Items with no product id, or with a product missing from the cache,
        /// keep their defaults.
        /// </summary>
        private void UpdatePriceInfo(EntityCollection<CustomerNominationItem> nominationItems, GetCustomerNominationsInput input)
        {
            // Example: "LIST,MEMBER," becomes LIST and MEMBER. The empty entry after the final
            // comma is dropped.
            string[] rateStructures = input.RateStructuresString.Trim().Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

            // Example: award product ids 5, 5 and none give the single id "5".
            string[] productIds = nominationItems
                .Where(item => item.AwardProductId.HasValue)
                .Select(item => item.AwardProductId.ToString())
                .Distinct()
                .ToArray();

            // With no product ids there is nothing to price, and the cache is not queried.
            if (productIds.Length == 0)
            {
                return;
            }

            // The list and member rate structures and the base currency are passed along with the
            // requested currency.
            var productsWithPrice = ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(productIds, rateStructures, input.CurrencyCode,
                ProductHelpers.BaseCurrency, ProductHelpers.ListRateStructure, ProductHelpers.MemberRateStructure);

            foreach (ITmarWebProductView tmar in productsWithPrice)
            {
                var productId = tmar.ProductId;
                // Several nominations can share one award product, and each of them gets the same
                // price.
                var items = nominationItems.Where(item => item.AwardProductId == productId && item.AwardProductId != null);
                foreach (CustomerNominationItem nominationItem in items)
                {
                    // The fee is the cached YourPrice. The currency recorded on the item is the
                    // one requested, not one read from the product.
                    nominationItem.AwardNominationFee = tmar.YourPrice;
                    nominationItem.CurrencyCode = input.CurrencyCode;
                }
            }
        }
    }
}

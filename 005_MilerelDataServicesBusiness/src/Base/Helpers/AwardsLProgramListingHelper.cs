/*
 * Builds the list of award programs for a request: one stored-procedure call returns the program
 * rows, each row is mapped to an AwardsProgramListingItem, and the finished collection is then
 * given prices taken from the cached product data. Pricing runs only after every row has been
 * mapped, because it groups items by AwardProductId across the whole collection. The organisation
 * and unit come from ProductHelpers, while every filter, the rate structures and the currency come
 * from the single input object passed down to each step.
 */
using System;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using CALNENIX.SqlObjects;
using CALNENIX.Enumerations;
using CALNENIX.API.WebInfo;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public class AwardsLProgramListingHelper
    {
        static Logger _logger = LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Returns a new collection on each call; items with no matching product in the price cache
        /// are still returned, just without their price fields set.
        /// </summary>
        public EntityCollection<AwardsProgramListingItem> GetAwardsProgramListingItems(GetAwardsProgramListingInput input)
        {
            var awardsProgramListingItems = new EntityCollection<AwardsProgramListingItem>();

            var rows = LoadAwardsProgramsFromDatabase(input);

            _logger.Debug("Converting output from DB to AwardsProgramListingItem DTOs.");
            foreach (DataRow row in rows)
            {
                var awardsProgramListingItem = CreateAwardsProgramListingItem(row);
                awardsProgramListingItems.Add(awardsProgramListingItem);
            }

            // Must follow the mapping loop: it reads AwardProductId from every item already in the
            // collection and writes prices back into those same objects.
            UpdatePriceInfo(awardsProgramListingItems, input);

            return awardsProgramListingItems;
        }

        private DataRowCollection LoadAwardsProgramsFromDatabase(GetAwardsProgramListingInput input)
        {
            _logger.Debug("Loading award programs information from DB using usp_WEB_GetAwardsListing");

            var storedProceduce = new StoredProcedureRequest("usp_WEB_GetAwardsListing");

            // Organisation and unit ids are always passed; every other value, including the bypass
            // flag converted to its yes/no form, goes through AddInputParamIfNotNull.
            storedProceduce
                .AddInputParam("ip_org_id", ProductHelpers.OrgId)
                .AddInputParam("ip_org_unit_id", ProductHelpers.OrgUnitId)
                .AddInputParamIfNotNull("ip_award_id", input.AwardId)
                .AddInputParamIfNotNull("ip_program_type_code", input.ProgramTypeCode)
                .AddInputParamIfNotNull("ip_program_category_code", input.ProgramCategoryCode)
                .AddInputParamIfNotNull("ip_program_category_subcode", input.ProgramCategorySubcode)
                .AddInputParamIfNotNull("ip_program_type_code_filter", input.ProgramTypeCodeFilter)
                .AddInputParamIfNotNull("ip_program_category_code_filter", input.ProgramCategoryCodeFilter)
                .AddInputParamIfNotNull("ip_program_category_subcode_filter", input.ProgramCategorySubcodeFilter)
                .AddInputParamIfNotNull("ip_award_code_filter", input.AwardCodeFilter)
                .AddInputParamIfNotNull("ip_bypass_validation", input.BypassValidation.ToYesNoValue());

            var result = CALNENIX.Global.App.Execute(storedProceduce);

            // A failed call and a call that produced no tables are handled alike; on success only
            // the first table is read, so any further result sets are ignored.
            if (!result.Success || result.DataSet.Tables.Count == 0)
            {
                ProductHelpers.ThrowFriendlyMessage(result, "GetAwardsProgramListing");
                // Reached only if ThrowFriendlyMessage returns without throwing; the caller then
                // gets null in place of rows.
                return null;
            }

            return result.DataSet.Tables[0].Rows;
        }

        /// <summary>
        /// Maps one row to one item by column name; price and currency fields are left for
        /// UpdatePriceInfo.
        /// </summary>
        private AwardsProgramListingItem CreateAwardsProgramListingItem(DataRow row)
        {
            var listingItem = new AwardsProgramListingItem
            {
                AwardId = row.GetValue<long>("AWARD_ID"),
                AwardProductId = row.GetValue<long>("AWARD_PRODUCT_ID"),
                AwardCode = row.GetString("AWARD_CODE"),
                AwardName = row.GetString("AWARD_NAME"),
                ProgramTypeCode = row.GetString("PROGRAM_TYPE_CODE"),
                ProgramCategoryCode = row.GetString("PROGRAM_CATEGORY_CODE"),
                ProgramCategorySubcode = row.GetString("PROGRAM_CATEGORY_SUBCODE"),
                AwardDescription = row.GetString("AWARD_DESCRIPTION"),
                AwardShortDescription = row.GetString("AWARD_SHORT_DESCR"),
                ConditionHeader = row.GetString("CONDITION_HEADER"),
                MaxNomineesCount = row.GetValue<int>("MAX_NOMINEES_COUNT"),
                NomineesCount = row.GetValue<int>("NOMINEES_COUNT"),
                NominationBeginDate = row.GetValue<DateTime>("NOMINATION_BEGIN_DATE"),
                NominationEndDate = row.GetValue<DateTime>("NOMINATION_END_DATE"),
                NextNominationBeginDate = row.GetValue<DateTime>("NEXT_NOMINATION_BEGIN_DATE"),
                PaymentRequired = row.GetYesNoValue("PAYMENT_REQUIRED_FLAG"),
                CanSelfNominate = row.GetYesNoValue("CAN_SELF_NOMINATE_FLAG"),
                MustBeMember = row.GetYesNoValue("NOMINEE_MUST_BE_MEMBER_FLAG"),
                UsePointOfContact = row.GetYesNoValue("USE_POINT_OF_CONTACT_FLAG"),
                AttachmentsRequired = row.GetYesNoValue("ATTACHMENTS_REQUIRED_FLAG"),
                QuestionsRequired = row.GetYesNoValue("QUESTIONS_REQUIRED_FLAG"),
                NominatorInstructions = row.GetString("NOMINATOR_INSTRUCTIONS"),
                NominatorDraftInstructions = row.GetString("NOMINATOR_DRAFT_INSTRUCTIONS"),
                WinnerTypeCode = row.GetString("AWARD_WINNER_TYPE_CODE"),
                AwardLongDescription = row.GetString("AWARD_LONG_DESCR"),
                ImageResourceId = row.GetValue<long>("IMAGE_RESOURCE_ID"),
                ImageFileName = row.GetString("IMAGE_FILE_NAME"),
                ImageSubFolder = row.GetString("IMAGE_SUBFOLDER"),
                ImageDescription = row.GetString("IMAGE_DESCRIPTION"),
            };

            return listingItem;
        }

        private void UpdatePriceInfo(EntityCollection<AwardsProgramListingItem> listingItems, GetAwardsProgramListingInput input)
        {
            _logger.Debug("Updating pricing info for items...");
            // Trims only the whole string before splitting, so "A,,B," gives ["A", "B"] but "A, B"
            // keeps the leading space in " B"; a null RateStructuresString makes Trim throw.
            var rateStructureArray = input.RateStructuresString.Trim().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

            // Ids are compared as strings so duplicates collapse: three items with product 12 and
            // one with product 40 yield ["12", "40"]. Items with no product id are skipped and get
            // no price.
            var distinctProductIds = listingItems
                .Where(item => item.AwardProductId.HasValue)
                .Select(item => item.AwardProductId.ToString())
                .Distinct()
                .ToArray();

            // Returning here avoids a cache lookup with an empty id list, for example when the
            // procedure returned no rows.
            if (distinctProductIds.Length == 0)
            {
                _logger.Debug("No product ids found for listingItems – done updating pricing info.");
                return;
            }

            _logger.Debug("Getting products pricing information from ApplicationDataCache.");
            var products = CALNENIX.API.CachedApplicationData.ApplicationDataCache.GetWebEnabledProductsWithPriceFromCache(
                distinctProductIds,
                rateStructureArray,
                input.CurrencyCode,
                ProductHelpers.BaseCurrency,
                ProductHelpers.ListRateStructure,
                ProductHelpers.MemberRateStructure);

            foreach (ITmarWebProductView product in products)
            {
                var productId = product.ProductId;
                // Re-scans the whole collection for each returned product, so several items
                // sharing one product all receive the same prices.
                var items = listingItems
                    .Where(item => item.AwardProductId == productId);

                foreach (var item in items)
                {
                    item.ListPrice = product.ListPrice;
                    item.ListComparisonPrice = product.ListComparisonPrice;
                    item.MemberPrice = product.MemberPrice;
                    item.MemberComparisonPrice = product.MemberComparisonPrice;
                    item.YourPrice = product.YourPrice;
                    item.YourComparisonPrice = product.YourComparisonPrice;
                    item.MembersOnlyFlag = product.MembersOnlyFlag;
                    // The currency is taken from the request, not from the product, and is set
                    // only on items that matched a returned product.
                    item.CurrencyCode = input.CurrencyCode;
                }
            }

            _logger.Debug("Done updating prices for products.");
        }
    }
}

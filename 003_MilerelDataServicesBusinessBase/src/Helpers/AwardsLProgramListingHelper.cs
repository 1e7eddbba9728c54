/*
 * Builds a list of award program listing items by running the usp_WEB_GetAwardsListing stored
 * procedure, turning each row of its first result table into an item, and then filling in prices
 * from cached web product data. GetAwardsProgramListingItems drives the steps in order: load the
 * rows, convert each row, then price the whole collection in one pass. Pricing has to come after
 * conversion because it matches items by their AwardProductId. A failed or empty database call is
 * passed to ProductHelpers.ThrowFriendlyMessage.
 */
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects.DataClasses;
using System.Linq;
using CALNENIX.API;
using CALNENIX.API.WebInfo;
using static CALNENIX.Global;
using CALNENIX.SqlObjects;

namespace Milerel.DataServices.Business.Base.Helpers
{
  public class AwardsLProgramListingHelper
  {
    /// <summary>
    /// Static logger shared by every instance and used here only for debug tracing of each stage.
    /// </summary>
    private static Logger _logger = LogManager.GetCurrentClassLogger();

    /// <summary>
    /// Items keep the row order the procedure returns. An item whose product id is null or has no
    /// matching cached product view gets no price or currency fields assigned by this helper.
    /// </summary>
    public EntityCollection<AwardsProgramListingItem> GetAwardsProgramListingItems(GetAwardsProgramListingInput input)
    {
      EntityCollection<AwardsProgramListingItem> entityCollection = new EntityCollection<AwardsProgramListingItem>();
      DataRowCollection dataRowCollection = this.LoadAwardsProgramsFromDatabase(input);
      _logger.Debug("Converting output from DB to AwardsProgramListingItem DTOs.");
      foreach (DataRow row in (InternalDataCollectionBase) dataRowCollection)
      {
        AwardsProgramListingItem programListingItem = this.CreateAwardsProgramListingItem(row);
        entityCollection.Add(programListingItem);
      }
      // Runs once after every row is converted, so the product ids can be gathered into one
      // distinct set for a single cache lookup.
      this.UpdatePriceInfo(entityCollection, input);
      return entityCollection;
    }

    private DataRowCollection LoadAwardsProgramsFromDatabase(GetAwardsProgramListingInput input)
    {
      _logger.Debug("Loading award programs information from DB using usp_WEB_GetAwardsListing");
      // Org and org unit ids are always sent. Each other filter is added only when it is not null,
      // so an unset filter is left out of the call instead of being passed as null.
      // BypassValidation is converted to a yes/no value first.
      IQueryResult queryResult = CALNENIX.Global.App.Execute((IBaseRequest) new StoredProcedureRequest("usp_WEB_GetAwardsListing").AddInputParam("ip_org_id", ProductHelpers.OrgId).AddInputParam("ip_org_unit_id", ProductHelpers.OrgUnitId).AddInputParamIfNotNull("ip_award_id", input.AwardId).AddInputParamIfNotNull("ip_program_type_code", input.ProgramTypeCode).AddInputParamIfNotNull("ip_program_category_code", input.ProgramCategoryCode).AddInputParamIfNotNull("ip_program_category_subcode", input.ProgramCategorySubcode).AddInputParamIfNotNull("ip_program_type_code_filter", input.ProgramTypeCodeFilter).AddInputParamIfNotNull("ip_program_category_code_filter", input.ProgramCategoryCodeFilter).AddInputParamIfNotNull("ip_program_category_subcode_filter", input.ProgramCategorySubcodeFilter).AddInputParamIfNotNull("ip_award_code_filter", input.AwardCodeFilter).AddInputParamIfNotNull("ip_bypass_validation", input.BypassValidation.ToYesNoValue()), new object[0]);
      // A call that reports success but returns no tables is handled like a failure.
      if (!queryResult.Success || queryResult.DataSet.Tables.Count == 0)
      {
        ProductHelpers.ThrowFriendlyMessage(queryResult, "GetAwardsProgramListing");
        // Reached only if ThrowFriendlyMessage returns without throwing; the caller then receives
        // null.
        return null;
      }
      // Only the first result table is read, and any further tables are ignored.
      return queryResult.DataSet.Tables[0].Rows;
    }

    private AwardsProgramListingItem CreateAwardsProgramListingItem(DataRow row)
    {
      // Columns are read by name. Each flag column goes through GetYesNoValue and is stored as a
      // nullable bool.
      AwardsProgramListingItem programListingItem = new AwardsProgramListingItem()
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
        PaymentRequired = new bool?(row.GetYesNoValue("PAYMENT_REQUIRED_FLAG")),
        CanSelfNominate = new bool?(row.GetYesNoValue("CAN_SELF_NOMINATE_FLAG")),
        MustBeMember = new bool?(row.GetYesNoValue("NOMINEE_MUST_BE_MEMBER_FLAG")),
        UsePointOfContact = new bool?(row.GetYesNoValue("USE_POINT_OF_CONTACT_FLAG")),
        AttachmentsRequired = new bool?(row.GetYesNoValue("ATTACHMENTS_REQUIRED_FLAG")),
        QuestionsRequired = new bool?(row.GetYesNoValue("QUESTIONS_REQUIRED_FLAG")),
        NominatorInstructions = row.GetString("NOMINATOR_INSTRUCTIONS"),
        NominatorDraftInstructions = row.GetString("NOMINATOR_DRAFT_INSTRUCTIONS"),
        WinnerTypeCode = row.GetString("AWARD_WINNER_TYPE_CODE")
      };
      programListingItem.AwardLongDescription = row.GetString("AWARD_LONG_DESCR");
      programListingItem.ImageResourceId = row.GetValue<long>("IMAGE_RESOURCE_ID");
      programListingItem.ImageFileName = row.GetString("IMAGE_FILE_NAME");
      programListingItem.ImageSubFolder = row.GetString("IMAGE_SUBFOLDER");
      programListingItem.ImageDescription = row.GetString("IMAGE_DESCRIPTION");
      return programListingItem;
    }

    private void UpdatePriceInfo(EntityCollection<AwardsProgramListingItem> listingItems, GetAwardsProgramListingInput input)
    {
      _logger.Debug("Updating pricing info for items...");
      // The comma-separated list is trimmed as a whole and empty entries are dropped, so
      // "LIST,MEMBER," gives ["LIST","MEMBER"]. Spaces inside the list are kept: " LIST, MEMBER"
      // gives "LIST" and " MEMBER".
      string[] rateStructures = input.RateStructuresString.Trim().Split(new char[1]{ ',' }, StringSplitOptions.RemoveEmptyEntries);
      // Items without a product id are skipped, and ids are deduplicated as strings, so two awards
      // sharing product 42 ask for it only once.
      string[] productIds = listingItems.Where<AwardsProgramListingItem>(item => item.AwardProductId.HasValue).Select<AwardsProgramListingItem, string>(item => item.AwardProductId.ToString()).Distinct<string>().ToArray<string>();
      if (productIds.Length == 0)
      {
        _logger.Debug("No product ids found for listingItems – done updating pricing info.");
      }
      else
      {
        _logger.Debug("Getting products pricing information from ApplicationDataCache.");
        // Passes the requested currency together with the base currency and the list and member
        // rate structures from ProductHelpers.
        ITmarWebProductViewList productViewList = CALNENIX.API.CachedApplicationData.ApplicationDataCache.get_GetWebEnabledProductsWithPriceFromCache(productIds, rateStructures, input.CurrencyCode, ProductHelpers.BaseCurrency, ProductHelpers.ListRateStructure, ProductHelpers.MemberRateStructure);
        foreach (ITmarWebProductView productView in (System.Collections.IEnumerable) productViewList)
        {
          long productId = productView.ProductId;
          // Each product view prices every item with the same product id. The HasValue check stops
          // an item with a null id from matching a product id of 0.
          foreach (AwardsProgramListingItem programListingItem in listingItems.Where<AwardsProgramListingItem>(item =>
          {
            long? awardProductId = item.AwardProductId;
            return awardProductId.GetValueOrDefault() == productId && awardProductId.HasValue;
          }))
          {
            programListingItem.ListPrice = new decimal?(productView.ListPrice);
            programListingItem.ListComparisonPrice = new decimal?(productView.ListComparisonPrice);
            programListingItem.MemberPrice = new decimal?(productView.MemberPrice);
            programListingItem.MemberComparisonPrice = new decimal?(productView.MemberComparisonPrice);
            programListingItem.YourPrice = new decimal?(productView.YourPrice);
            programListingItem.YourComparisonPrice = new decimal?(productView.YourComparisonPrice);
            programListingItem.MembersOnlyFlag = new bool?(productView.MembersOnlyFlag);
            // The currency comes from the input rather than from the product view and is set only
            // on items that received a price.
            programListingItem.CurrencyCode = input.CurrencyCode;
          }
        }
        _logger.Debug("Done updating prices for products.");
      }
    }
  }
}

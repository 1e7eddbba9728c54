namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    public partial class MilerelEntitiesOBNORA : global::System.Data.Objects.ObjectContext
    {
        #region ObjectSet AddToMethods
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AddShoppingCartItemAndQuestionnaireOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAddShoppingCartItemAndQuestionnaireOutputs(AddShoppingCartItemAndQuestionnaireOutput entity)
            {
                // The set name is resolved against the model only at run time, so this string must
                // match the EntitySet name exactly; a typo still compiles and then throws
                // InvalidOperationException on the first call.
                base.AddObject("AddShoppingCartItemAndQuestionnaireOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AddUpdateSocialEngagementDataInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAddUpdateSocialEngagementDataInputs(AddUpdateSocialEngagementDataInput entity)
            {
                // AddObject throws ArgumentNullException when entity is null; nothing is queued in
                // that case.
                base.AddObject("AddUpdateSocialEngagementDataInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AddWebShoppingCartItemOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAddWebShoppingCartItemOutputs(AddWebShoppingCartItemOutput entity)
            {
                // Related objects reachable from this entity that the context does not yet track
                // are added along with it, so one call can queue a whole graph.
                base.AddObject("AddWebShoppingCartItemOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AffiliateRosters EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAffiliateRosters(AffiliateRoster entity)
            {
                // The entity type must belong to the named set; passing a type mapped to another
                // set throws instead of being redirected.
                base.AddObject("AffiliateRosters", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AffiliateRosterInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAffiliateRosterInputs(AffiliateRosterInput entity)
            {
                // Adding an entity that this context already tracks in a non-Added state throws,
                // so a loaded record cannot be re-inserted this way.
                base.AddObject("AffiliateRosterInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationCodes EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationCodes(ApplicationCode entity)
            {
                // An entity tracked by one ObjectContext cannot be added to another until it is
                // detached from the first.
                base.AddObject("ApplicationCodes", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationCurrencies EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationCurrencies(ApplicationCurrency entity)
            {
                // Until SaveChanges, the new entity gets a temporary EntityKey, so several unsaved
                // entities of the same set can coexist.
                base.AddObject("ApplicationCurrencies", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationExchangeRates EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationExchangeRates(ApplicationExchangeRate entity)
            {
                // Store-generated keys on this entity are filled in only after SaveChanges
                // succeeds, not by this call.
                base.AddObject("ApplicationExchangeRates", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationOrganizations EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationOrganizations(ApplicationOrganization entity)
            {
                // A failed SaveChanges leaves this entity in the Added state, so a retry will try
                // the insert again.
                base.AddObject("ApplicationOrganizations", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationProductQuestions EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationProductQuestions(ApplicationProductQuestion entity)
            {
                base.AddObject("ApplicationProductQuestions", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationQuestionAnswers EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationQuestionAnswers(ApplicationQuestionAnswer entity)
            {
                base.AddObject("ApplicationQuestionAnswers", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationSubcodes EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationSubcodes(ApplicationSubcode entity)
            {
                base.AddObject("ApplicationSubcodes", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ApplicationTypes EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToApplicationTypes(ApplicationType entity)
            {
                base.AddObject("ApplicationTypes", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AuthorizeMilerelUserInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAuthorizeMilerelUserInputs(AuthorizeMilerelUserInput entity)
            {
                base.AddObject("AuthorizeMilerelUserInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AuthorizeMilerelUserOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAuthorizeMilerelUserOutputs(AuthorizeMilerelUserOutput entity)
            {
                base.AddObject("AuthorizeMilerelUserOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardCustomerActivitiesList EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardCustomerActivitiesList(AwardCustomerActivities entity)
            {
                // The set name ends in "List" rather than a plural of the type name; it must still
                // match the model exactly as written.
                base.AddObject("AwardCustomerActivitiesList", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardNominationReviewers EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardNominationReviewers(AwardNominationReviewer entity)
            {
                base.AddObject("AwardNominationReviewers", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardNominationReviewerViews EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardNominationReviewerViews(AwardNominationReviewerView entity)
            {
                base.AddObject("AwardNominationReviewerViews", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardNomineeDocuments EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardNomineeDocuments(AwardNomineeDocument entity)
            {
                base.AddObject("AwardNomineeDocuments", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardProgramConditions EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardProgramConditions(AwardProgramCondition entity)
            {
                base.AddObject("AwardProgramConditions", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardProgramDocuments EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardProgramDocuments(AwardProgramDocument entity)
            {
                base.AddObject("AwardProgramDocuments", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardProgramSponsors EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardProgramSponsors(AwardProgramSponsor entity)
            {
                base.AddObject("AwardProgramSponsors", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardReviews EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardReviews(AwardReview entity)
            {
                base.AddObject("AwardReviews", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardReviewViews EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardReviewViews(AwardReviewView entity)
            {
                base.AddObject("AwardReviewViews", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardScoringAnswers EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardScoringAnswers(AwardScoringAnswer entity)
            {
                base.AddObject("AwardScoringAnswers", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardScoringQuestions EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardScoringQuestions(AwardScoringQuestion entity)
            {
                base.AddObject("AwardScoringQuestions", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardsProgramConditionItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardsProgramConditionItems(AwardsProgramConditionItem entity)
            {
                base.AddObject("AwardsProgramConditionItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardsProgramListingItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardsProgramListingItems(AwardsProgramListingItem entity)
            {
                base.AddObject("AwardsProgramListingItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardsProgramNavigationItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardsProgramNavigationItems(AwardsProgramNavigationItem entity)
            {
                base.AddObject("AwardsProgramNavigationItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardsProgramRelatedFileItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardsProgramRelatedFileItems(AwardsProgramRelatedFileItem entity)
            {
                base.AddObject("AwardsProgramRelatedFileItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardsProgramRelatedLinkItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardsProgramRelatedLinkItems(AwardsProgramRelatedLinkItem entity)
            {
                base.AddObject("AwardsProgramRelatedLinkItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the AwardsProgramSponsorItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToAwardsProgramSponsorItems(AwardsProgramSponsorItem entity)
            {
                base.AddObject("AwardsProgramSponsorItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the BadgeConfigDetails EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToBadgeConfigDetails(BadgeConfigDetail entity)
            {
                base.AddObject("BadgeConfigDetails", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the BadgeConfigMasters EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToBadgeConfigMasters(BadgeConfigMaster entity)
            {
                base.AddObject("BadgeConfigMasters", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the BoothItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToBoothItems(BoothItem entity)
            {
                base.AddObject("BoothItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CacheKeys EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCacheKeys(CacheKey entity)
            {
                base.AddObject("CacheKeys", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CalculateShippingAndTaxForCartInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCalculateShippingAndTaxForCartInputs(CalculateShippingAndTaxForCartInput entity)
            {
                base.AddObject("CalculateShippingAndTaxForCartInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CalculateShippingAndTaxForCartOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCalculateShippingAndTaxForCartOutputs(CalculateShippingAndTaxForCartOutput entity)
            {
                base.AddObject("CalculateShippingAndTaxForCartOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CalendarResultItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCalendarResultItems(CalendarResultItem entity)
            {
                base.AddObject("CalendarResultItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CancelOrderInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCancelOrderInputs(CancelOrderInput entity)
            {
                base.AddObject("CancelOrderInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CancelOrderOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCancelOrderOutputs(CancelOrderOutput entity)
            {
                base.AddObject("CancelOrderOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CartItemDatas EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCartItemDatas(CartItemData entity)
            {
                base.AddObject("CartItemDatas", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CartItemMeetingBadgess EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCartItemMeetingBadgess(CartItemMeetingBadges entity)
            {
                // The doubled "s" in this set name must match the model; correcting the spelling
                // here alone breaks the lookup.
                base.AddObject("CartItemMeetingBadgess", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CartItemProducts EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCartItemProducts(CartItemProduct entity)
            {
                base.AddObject("CartItemProducts", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CartItemQuestionnaires EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCartItemQuestionnaires(CartItemQuestionnaire entity)
            {
                base.AddObject("CartItemQuestionnaires", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CartItemSubProductss EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCartItemSubProductss(CartItemSubProducts entity)
            {
                // The doubled "s" is part of the set name the model declares and must stay in step
                // with it.
                base.AddObject("CartItemSubProductss", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CensusContacts EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCensusContacts(CensusContact entity)
            {
                base.AddObject("CensusContacts", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ChapterBenefitCartItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToChapterBenefitCartItems(ChapterBenefitCartItem entity)
            {
                base.AddObject("ChapterBenefitCartItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CodeAndDescriptions EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCodeAndDescriptions(CodeAndDescription entity)
            {
                base.AddObject("CodeAndDescriptions", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ComCommittees EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToComCommittees(ComCommittee entity)
            {
                base.AddObject("ComCommittees", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CommitteeMembers EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCommitteeMembers(CommitteeMember entity)
            {
                base.AddObject("CommitteeMembers", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CommitteeMemberRWs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCommitteeMemberRWs(CommitteeMemberRW entity)
            {
                base.AddObject("CommitteeMemberRWs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CommitteeRepresentingSearches EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCommitteeRepresentingSearches(CommitteeRepresentingSearch entity)
            {
                base.AddObject("CommitteeRepresentingSearches", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CommitteeRosters EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCommitteeRosters(CommitteeRoster entity)
            {
                base.AddObject("CommitteeRosters", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CommitteeRosterInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCommitteeRosterInputs(CommitteeRosterInput entity)
            {
                base.AddObject("CommitteeRosterInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CommitteeRosterItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCommitteeRosterItems(CommitteeRosterItem entity)
            {
                base.AddObject("CommitteeRosterItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CommitteeStructures EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCommitteeStructures(CommitteeStructure entity)
            {
                base.AddObject("CommitteeStructures", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ConvertCurrencyAmountInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToConvertCurrencyAmountInputs(ConvertCurrencyAmountInput entity)
            {
                base.AddObject("ConvertCurrencyAmountInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ConvertCurrencyAmountListInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToConvertCurrencyAmountListInputs(ConvertCurrencyAmountListInput entity)
            {
                base.AddObject("ConvertCurrencyAmountListInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ConvertCurrencyAmountListOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToConvertCurrencyAmountListOutputs(ConvertCurrencyAmountListOutput entity)
            {
                base.AddObject("ConvertCurrencyAmountListOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ConvertCurrencyAmountOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToConvertCurrencyAmountOutputs(ConvertCurrencyAmountOutput entity)
            {
                base.AddObject("ConvertCurrencyAmountOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the Countries EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCountries(Country entity)
            {
                base.AddObject("Countries", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CouponDetails EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCouponDetails(CouponDetail entity)
            {
                base.AddObject("CouponDetails", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateAndSaveOrderForSimpleProductsInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateAndSaveOrderForSimpleProductsInputs(CreateAndSaveOrderForSimpleProductsInput entity)
            {
                base.AddObject("CreateAndSaveOrderForSimpleProductsInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateOrderInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateOrderInputs(CreateOrderInput entity)
            {
                base.AddObject("CreateOrderInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateOrderLineInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateOrderLineInputs(CreateOrderLineInput entity)
            {
                base.AddObject("CreateOrderLineInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateOrderOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateOrderOutputs(CreateOrderOutput entity)
            {
                base.AddObject("CreateOrderOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateShoppingCartOrderInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateShoppingCartOrderInputs(CreateShoppingCartOrderInput entity)
            {
                base.AddObject("CreateShoppingCartOrderInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateSubOrderLineInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateSubOrderLineInputs(CreateSubOrderLineInput entity)
            {
                base.AddObject("CreateSubOrderLineInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateWebRequestAddressInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateWebRequestAddressInputs(CreateWebRequestAddressInput entity)
            {
                base.AddObject("CreateWebRequestAddressInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateWebRequestAddressOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateWebRequestAddressOutputs(CreateWebRequestAddressOutput entity)
            {
                base.AddObject("CreateWebRequestAddressOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateWebRequestEmailInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateWebRequestEmailInputs(CreateWebRequestEmailInput entity)
            {
                base.AddObject("CreateWebRequestEmailInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CreateWebRequestEmailOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCreateWebRequestEmailOutputs(CreateWebRequestEmailOutput entity)
            {
                base.AddObject("CreateWebRequestEmailOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CrtCusCertificationInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCrtCusCertificationInfos(CrtCusCertificationInfo entity)
            {
                base.AddObject("CrtCusCertificationInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CrtCusRequirementDetailInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCrtCusRequirementDetailInfos(CrtCusRequirementDetailInfo entity)
            {
                base.AddObject("CrtCusRequirementDetailInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CrtCusRequirementInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCrtCusRequirementInfos(CrtCusRequirementInfo entity)
            {
                base.AddObject("CrtCusRequirementInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusActivities EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusActivities(CusActivity entity)
            {
                base.AddObject("CusActivities", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusActivityLookups EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusActivityLookups(CusActivityLookup entity)
            {
                base.AddObject("CusActivityLookups", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusAddressInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusAddressInfos(CusAddressInfo entity)
            {
                base.AddObject("CusAddressInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusAliass EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusAliass(CusAlias entity)
            {
                // This set name is the type name with "s" appended; changing it here without the
                // model makes the call throw.
                base.AddObject("CusAliass", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusBalanceInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusBalanceInfos(CusBalanceInfo entity)
            {
                base.AddObject("CusBalanceInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusBasisHistories EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusBasisHistories(CusBasisHistory entity)
            {
                base.AddObject("CusBasisHistories", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusBiographies EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusBiographies(CusBiography entity)
            {
                base.AddObject("CusBiographies", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusCommunications EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusCommunications(CusCommunication entity)
            {
                base.AddObject("CusCommunications", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusCommunicationEmergencyContacts EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusCommunicationEmergencyContacts(CusCommunicationEmergencyContact entity)
            {
                base.AddObject("CusCommunicationEmergencyContacts", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusCommunicationInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusCommunicationInputs(CusCommunicationInput entity)
            {
                base.AddObject("CusCommunicationInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusCommunicationLookups EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusCommunicationLookups(CusCommunicationLookup entity)
            {
                base.AddObject("CusCommunicationLookups", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusCommunicationMethodInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusCommunicationMethodInfos(CusCommunicationMethodInfo entity)
            {
                base.AddObject("CusCommunicationMethodInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusCommunicationPreferences EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusCommunicationPreferences(CusCommunicationPreference entity)
            {
                base.AddObject("CusCommunicationPreferences", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusDemographicLists EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusDemographicLists(CusDemographicList entity)
            {
                base.AddObject("CusDemographicLists", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusEducations EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusEducations(CusEducation entity)
            {
                base.AddObject("CusEducations", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusEmergencyContacts EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusEmergencyContacts(CusEmergencyContact entity)
            {
                base.AddObject("CusEmergencyContacts", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusInvolvementInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusInvolvementInfos(CusInvolvementInfo entity)
            {
                base.AddObject("CusInvolvementInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusInvolvementInfoInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusInvolvementInfoInputs(CusInvolvementInfoInput entity)
            {
                base.AddObject("CusInvolvementInfoInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusInvolvementss EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusInvolvementss(CusInvolvements entity)
            {
                // The set name is the already plural type name with another "s"; it must match the
                // model as written.
                base.AddObject("CusInvolvementss", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusMeetingInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusMeetingInfos(CusMeetingInfo entity)
            {
                base.AddObject("CusMeetingInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusNameDemographics EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusNameDemographics(CusNameDemographic entity)
            {
                base.AddObject("CusNameDemographics", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusOptInOptions EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusOptInOptions(CusOptInOption entity)
            {
                base.AddObject("CusOptInOptions", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusProspects EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusProspects(CusProspect entity)
            {
                base.AddObject("CusProspects", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusRelatedDocuments EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusRelatedDocuments(CusRelatedDocument entity)
            {
                base.AddObject("CusRelatedDocuments", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusRelationships EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusRelationships(CusRelationship entity)
            {
                base.AddObject("CusRelationships", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusSegmentControls EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusSegmentControls(CusSegmentControl entity)
            {
                base.AddObject("CusSegmentControls", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusSegmentMembers EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusSegmentMembers(CusSegmentMember entity)
            {
                base.AddObject("CusSegmentMembers", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusSpecialNeeds EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusSpecialNeeds(CusSpecialNeed entity)
            {
                base.AddObject("CusSpecialNeeds", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusSpecialties EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusSpecialties(CusSpecialty entity)
            {
                base.AddObject("CusSpecialties", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusSubscriptionInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusSubscriptionInfos(CusSubscriptionInfo entity)
            {
                base.AddObject("CusSubscriptionInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerAddressDetailStructures EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerAddressDetailStructures(CustomerAddressDetailStructure entity)
            {
                base.AddObject("CustomerAddressDetailStructures", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerAddressesInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerAddressesInputs(CustomerAddressesInput entity)
            {
                base.AddObject("CustomerAddressesInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerAddressStructures EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerAddressStructures(CustomerAddressStructure entity)
            {
                base.AddObject("CustomerAddressStructures", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerCreditCards EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerCreditCards(CustomerCreditCard entity)
            {
                base.AddObject("CustomerCreditCards", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerCreditCardInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerCreditCardInputs(CustomerCreditCardInput entity)
            {
                base.AddObject("CustomerCreditCardInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerCreditCardOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerCreditCardOutputs(CustomerCreditCardOutput entity)
            {
                base.AddObject("CustomerCreditCardOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerInfos(CustomerInfo entity)
            {
                base.AddObject("CustomerInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerInfo540s EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerInfo540s(CustomerInfo540 entity)
            {
                // The digits are part of the set name and must match the model exactly.
                base.AddObject("CustomerInfo540s", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerInfoLookUpEntityInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerInfoLookUpEntityInputs(CustomerInfoLookUpEntityInput entity)
            {
                base.AddObject("CustomerInfoLookUpEntityInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerInfoLookUpEntityOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerInfoLookUpEntityOutputs(CustomerInfoLookUpEntityOutput entity)
            {
                base.AddObject("CustomerInfoLookUpEntityOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerMeetingAgendas EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerMeetingAgendas(CustomerMeetingAgenda entity)
            {
                base.AddObject("CustomerMeetingAgendas", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerNominationItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerNominationItems(CustomerNominationItem entity)
            {
                base.AddObject("CustomerNominationItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerOrderBatchCreditCardViews EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerOrderBatchCreditCardViews(CustomerOrderBatchCreditCardView entity)
            {
                base.AddObject("CustomerOrderBatchCreditCardViews", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerOrderCreditCardViews EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerOrderCreditCardViews(CustomerOrderCreditCardView entity)
            {
                base.AddObject("CustomerOrderCreditCardViews", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerPhoneStructures EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerPhoneStructures(CustomerPhoneStructure entity)
            {
                base.AddObject("CustomerPhoneStructures", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerPrimaryAddresss EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerPrimaryAddresss(CustomerPrimaryAddress entity)
            {
                // The set name appends "s" to a name already ending in "ss"; keep it identical to
                // the model.
                base.AddObject("CustomerPrimaryAddresss", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerPrimaryAddressesInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerPrimaryAddressesInputs(CustomerPrimaryAddressesInput entity)
            {
                base.AddObject("CustomerPrimaryAddressesInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerPrimaryAddressesOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerPrimaryAddressesOutputs(CustomerPrimaryAddressesOutput entity)
            {
                base.AddObject("CustomerPrimaryAddressesOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerRelationshipCodes EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerRelationshipCodes(CustomerRelationshipCode entity)
            {
                base.AddObject("CustomerRelationshipCodes", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CustomerReviewItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCustomerReviewItems(CustomerReviewItem entity)
            {
                base.AddObject("CustomerReviewItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the CusTranscripts EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToCusTranscripts(CusTranscript entity)
            {
                base.AddObject("CusTranscripts", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DailyProductLists EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDailyProductLists(DailyProductList entity)
            {
                base.AddObject("DailyProductLists", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DcdDownloadLogs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDcdDownloadLogs(DcdDownloadLog entity)
            {
                base.AddObject("DcdDownloadLogs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DcdFileInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDcdFileInfos(DcdFileInfo entity)
            {
                base.AddObject("DcdFileInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteCusImageInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteCusImageInputs(DeleteCusImageInput entity)
            {
                base.AddObject("DeleteCusImageInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteCusImageOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteCusImageOutputs(DeleteCusImageOutput entity)
            {
                base.AddObject("DeleteCusImageOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteCusRelatedDocumentInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteCusRelatedDocumentInputs(DeleteCusRelatedDocumentInput entity)
            {
                base.AddObject("DeleteCusRelatedDocumentInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteCusRelatedDocumentOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteCusRelatedDocumentOutputs(DeleteCusRelatedDocumentOutput entity)
            {
                base.AddObject("DeleteCusRelatedDocumentOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteCustomerCreditCardInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteCustomerCreditCardInputs(DeleteCustomerCreditCardInput entity)
            {
                base.AddObject("DeleteCustomerCreditCardInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteNominationAttachmentInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteNominationAttachmentInputs(DeleteNominationAttachmentInput entity)
            {
                base.AddObject("DeleteNominationAttachmentInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteNominationInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteNominationInputs(DeleteNominationInput entity)
            {
                base.AddObject("DeleteNominationInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteWebShoppingCartItemInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteWebShoppingCartItemInputs(DeleteWebShoppingCartItemInput entity)
            {
                base.AddObject("DeleteWebShoppingCartItemInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteWebShoppingCartItemsInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteWebShoppingCartItemsInputs(DeleteWebShoppingCartItemsInput entity)
            {
                base.AddObject("DeleteWebShoppingCartItemsInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DeleteWebShoppingCartItemsOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDeleteWebShoppingCartItemsOutputs(DeleteWebShoppingCartItemsOutput entity)
            {
                base.AddObject("DeleteWebShoppingCartItemsOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DonationHistoryOrderDetails EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDonationHistoryOrderDetails(DonationHistoryOrderDetail entity)
            {
                base.AddObject("DonationHistoryOrderDetails", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DonationOrderSummaryOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDonationOrderSummaryOutputs(DonationOrderSummaryOutput entity)
            {
                base.AddObject("DonationOrderSummaryOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DonationsListingItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDonationsListingItems(DonationsListingItem entity)
            {
                base.AddObject("DonationsListingItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DonationTributeCardInfos EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDonationTributeCardInfos(DonationTributeCardInfo entity)
            {
                base.AddObject("DonationTributeCardInfos", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DownloadFileNames EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDownloadFileNames(DownloadFileName entity)
            {
                base.AddObject("DownloadFileNames", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the DownloadFolderInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToDownloadFolderInputs(DownloadFolderInput entity)
            {
                base.AddObject("DownloadFolderInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the EcPlaceOrderInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToEcPlaceOrderInputs(EcPlaceOrderInput entity)
            {
                // The casing here differs from the neighbouring ECPlaceOrder sets; names are
                // matched case-sensitively, so each string must keep its own casing.
                base.AddObject("EcPlaceOrderInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ECPlaceOrderLineDetails EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToECPlaceOrderLineDetails(ECPlaceOrderLineDetail entity)
            {
                // Uses the "EC" casing, unlike EcPlaceOrderInputs above; the two must not be
                // unified without changing the model.
                base.AddObject("ECPlaceOrderLineDetails", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the ECPlaceOrderOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToECPlaceOrderOutputs(ECPlaceOrderOutput entity)
            {
                base.AddObject("ECPlaceOrderOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the EmailInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToEmailInputs(EmailInput entity)
            {
                base.AddObject("EmailInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the EmployerDetails EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToEmployerDetails(EmployerDetail entity)
            {
                base.AddObject("EmployerDetails", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the EventItems EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToEventItems(EventItem entity)
            {
                base.AddObject("EventItems", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GDPRConsentDatas EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGDPRConsentDatas(GDPRConsentData entity)
            {
                base.AddObject("GDPRConsentDatas", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GDPRConsentInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGDPRConsentInputs(GDPRConsentInput entity)
            {
                base.AddObject("GDPRConsentInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GDPRConsentOptInOptOuts EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGDPRConsentOptInOptOuts(GDPRConsentOptInOptOut entity)
            {
                base.AddObject("GDPRConsentOptInOptOuts", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GDPRConsentOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGDPRConsentOutputs(GDPRConsentOutput entity)
            {
                base.AddObject("GDPRConsentOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GeneralBlankInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGeneralBlankInputs(GeneralBlankInput entity)
            {
                base.AddObject("GeneralBlankInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GeneralBooleanOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGeneralBooleanOutputs(GeneralBooleanOutput entity)
            {
                base.AddObject("GeneralBooleanOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GeneralStringOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGeneralStringOutputs(GeneralStringOutput entity)
            {
                base.AddObject("GeneralStringOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetAwardsProgramListingInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetAwardsProgramListingInputs(GetAwardsProgramListingInput entity)
            {
                base.AddObject("GetAwardsProgramListingInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetAwardsProgramListingOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetAwardsProgramListingOutputs(GetAwardsProgramListingOutput entity)
            {
                base.AddObject("GetAwardsProgramListingOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetAwardsProgramNavigationBarInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetAwardsProgramNavigationBarInputs(GetAwardsProgramNavigationBarInput entity)
            {
                base.AddObject("GetAwardsProgramNavigationBarInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetAwardsProgramNavigationBarOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetAwardsProgramNavigationBarOutputs(GetAwardsProgramNavigationBarOutput entity)
            {
                base.AddObject("GetAwardsProgramNavigationBarOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetBestRateStructureForCustomerInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetBestRateStructureForCustomerInputs(GetBestRateStructureForCustomerInput entity)
            {
                base.AddObject("GetBestRateStructureForCustomerInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetBestRateStructureForCustomerOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetBestRateStructureForCustomerOutputs(GetBestRateStructureForCustomerOutput entity)
            {
                base.AddObject("GetBestRateStructureForCustomerOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetBiographyInfoInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetBiographyInfoInputs(GetBiographyInfoInput entity)
            {
                base.AddObject("GetBiographyInfoInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetBiographyInfoOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetBiographyInfoOutputs(GetBiographyInfoOutput entity)
            {
                base.AddObject("GetBiographyInfoOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetBoughtThisBoughtThatInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetBoughtThisBoughtThatInputs(GetBoughtThisBoughtThatInput entity)
            {
                base.AddObject("GetBoughtThisBoughtThatInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCacheStatusInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCacheStatusInputs(GetCacheStatusInput entity)
            {
                base.AddObject("GetCacheStatusInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCacheStatusOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCacheStatusOutputs(GetCacheStatusOutput entity)
            {
                base.AddObject("GetCacheStatusOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCommitteeDefaultsInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCommitteeDefaultsInputs(GetCommitteeDefaultsInput entity)
            {
                base.AddObject("GetCommitteeDefaultsInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCommitteeDefaultsOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCommitteeDefaultsOutputs(GetCommitteeDefaultsOutput entity)
            {
                base.AddObject("GetCommitteeDefaultsOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCurrencyCodeOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCurrencyCodeOutputs(GetCurrencyCodeOutput entity)
            {
                base.AddObject("GetCurrencyCodeOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCurrencyCodesInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCurrencyCodesInputs(GetCurrencyCodesInput entity)
            {
                base.AddObject("GetCurrencyCodesInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCurrencyCodesOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCurrencyCodesOutputs(GetCurrencyCodesOutput entity)
            {
                base.AddObject("GetCurrencyCodesOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusCertificationDetailsInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusCertificationDetailsInputs(GetCusCertificationDetailsInput entity)
            {
                base.AddObject("GetCusCertificationDetailsInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusCertificationsInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusCertificationsInputs(GetCusCertificationsInput entity)
            {
                base.AddObject("GetCusCertificationsInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusCertificationsOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusCertificationsOutputs(GetCusCertificationsOutput entity)
            {
                base.AddObject("GetCusCertificationsOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusCommunicationMethodListInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusCommunicationMethodListInputs(GetCusCommunicationMethodListInput entity)
            {
                base.AddObject("GetCusCommunicationMethodListInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusCommunicationMethodListOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusCommunicationMethodListOutputs(GetCusCommunicationMethodListOutput entity)
            {
                base.AddObject("GetCusCommunicationMethodListOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusDonationHistoryInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusDonationHistoryInputs(GetCusDonationHistoryInput entity)
            {
                base.AddObject("GetCusDonationHistoryInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusDonationHistoryOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusDonationHistoryOutputs(GetCusDonationHistoryOutput entity)
            {
                base.AddObject("GetCusDonationHistoryOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCusHistoricalOrderInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCusHistoricalOrderInputs(GetCusHistoricalOrderInput entity)
            {
                base.AddObject("GetCusHistoricalOrderInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerAuditInfoInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerAuditInfoInputs(GetCustomerAuditInfoInput entity)
            {
                base.AddObject("GetCustomerAuditInfoInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerAuditInfoOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerAuditInfoOutputs(GetCustomerAuditInfoOutput entity)
            {
                base.AddObject("GetCustomerAuditInfoOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerInfoFromTokenInSSOInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerInfoFromTokenInSSOInputs(GetCustomerInfoFromTokenInSSOInput entity)
            {
                base.AddObject("GetCustomerInfoFromTokenInSSOInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerInfoFromTokenInSSOOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerInfoFromTokenInSSOOutputs(GetCustomerInfoFromTokenInSSOOutput entity)
            {
                base.AddObject("GetCustomerInfoFromTokenInSSOOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerNameFromSSOInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerNameFromSSOInputs(GetCustomerNameFromSSOInput entity)
            {
                base.AddObject("GetCustomerNameFromSSOInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerNameFromSSOOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerNameFromSSOOutputs(GetCustomerNameFromSSOOutput entity)
            {
                base.AddObject("GetCustomerNameFromSSOOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerNominationsInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerNominationsInputs(GetCustomerNominationsInput entity)
            {
                base.AddObject("GetCustomerNominationsInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerNominationsOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerNominationsOutputs(GetCustomerNominationsOutput entity)
            {
                base.AddObject("GetCustomerNominationsOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerOrderBalanceInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerOrderBalanceInputs(GetCustomerOrderBalanceInput entity)
            {
                base.AddObject("GetCustomerOrderBalanceInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerOrderBalanceOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerOrderBalanceOutputs(GetCustomerOrderBalanceOutput entity)
            {
                base.AddObject("GetCustomerOrderBalanceOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerReviewsInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerReviewsInputs(GetCustomerReviewsInput entity)
            {
                base.AddObject("GetCustomerReviewsInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetCustomerReviewsOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetCustomerReviewsOutputs(GetCustomerReviewsOutput entity)
            {
                base.AddObject("GetCustomerReviewsOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetDcdFileInfoInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetDcdFileInfoInputs(GetDcdFileInfoInput entity)
            {
                base.AddObject("GetDcdFileInfoInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetDcdFileInfoListInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetDcdFileInfoListInputs(GetDcdFileInfoListInput entity)
            {
                base.AddObject("GetDcdFileInfoListInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetDcdFileInfoListOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetDcdFileInfoListOutputs(GetDcdFileInfoListOutput entity)
            {
                base.AddObject("GetDcdFileInfoListOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetDonationsListingInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetDonationsListingInputs(GetDonationsListingInput entity)
            {
                base.AddObject("GetDonationsListingInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetDonationsListingOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetDonationsListingOutputs(GetDonationsListingOutput entity)
            {
                base.AddObject("GetDonationsListingOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetExhibitorForMeetingProductInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetExhibitorForMeetingProductInputs(GetExhibitorForMeetingProductInput entity)
            {
                base.AddObject("GetExhibitorForMeetingProductInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetExhibitorForMeetingProductOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetExhibitorForMeetingProductOutputs(GetExhibitorForMeetingProductOutput entity)
            {
                base.AddObject("GetExhibitorForMeetingProductOutputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetFeaturedCategoryInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetFeaturedCategoryInputs(GetFeaturedCategoryInput entity)
            {
                base.AddObject("GetFeaturedCategoryInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetFeaturedProductInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetFeaturedProductInputs(GetFeaturedProductInput entity)
            {
                base.AddObject("GetFeaturedProductInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetGroupPurchaseSummaryInputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetGroupPurchaseSummaryInputs(GetGroupPurchaseSummaryInput entity)
            {
                base.AddObject("GetGroupPurchaseSummaryInputs", entity);
            }
    
            /// <summary>
            /// Deprecated Method for adding a new object to the GetGroupPurchaseSummaryOutputs EntitySet. Consider using the .AddObject method of the associated ObjectSet&lt;T&gt; property instead.
            /// </summary>
            public void AddToGetGroupPurchaseSummaryOutputs(GetGroupPurchaseSummaryOutput entity)
            {
                // Every method in this region follows one rule: the string passed is the EntitySet
                // name, and the parameter type must be the entity type of that set.
                base.AddObject("GetGroupPurchaseSummaryOutputs", entity);
            }

        #endregion
    }
}

#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System.Data.Objects;
    using System.Data.EntityClient;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// There are no comments for MilerelEntitiesOBNORA in the schema.
    /// </summary>
    public partial class MilerelEntitiesOBNORA : ObjectContext
    {
        /// <summary>
        /// There are no comments for AddCommitteeMembersInputs in the schema.
        /// </summary>
        private ObjectSet<AddCommitteeMembersInput> _AddCommitteeMembersInputs;
        /// <summary>
        /// There are no comments for AddCommitteeMembersOutputs in the schema.
        /// </summary>
        private ObjectSet<AddCommitteeMembersOutput> _AddCommitteeMembersOutputs;
        /// <summary>
        /// There are no comments for AddListOfProductsToCartInputs in the schema.
        /// </summary>
        private ObjectSet<AddListOfProductsToCartInput> _AddListOfProductsToCartInputs;
        /// <summary>
        /// There are no comments for AddListOfProductsToCartOutputs in the schema.
        /// </summary>
        private ObjectSet<AddListOfProductsToCartOutput> _AddListOfProductsToCartOutputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationContactInputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationContactInput> _AddMemberApplicationContactInputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationContactOutputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationContactOutput> _AddMemberApplicationContactOutputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationCustomerInputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationCustomerInput> _AddMemberApplicationCustomerInputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationCustomerOutputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationCustomerOutput> _AddMemberApplicationCustomerOutputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationSignatureInputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationSignatureInput> _AddMemberApplicationSignatureInputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationSignatureOutputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationSignatureOutput> _AddMemberApplicationSignatureOutputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationUnionInputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationUnionInput> _AddMemberApplicationUnionInputs;
        /// <summary>
        /// There are no comments for AddMemberApplicationUnionOutputs in the schema.
        /// </summary>
        private ObjectSet<AddMemberApplicationUnionOutput> _AddMemberApplicationUnionOutputs;
        /// <summary>
        /// There are no comments for AddressInfos in the schema.
        /// </summary>
        private ObjectSet<AddressInfo> _AddressInfos;
        /// <summary>
        /// There are no comments for AddShoppingCartItemAndQuestionnaireInputs in the schema.
        /// </summary>
        private ObjectSet<AddShoppingCartItemAndQuestionnaireInput> _AddShoppingCartItemAndQuestionnaireInputs;
        /// <summary>
        /// There are no comments for AddShoppingCartItemAndQuestionnaireOutputs in the schema.
        /// </summary>
        private ObjectSet<AddShoppingCartItemAndQuestionnaireOutput> _AddShoppingCartItemAndQuestionnaireOutputs;
        /// <summary>
        /// There are no comments for AddUpdateSocialEngagementDataInputs in the schema.
        /// </summary>
        private ObjectSet<AddUpdateSocialEngagementDataInput> _AddUpdateSocialEngagementDataInputs;
        /// <summary>
        /// There are no comments for AddWebShoppingCartItemOutputs in the schema.
        /// </summary>
        private ObjectSet<AddWebShoppingCartItemOutput> _AddWebShoppingCartItemOutputs;
        /// <summary>
        /// There are no comments for AffiliateRosters in the schema.
        /// </summary>
        private ObjectSet<AffiliateRoster> _AffiliateRosters;
        /// <summary>
        /// There are no comments for AffiliateRosterInputs in the schema.
        /// </summary>
        private ObjectSet<AffiliateRosterInput> _AffiliateRosterInputs;
        /// <summary>
        /// There are no comments for ApplicationCodes in the schema.
        /// </summary>
        private ObjectSet<ApplicationCode> _ApplicationCodes;
        /// <summary>
        /// There are no comments for ApplicationCurrencies in the schema.
        /// </summary>
        private ObjectSet<ApplicationCurrency> _ApplicationCurrencies;
        /// <summary>
        /// There are no comments for ApplicationExchangeRates in the schema.
        /// </summary>
        private ObjectSet<ApplicationExchangeRate> _ApplicationExchangeRates;
        /// <summary>
        /// There are no comments for ApplicationOrganizations in the schema.
        /// </summary>
        private ObjectSet<ApplicationOrganization> _ApplicationOrganizations;
        /// <summary>
        /// There are no comments for ApplicationProductQuestions in the schema.
        /// </summary>
        private ObjectSet<ApplicationProductQuestion> _ApplicationProductQuestions;
        /// <summary>
        /// There are no comments for ApplicationQuestionAnswers in the schema.
        /// </summary>
        private ObjectSet<ApplicationQuestionAnswer> _ApplicationQuestionAnswers;
        /// <summary>
        /// There are no comments for ApplicationSubcodes in the schema.
        /// </summary>
        private ObjectSet<ApplicationSubcode> _ApplicationSubcodes;
        /// <summary>
        /// There are no comments for ApplicationTypes in the schema.
        /// </summary>
        private ObjectSet<ApplicationType> _ApplicationTypes;
        /// <summary>
        /// There are no comments for AuthorizeMilerelUserInputs in the schema.
        /// </summary>
        private ObjectSet<AuthorizeMilerelUserInput> _AuthorizeMilerelUserInputs;
        /// <summary>
        /// There are no comments for AuthorizeMilerelUserOutputs in the schema.
        /// </summary>
        private ObjectSet<AuthorizeMilerelUserOutput> _AuthorizeMilerelUserOutputs;
        /// <summary>
        /// There are no comments for AwardCustomerActivitiesList in the schema.
        /// </summary>
        private ObjectSet<AwardCustomerActivities> _AwardCustomerActivitiesList;
        /// <summary>
        /// There are no comments for AwardNominationReviewers in the schema.
        /// </summary>
        private ObjectSet<AwardNominationReviewer> _AwardNominationReviewers;
        /// <summary>
        /// There are no comments for AwardNominationReviewerViews in the schema.
        /// </summary>
        private ObjectSet<AwardNominationReviewerView> _AwardNominationReviewerViews;
        /// <summary>
        /// There are no comments for AwardNomineeDocuments in the schema.
        /// </summary>
        private ObjectSet<AwardNomineeDocument> _AwardNomineeDocuments;
        /// <summary>
        /// There are no comments for AwardProgramConditions in the schema.
        /// </summary>
        private ObjectSet<AwardProgramCondition> _AwardProgramConditions;
        /// <summary>
        /// There are no comments for AwardProgramDocuments in the schema.
        /// </summary>
        private ObjectSet<AwardProgramDocument> _AwardProgramDocuments;
        /// <summary>
        /// There are no comments for AwardProgramSponsors in the schema.
        /// </summary>
        private ObjectSet<AwardProgramSponsor> _AwardProgramSponsors;
        /// <summary>
        /// There are no comments for AwardReviews in the schema.
        /// </summary>
        private ObjectSet<AwardReview> _AwardReviews;
        /// <summary>
        /// There are no comments for AwardReviewViews in the schema.
        /// </summary>
        private ObjectSet<AwardReviewView> _AwardReviewViews;
        /// <summary>
        /// There are no comments for AwardScoringAnswers in the schema.
        /// </summary>
        private ObjectSet<AwardScoringAnswer> _AwardScoringAnswers;
        /// <summary>
        /// There are no comments for AwardScoringQuestions in the schema.
        /// </summary>
        private ObjectSet<AwardScoringQuestion> _AwardScoringQuestions;
        /// <summary>
        /// There are no comments for AwardsProgramConditionItems in the schema.
        /// </summary>
        private ObjectSet<AwardsProgramConditionItem> _AwardsProgramConditionItems;
        /// <summary>
        /// There are no comments for AwardsProgramListingItems in the schema.
        /// </summary>
        private ObjectSet<AwardsProgramListingItem> _AwardsProgramListingItems;
        /// <summary>
        /// There are no comments for AwardsProgramNavigationItems in the schema.
        /// </summary>
        private ObjectSet<AwardsProgramNavigationItem> _AwardsProgramNavigationItems;
        /// <summary>
        /// There are no comments for AwardsProgramRelatedFileItems in the schema.
        /// </summary>
        private ObjectSet<AwardsProgramRelatedFileItem> _AwardsProgramRelatedFileItems;
        /// <summary>
        /// There are no comments for AwardsProgramRelatedLinkItems in the schema.
        /// </summary>
        private ObjectSet<AwardsProgramRelatedLinkItem> _AwardsProgramRelatedLinkItems;
        /// <summary>
        /// There are no comments for AwardsProgramSponsorItems in the schema.
        /// </summary>
        private ObjectSet<AwardsProgramSponsorItem> _AwardsProgramSponsorItems;
        /// <summary>
        /// There are no comments for BadgeConfigDetails in the schema.
        /// </summary>
        private ObjectSet<BadgeConfigDetail> _BadgeConfigDetails;
        /// <summary>
        /// There are no comments for BadgeConfigMasters in the schema.
        /// </summary>
        private ObjectSet<BadgeConfigMaster> _BadgeConfigMasters;
        /// <summary>
        /// There are no comments for BoothItems in the schema.
        /// </summary>
        private ObjectSet<BoothItem> _BoothItems;
        /// <summary>
        /// There are no comments for CacheKeys in the schema.
        /// </summary>
        private ObjectSet<CacheKey> _CacheKeys;
        /// <summary>
        /// There are no comments for CalculateShippingAndTaxForCartInputs in the schema.
        /// </summary>
        private ObjectSet<CalculateShippingAndTaxForCartInput> _CalculateShippingAndTaxForCartInputs;
        /// <summary>
        /// There are no comments for CalculateShippingAndTaxForCartOutputs in the schema.
        /// </summary>
        private ObjectSet<CalculateShippingAndTaxForCartOutput> _CalculateShippingAndTaxForCartOutputs;
        /// <summary>
        /// There are no comments for CalendarResultItems in the schema.
        /// </summary>
        private ObjectSet<CalendarResultItem> _CalendarResultItems;
        /// <summary>
        /// There are no comments for CancelOrderInputs in the schema.
        /// </summary>
        private ObjectSet<CancelOrderInput> _CancelOrderInputs;
        /// <summary>
        /// There are no comments for CancelOrderOutputs in the schema.
        /// </summary>
        private ObjectSet<CancelOrderOutput> _CancelOrderOutputs;
        /// <summary>
        /// There are no comments for CartItemDatas in the schema.
        /// </summary>
        private ObjectSet<CartItemData> _CartItemDatas;
        /// <summary>
        /// There are no comments for CartItemMeetingBadgess in the schema.
        /// </summary>
        private ObjectSet<CartItemMeetingBadges> _CartItemMeetingBadgess;
        /// <summary>
        /// There are no comments for CartItemProducts in the schema.
        /// </summary>
        private ObjectSet<CartItemProduct> _CartItemProducts;
        /// <summary>
        /// There are no comments for CartItemQuestionnaires in the schema.
        /// </summary>
        private ObjectSet<CartItemQuestionnaire> _CartItemQuestionnaires;
        /// <summary>
        /// There are no comments for CartItemSubProductss in the schema.
        /// </summary>
        private ObjectSet<CartItemSubProducts> _CartItemSubProductss;
        /// <summary>
        /// There are no comments for CensusContacts in the schema.
        /// </summary>
        private ObjectSet<CensusContact> _CensusContacts;
        /// <summary>
        /// There are no comments for ChapterBenefitCartItems in the schema.
        /// </summary>
        private ObjectSet<ChapterBenefitCartItem> _ChapterBenefitCartItems;
        /// <summary>
        /// There are no comments for CodeAndDescriptions in the schema.
        /// </summary>
        private ObjectSet<CodeAndDescription> _CodeAndDescriptions;
        /// <summary>
        /// There are no comments for ComCommittees in the schema.
        /// </summary>
        private ObjectSet<ComCommittee> _ComCommittees;
        /// <summary>
        /// There are no comments for CommitteeMembers in the schema.
        /// </summary>
        private ObjectSet<CommitteeMember> _CommitteeMembers;
        /// <summary>
        /// There are no comments for CommitteeMemberRWs in the schema.
        /// </summary>
        private ObjectSet<CommitteeMemberRW> _CommitteeMemberRWs;
        /// <summary>
        /// There are no comments for CommitteeRepresentingSearches in the schema.
        /// </summary>
        private ObjectSet<CommitteeRepresentingSearch> _CommitteeRepresentingSearches;
        /// <summary>
        /// There are no comments for CommitteeRosters in the schema.
        /// </summary>
        private ObjectSet<CommitteeRoster> _CommitteeRosters;
        /// <summary>
        /// There are no comments for CommitteeRosterInputs in the schema.
        /// </summary>
        private ObjectSet<CommitteeRosterInput> _CommitteeRosterInputs;
        /// <summary>
        /// There are no comments for CommitteeRosterItems in the schema.
        /// </summary>
        private ObjectSet<CommitteeRosterItem> _CommitteeRosterItems;
        /// <summary>
        /// There are no comments for CommitteeStructures in the schema.
        /// </summary>
        private ObjectSet<CommitteeStructure> _CommitteeStructures;
        /// <summary>
        /// There are no comments for ConvertCurrencyAmountInputs in the schema.
        /// </summary>
        private ObjectSet<ConvertCurrencyAmountInput> _ConvertCurrencyAmountInputs;
        /// <summary>
        /// There are no comments for ConvertCurrencyAmountListInputs in the schema.
        /// </summary>
        private ObjectSet<ConvertCurrencyAmountListInput> _ConvertCurrencyAmountListInputs;
        /// <summary>
        /// There are no comments for ConvertCurrencyAmountListOutputs in the schema.
        /// </summary>
        private ObjectSet<ConvertCurrencyAmountListOutput> _ConvertCurrencyAmountListOutputs;
        /// <summary>
        /// There are no comments for ConvertCurrencyAmountOutputs in the schema.
        /// </summary>
        private ObjectSet<ConvertCurrencyAmountOutput> _ConvertCurrencyAmountOutputs;
        /// <summary>
        /// There are no comments for Countries in the schema.
        /// </summary>
        private ObjectSet<Country> _Countries;
        /// <summary>
        /// There are no comments for CouponDetails in the schema.
        /// </summary>
        private ObjectSet<CouponDetail> _CouponDetails;
        /// <summary>
        /// There are no comments for CreateAndSaveOrderForSimpleProductsInputs in the schema.
        /// </summary>
        private ObjectSet<CreateAndSaveOrderForSimpleProductsInput> _CreateAndSaveOrderForSimpleProductsInputs;
        /// <summary>
        /// There are no comments for CreateOrderInputs in the schema.
        /// </summary>
        private ObjectSet<CreateOrderInput> _CreateOrderInputs;
        /// <summary>
        /// There are no comments for CreateOrderLineInputs in the schema.
        /// </summary>
        private ObjectSet<CreateOrderLineInput> _CreateOrderLineInputs;
        /// <summary>
        /// There are no comments for CreateOrderOutputs in the schema.
        /// </summary>
        private ObjectSet<CreateOrderOutput> _CreateOrderOutputs;
        /// <summary>
        /// There are no comments for CreateShoppingCartOrderInputs in the schema.
        /// </summary>
        private ObjectSet<CreateShoppingCartOrderInput> _CreateShoppingCartOrderInputs;
        /// <summary>
        /// There are no comments for CreateSubOrderLineInputs in the schema.
        /// </summary>
        private ObjectSet<CreateSubOrderLineInput> _CreateSubOrderLineInputs;
        /// <summary>
        /// There are no comments for CreateWebRequestAddressInputs in the schema.
        /// </summary>
        private ObjectSet<CreateWebRequestAddressInput> _CreateWebRequestAddressInputs;
        /// <summary>
        /// There are no comments for CreateWebRequestAddressOutputs in the schema.
        /// </summary>
        private ObjectSet<CreateWebRequestAddressOutput> _CreateWebRequestAddressOutputs;
        /// <summary>
        /// There are no comments for CreateWebRequestEmailInputs in the schema.
        /// </summary>
        private ObjectSet<CreateWebRequestEmailInput> _CreateWebRequestEmailInputs;
        /// <summary>
        /// There are no comments for CreateWebRequestEmailOutputs in the schema.
        /// </summary>
        private ObjectSet<CreateWebRequestEmailOutput> _CreateWebRequestEmailOutputs;
        /// <summary>
        /// There are no comments for CrtCusCertificationInfos in the schema.
        /// </summary>
        private ObjectSet<CrtCusCertificationInfo> _CrtCusCertificationInfos;
        /// <summary>
        /// There are no comments for CrtCusRequirementDetailInfos in the schema.
        /// </summary>
        private ObjectSet<CrtCusRequirementDetailInfo> _CrtCusRequirementDetailInfos;
        /// <summary>
        /// There are no comments for CrtCusRequirementInfos in the schema.
        /// </summary>
        private ObjectSet<CrtCusRequirementInfo> _CrtCusRequirementInfos;
        /// <summary>
        /// There are no comments for CusActivities in the schema.
        /// </summary>
        private ObjectSet<CusActivity> _CusActivities;
        /// <summary>
        /// There are no comments for CusActivityLookups in the schema.
        /// </summary>
        private ObjectSet<CusActivityLookup> _CusActivityLookups;
        /// <summary>
        /// There are no comments for CusAddressInfos in the schema.
        /// </summary>
        private ObjectSet<CusAddressInfo> _CusAddressInfos;
        /// <summary>
        /// There are no comments for CusAliass in the schema.
        /// </summary>
        private ObjectSet<CusAlias> _CusAliass;
        /// <summary>
        /// There are no comments for CusBalanceInfos in the schema.
        /// </summary>
        private ObjectSet<CusBalanceInfo> _CusBalanceInfos;
        /// <summary>
        /// There are no comments for CusBasisHistories in the schema.
        /// </summary>
        private ObjectSet<CusBasisHistory> _CusBasisHistories;
        /// <summary>
        /// There are no comments for CusBiographies in the schema.
        /// </summary>
        private ObjectSet<CusBiography> _CusBiographies;
        /// <summary>
        /// There are no comments for CusCommunications in the schema.
        /// </summary>
        private ObjectSet<CusCommunication> _CusCommunications;
        /// <summary>
        /// There are no comments for CusCommunicationEmergencyContacts in the schema.
        /// </summary>
        private ObjectSet<CusCommunicationEmergencyContact> _CusCommunicationEmergencyContacts;
        /// <summary>
        /// There are no comments for CusCommunicationInputs in the schema.
        /// </summary>
        private ObjectSet<CusCommunicationInput> _CusCommunicationInputs;
        /// <summary>
        /// There are no comments for CusCommunicationLookups in the schema.
        /// </summary>
        private ObjectSet<CusCommunicationLookup> _CusCommunicationLookups;
        /// <summary>
        /// There are no comments for CusCommunicationMethodInfos in the schema.
        /// </summary>
        private ObjectSet<CusCommunicationMethodInfo> _CusCommunicationMethodInfos;
        /// <summary>
        /// There are no comments for CusCommunicationPreferences in the schema.
        /// </summary>
        private ObjectSet<CusCommunicationPreference> _CusCommunicationPreferences;
        /// <summary>
        /// There are no comments for CusDemographicLists in the schema.
        /// </summary>
        private ObjectSet<CusDemographicList> _CusDemographicLists;
        /// <summary>
        /// There are no comments for CusEducations in the schema.
        /// </summary>
        private ObjectSet<CusEducation> _CusEducations;
        /// <summary>
        /// There are no comments for CusEmergencyContacts in the schema.
        /// </summary>
        private ObjectSet<CusEmergencyContact> _CusEmergencyContacts;
        /// <summary>
        /// There are no comments for CusInvolvementInfos in the schema.
        /// </summary>
        private ObjectSet<CusInvolvementInfo> _CusInvolvementInfos;
        /// <summary>
        /// There are no comments for CusInvolvementInfoInputs in the schema.
        /// </summary>
        private ObjectSet<CusInvolvementInfoInput> _CusInvolvementInfoInputs;
        /// <summary>
        /// There are no comments for CusInvolvementss in the schema.
        /// </summary>
        private ObjectSet<CusInvolvements> _CusInvolvementss;
        /// <summary>
        /// There are no comments for CusMeetingInfos in the schema.
        /// </summary>
        private ObjectSet<CusMeetingInfo> _CusMeetingInfos;
        /// <summary>
        /// There are no comments for CusNameDemographics in the schema.
        /// </summary>
        private ObjectSet<CusNameDemographic> _CusNameDemographics;
        /// <summary>
        /// There are no comments for CusOptInOptions in the schema.
        /// </summary>
        private ObjectSet<CusOptInOption> _CusOptInOptions;
        /// <summary>
        /// There are no comments for CusProspects in the schema.
        /// </summary>
        private ObjectSet<CusProspect> _CusProspects;
        /// <summary>
        /// There are no comments for CusRelatedDocuments in the schema.
        /// </summary>
        private ObjectSet<CusRelatedDocument> _CusRelatedDocuments;
        /// <summary>
        /// There are no comments for CusRelationships in the schema.
        /// </summary>
        private ObjectSet<CusRelationship> _CusRelationships;
        /// <summary>
        /// There are no comments for CusSegmentControls in the schema.
        /// </summary>
        private ObjectSet<CusSegmentControl> _CusSegmentControls;
        /// <summary>
        /// There are no comments for CusSegmentMembers in the schema.
        /// </summary>
        private ObjectSet<CusSegmentMember> _CusSegmentMembers;
        /// <summary>
        /// There are no comments for CusSpecialNeeds in the schema.
        /// </summary>
        private ObjectSet<CusSpecialNeed> _CusSpecialNeeds;
        /// <summary>
        /// There are no comments for CusSpecialties in the schema.
        /// </summary>
        private ObjectSet<CusSpecialty> _CusSpecialties;
        /// <summary>
        /// There are no comments for CusSubscriptionInfos in the schema.
        /// </summary>
        private ObjectSet<CusSubscriptionInfo> _CusSubscriptionInfos;
        /// <summary>
        /// There are no comments for CustomerAddressDetailStructures in the schema.
        /// </summary>
        private ObjectSet<CustomerAddressDetailStructure> _CustomerAddressDetailStructures;
        /// <summary>
        /// There are no comments for CustomerAddressesInputs in the schema.
        /// </summary>
        private ObjectSet<CustomerAddressesInput> _CustomerAddressesInputs;
        /// <summary>
        /// There are no comments for CustomerAddressStructures in the schema.
        /// </summary>
        private ObjectSet<CustomerAddressStructure> _CustomerAddressStructures;
        /// <summary>
        /// There are no comments for CustomerCreditCards in the schema.
        /// </summary>
        private ObjectSet<CustomerCreditCard> _CustomerCreditCards;
        /// <summary>
        /// There are no comments for CustomerCreditCardInputs in the schema.
        /// </summary>
        private ObjectSet<CustomerCreditCardInput> _CustomerCreditCardInputs;
        /// <summary>
        /// There are no comments for CustomerCreditCardOutputs in the schema.
        /// </summary>
        private ObjectSet<CustomerCreditCardOutput> _CustomerCreditCardOutputs;
        /// <summary>
        /// There are no comments for CustomerInfos in the schema.
        /// </summary>
        private ObjectSet<CustomerInfo> _CustomerInfos;
        /// <summary>
        /// There are no comments for CustomerInfo540s in the schema.
        /// </summary>
        private ObjectSet<CustomerInfo540> _CustomerInfo540s;
        /// <summary>
        /// There are no comments for CustomerInfoLookUpEntityInputs in the schema.
        /// </summary>
        private ObjectSet<CustomerInfoLookUpEntityInput> _CustomerInfoLookUpEntityInputs;
        /// <summary>
        /// There are no comments for CustomerInfoLookUpEntityOutputs in the schema.
        /// </summary>
        private ObjectSet<CustomerInfoLookUpEntityOutput> _CustomerInfoLookUpEntityOutputs;
        /// <summary>
        /// There are no comments for CustomerMeetingAgendas in the schema.
        /// </summary>
        private ObjectSet<CustomerMeetingAgenda> _CustomerMeetingAgendas;
        /// <summary>
        /// There are no comments for CustomerNominationItems in the schema.
        /// </summary>
        private ObjectSet<CustomerNominationItem> _CustomerNominationItems;
        /// <summary>
        /// There are no comments for CustomerOrderBatchCreditCardViews in the schema.
        /// </summary>
        private ObjectSet<CustomerOrderBatchCreditCardView> _CustomerOrderBatchCreditCardViews;
        /// <summary>
        /// There are no comments for CustomerOrderCreditCardViews in the schema.
        /// </summary>
        private ObjectSet<CustomerOrderCreditCardView> _CustomerOrderCreditCardViews;
        /// <summary>
        /// There are no comments for CustomerPhoneStructures in the schema.
        /// </summary>
        private ObjectSet<CustomerPhoneStructure> _CustomerPhoneStructures;
        /// <summary>
        /// There are no comments for CustomerPrimaryAddresss in the schema.
        /// </summary>
        private ObjectSet<CustomerPrimaryAddress> _CustomerPrimaryAddresss;
        /// <summary>
        /// There are no comments for CustomerPrimaryAddressesInputs in the schema.
        /// </summary>
        private ObjectSet<CustomerPrimaryAddressesInput> _CustomerPrimaryAddressesInputs;
        /// <summary>
        /// There are no comments for CustomerPrimaryAddressesOutputs in the schema.
        /// </summary>
        private ObjectSet<CustomerPrimaryAddressesOutput> _CustomerPrimaryAddressesOutputs;
        /// <summary>
        /// There are no comments for CustomerRelationshipCodes in the schema.
        /// </summary>
        private ObjectSet<CustomerRelationshipCode> _CustomerRelationshipCodes;
        /// <summary>
        /// There are no comments for CustomerReviewItems in the schema.
        /// </summary>
        private ObjectSet<CustomerReviewItem> _CustomerReviewItems;
        /// <summary>
        /// There are no comments for CusTranscripts in the schema.
        /// </summary>
        private ObjectSet<CusTranscript> _CusTranscripts;
        /// <summary>
        /// There are no comments for DailyProductLists in the schema.
        /// </summary>
        private ObjectSet<DailyProductList> _DailyProductLists;
        /// <summary>
        /// There are no comments for DcdDownloadLogs in the schema.
        /// </summary>
        private ObjectSet<DcdDownloadLog> _DcdDownloadLogs;
        /// <summary>
        /// There are no comments for DcdFileInfos in the schema.
        /// </summary>
        private ObjectSet<DcdFileInfo> _DcdFileInfos;
        /// <summary>
        /// There are no comments for DeleteCusImageInputs in the schema.
        /// </summary>
        private ObjectSet<DeleteCusImageInput> _DeleteCusImageInputs;
        /// <summary>
        /// There are no comments for DeleteCusImageOutputs in the schema.
        /// </summary>
        private ObjectSet<DeleteCusImageOutput> _DeleteCusImageOutputs;
        /// <summary>
        /// There are no comments for DeleteCusRelatedDocumentInputs in the schema.
        /// </summary>
        private ObjectSet<DeleteCusRelatedDocumentInput> _DeleteCusRelatedDocumentInputs;
        /// <summary>
        /// There are no comments for DeleteCusRelatedDocumentOutputs in the schema.
        /// </summary>
        private ObjectSet<DeleteCusRelatedDocumentOutput> _DeleteCusRelatedDocumentOutputs;
        /// <summary>
        /// There are no comments for DeleteCustomerCreditCardInputs in the schema.
        /// </summary>
        private ObjectSet<DeleteCustomerCreditCardInput> _DeleteCustomerCreditCardInputs;
        /// <summary>
        /// There are no comments for DeleteNominationAttachmentInputs in the schema.
        /// </summary>
        private ObjectSet<DeleteNominationAttachmentInput> _DeleteNominationAttachmentInputs;
        /// <summary>
        /// There are no comments for DeleteNominationInputs in the schema.
        /// </summary>
        private ObjectSet<DeleteNominationInput> _DeleteNominationInputs;
        /// <summary>
        /// There are no comments for DeleteWebShoppingCartItemInputs in the schema.
        /// </summary>
        private ObjectSet<DeleteWebShoppingCartItemInput> _DeleteWebShoppingCartItemInputs;
        /// <summary>
        /// There are no comments for DeleteWebShoppingCartItemsInputs in the schema.
        /// </summary>
        private ObjectSet<DeleteWebShoppingCartItemsInput> _DeleteWebShoppingCartItemsInputs;
        /// <summary>
        /// There are no comments for DeleteWebShoppingCartItemsOutputs in the schema.
        /// </summary>
        private ObjectSet<DeleteWebShoppingCartItemsOutput> _DeleteWebShoppingCartItemsOutputs;
        /// <summary>
        /// There are no comments for DonationHistoryOrderDetails in the schema.
        /// </summary>
        private ObjectSet<DonationHistoryOrderDetail> _DonationHistoryOrderDetails;
        /// <summary>
        /// There are no comments for DonationOrderSummaryOutputs in the schema.
        /// </summary>
        private ObjectSet<DonationOrderSummaryOutput> _DonationOrderSummaryOutputs;
        /// <summary>
        /// There are no comments for DonationsListingItems in the schema.
        /// </summary>
        private ObjectSet<DonationsListingItem> _DonationsListingItems;
        /// <summary>
        /// There are no comments for DonationTributeCardInfos in the schema.
        /// </summary>
        private ObjectSet<DonationTributeCardInfo> _DonationTributeCardInfos;
        /// <summary>
        /// There are no comments for DownloadFileNames in the schema.
        /// </summary>
        private ObjectSet<DownloadFileName> _DownloadFileNames;
        /// <summary>
        /// There are no comments for DownloadFolderInputs in the schema.
        /// </summary>
        private ObjectSet<DownloadFolderInput> _DownloadFolderInputs;
        /// <summary>
        /// There are no comments for EcPlaceOrderInputs in the schema.
        /// </summary>
        private ObjectSet<EcPlaceOrderInput> _EcPlaceOrderInputs;
        /// <summary>
        /// There are no comments for ECPlaceOrderLineDetails in the schema.
        /// </summary>
        private ObjectSet<ECPlaceOrderLineDetail> _ECPlaceOrderLineDetails;
        /// <summary>
        /// There are no comments for ECPlaceOrderOutputs in the schema.
        /// </summary>
        private ObjectSet<ECPlaceOrderOutput> _ECPlaceOrderOutputs;
        /// <summary>
        /// There are no comments for EmailInputs in the schema.
        /// </summary>
        private ObjectSet<EmailInput> _EmailInputs;
        /// <summary>
        /// There are no comments for EmployerDetails in the schema.
        /// </summary>
        private ObjectSet<EmployerDetail> _EmployerDetails;
        /// <summary>
        /// There are no comments for EventItems in the schema.
        /// </summary>
        private ObjectSet<EventItem> _EventItems;
        /// <summary>
        /// There are no comments for GDPRConsentDatas in the schema.
        /// </summary>
        private ObjectSet<GDPRConsentData> _GDPRConsentDatas;
        /// <summary>
        /// There are no comments for GDPRConsentInputs in the schema.
        /// </summary>
        private ObjectSet<GDPRConsentInput> _GDPRConsentInputs;
        /// <summary>
        /// There are no comments for GDPRConsentOptInOptOuts in the schema.
        /// </summary>
        private ObjectSet<GDPRConsentOptInOptOut> _GDPRConsentOptInOptOuts;
        /// <summary>
        /// There are no comments for GDPRConsentOutputs in the schema.
        /// </summary>
        private ObjectSet<GDPRConsentOutput> _GDPRConsentOutputs;
        /// <summary>
        /// There are no comments for GeneralBlankInputs in the schema.
        /// </summary>
        private ObjectSet<GeneralBlankInput> _GeneralBlankInputs;
        /// <summary>
        /// There are no comments for GeneralBooleanOutputs in the schema.
        /// </summary>
        private ObjectSet<GeneralBooleanOutput> _GeneralBooleanOutputs;
        /// <summary>
        /// There are no comments for GeneralStringOutputs in the schema.
        /// </summary>
        private ObjectSet<GeneralStringOutput> _GeneralStringOutputs;
        /// <summary>
        /// There are no comments for GetAwardsProgramListingInputs in the schema.
        /// </summary>
        private ObjectSet<GetAwardsProgramListingInput> _GetAwardsProgramListingInputs;
        /// <summary>
        /// There are no comments for GetAwardsProgramListingOutputs in the schema.
        /// </summary>
        private ObjectSet<GetAwardsProgramListingOutput> _GetAwardsProgramListingOutputs;
        /// <summary>
        /// There are no comments for GetAwardsProgramNavigationBarInputs in the schema.
        /// </summary>
        private ObjectSet<GetAwardsProgramNavigationBarInput> _GetAwardsProgramNavigationBarInputs;
        /// <summary>
        /// There are no comments for GetAwardsProgramNavigationBarOutputs in the schema.
        /// </summary>
        private ObjectSet<GetAwardsProgramNavigationBarOutput> _GetAwardsProgramNavigationBarOutputs;
        /// <summary>
        /// There are no comments for GetBestRateStructureForCustomerInputs in the schema.
        /// </summary>
        private ObjectSet<GetBestRateStructureForCustomerInput> _GetBestRateStructureForCustomerInputs;
        /// <summary>
        /// There are no comments for GetBestRateStructureForCustomerOutputs in the schema.
        /// </summary>
        private ObjectSet<GetBestRateStructureForCustomerOutput> _GetBestRateStructureForCustomerOutputs;
        /// <summary>
        /// There are no comments for GetBiographyInfoInputs in the schema.
        /// </summary>
        private ObjectSet<GetBiographyInfoInput> _GetBiographyInfoInputs;
        /// <summary>
        /// There are no comments for GetBiographyInfoOutputs in the schema.
        /// </summary>
        private ObjectSet<GetBiographyInfoOutput> _GetBiographyInfoOutputs;
        /// <summary>
        /// There are no comments for GetBoughtThisBoughtThatInputs in the schema.
        /// </summary>
        private ObjectSet<GetBoughtThisBoughtThatInput> _GetBoughtThisBoughtThatInputs;
        /// <summary>
        /// There are no comments for GetCacheStatusInputs in the schema.
        /// </summary>
        private ObjectSet<GetCacheStatusInput> _GetCacheStatusInputs;
        /// <summary>
        /// There are no comments for GetCacheStatusOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCacheStatusOutput> _GetCacheStatusOutputs;
        /// <summary>
        /// There are no comments for GetCommitteeDefaultsInputs in the schema.
        /// </summary>
        private ObjectSet<GetCommitteeDefaultsInput> _GetCommitteeDefaultsInputs;
        /// <summary>
        /// There are no comments for GetCommitteeDefaultsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCommitteeDefaultsOutput> _GetCommitteeDefaultsOutputs;
        /// <summary>
        /// There are no comments for GetCurrencyCodeOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCurrencyCodeOutput> _GetCurrencyCodeOutputs;
        /// <summary>
        /// There are no comments for GetCurrencyCodesInputs in the schema.
        /// </summary>
        private ObjectSet<GetCurrencyCodesInput> _GetCurrencyCodesInputs;
        /// <summary>
        /// There are no comments for GetCurrencyCodesOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCurrencyCodesOutput> _GetCurrencyCodesOutputs;
        /// <summary>
        /// There are no comments for GetCusCertificationDetailsInputs in the schema.
        /// </summary>
        private ObjectSet<GetCusCertificationDetailsInput> _GetCusCertificationDetailsInputs;
        /// <summary>
        /// There are no comments for GetCusCertificationsInputs in the schema.
        /// </summary>
        private ObjectSet<GetCusCertificationsInput> _GetCusCertificationsInputs;
        /// <summary>
        /// There are no comments for GetCusCertificationsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCusCertificationsOutput> _GetCusCertificationsOutputs;
        /// <summary>
        /// There are no comments for GetCusCommunicationMethodListInputs in the schema.
        /// </summary>
        private ObjectSet<GetCusCommunicationMethodListInput> _GetCusCommunicationMethodListInputs;
        /// <summary>
        /// There are no comments for GetCusCommunicationMethodListOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCusCommunicationMethodListOutput> _GetCusCommunicationMethodListOutputs;
        /// <summary>
        /// There are no comments for GetCusDonationHistoryInputs in the schema.
        /// </summary>
        private ObjectSet<GetCusDonationHistoryInput> _GetCusDonationHistoryInputs;
        /// <summary>
        /// There are no comments for GetCusDonationHistoryOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCusDonationHistoryOutput> _GetCusDonationHistoryOutputs;
        /// <summary>
        /// There are no comments for GetCusHistoricalOrderInputs in the schema.
        /// </summary>
        private ObjectSet<GetCusHistoricalOrderInput> _GetCusHistoricalOrderInputs;
        /// <summary>
        /// There are no comments for GetCustomerAuditInfoInputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerAuditInfoInput> _GetCustomerAuditInfoInputs;
        /// <summary>
        /// There are no comments for GetCustomerAuditInfoOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerAuditInfoOutput> _GetCustomerAuditInfoOutputs;
        /// <summary>
        /// There are no comments for GetCustomerInfoFromTokenInSSOInputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerInfoFromTokenInSSOInput> _GetCustomerInfoFromTokenInSSOInputs;
        /// <summary>
        /// There are no comments for GetCustomerInfoFromTokenInSSOOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerInfoFromTokenInSSOOutput> _GetCustomerInfoFromTokenInSSOOutputs;
        /// <summary>
        /// There are no comments for GetCustomerNameFromSSOInputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerNameFromSSOInput> _GetCustomerNameFromSSOInputs;
        /// <summary>
        /// There are no comments for GetCustomerNameFromSSOOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerNameFromSSOOutput> _GetCustomerNameFromSSOOutputs;
        /// <summary>
        /// There are no comments for GetCustomerNominationsInputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerNominationsInput> _GetCustomerNominationsInputs;
        /// <summary>
        /// There are no comments for GetCustomerNominationsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerNominationsOutput> _GetCustomerNominationsOutputs;
        /// <summary>
        /// There are no comments for GetCustomerOrderBalanceInputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerOrderBalanceInput> _GetCustomerOrderBalanceInputs;
        /// <summary>
        /// There are no comments for GetCustomerOrderBalanceOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerOrderBalanceOutput> _GetCustomerOrderBalanceOutputs;
        /// <summary>
        /// There are no comments for GetCustomerReviewsInputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerReviewsInput> _GetCustomerReviewsInputs;
        /// <summary>
        /// There are no comments for GetCustomerReviewsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetCustomerReviewsOutput> _GetCustomerReviewsOutputs;
        /// <summary>
        /// There are no comments for GetDcdFileInfoInputs in the schema.
        /// </summary>
        private ObjectSet<GetDcdFileInfoInput> _GetDcdFileInfoInputs;
        /// <summary>
        /// There are no comments for GetDcdFileInfoListInputs in the schema.
        /// </summary>
        private ObjectSet<GetDcdFileInfoListInput> _GetDcdFileInfoListInputs;
        /// <summary>
        /// There are no comments for GetDcdFileInfoListOutputs in the schema.
        /// </summary>
        private ObjectSet<GetDcdFileInfoListOutput> _GetDcdFileInfoListOutputs;
        /// <summary>
        /// There are no comments for GetDonationsListingInputs in the schema.
        /// </summary>
        private ObjectSet<GetDonationsListingInput> _GetDonationsListingInputs;
        /// <summary>
        /// There are no comments for GetDonationsListingOutputs in the schema.
        /// </summary>
        private ObjectSet<GetDonationsListingOutput> _GetDonationsListingOutputs;
        /// <summary>
        /// There are no comments for GetExhibitorForMeetingProductInputs in the schema.
        /// </summary>
        private ObjectSet<GetExhibitorForMeetingProductInput> _GetExhibitorForMeetingProductInputs;
        /// <summary>
        /// There are no comments for GetExhibitorForMeetingProductOutputs in the schema.
        /// </summary>
        private ObjectSet<GetExhibitorForMeetingProductOutput> _GetExhibitorForMeetingProductOutputs;
        /// <summary>
        /// There are no comments for GetFeaturedCategoryInputs in the schema.
        /// </summary>
        private ObjectSet<GetFeaturedCategoryInput> _GetFeaturedCategoryInputs;
        /// <summary>
        /// There are no comments for GetFeaturedProductInputs in the schema.
        /// </summary>
        private ObjectSet<GetFeaturedProductInput> _GetFeaturedProductInputs;
        /// <summary>
        /// There are no comments for GetGroupPurchaseSummaryInputs in the schema.
        /// </summary>
        private ObjectSet<GetGroupPurchaseSummaryInput> _GetGroupPurchaseSummaryInputs;
        /// <summary>
        /// There are no comments for GetGroupPurchaseSummaryOutputs in the schema.
        /// </summary>
        private ObjectSet<GetGroupPurchaseSummaryOutput> _GetGroupPurchaseSummaryOutputs;
        /// <summary>
        /// There are no comments for GetLegendIconsInputs in the schema.
        /// </summary>
        private ObjectSet<GetLegendIconsInput> _GetLegendIconsInputs;
        /// <summary>
        /// There are no comments for GetLegendIconsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetLegendIconsOutput> _GetLegendIconsOutputs;
        /// <summary>
        /// There are no comments for GetMeetingCalendarInputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingCalendarInput> _GetMeetingCalendarInputs;
        /// <summary>
        /// There are no comments for GetMeetingCalendarInputItems in the schema.
        /// </summary>
        private ObjectSet<GetMeetingCalendarInputItem> _GetMeetingCalendarInputItems;
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingCalendarOutput> _GetMeetingCalendarOutputs;
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutputCeCreditItems in the schema.
        /// </summary>
        private ObjectSet<GetMeetingCalendarOutputCeCreditItem> _GetMeetingCalendarOutputCeCreditItems;
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutputItems in the schema.
        /// </summary>
        private ObjectSet<GetMeetingCalendarOutputItem> _GetMeetingCalendarOutputItems;
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutputSponsorItems in the schema.
        /// </summary>
        private ObjectSet<GetMeetingCalendarOutputSponsorItem> _GetMeetingCalendarOutputSponsorItems;
        /// <summary>
        /// There are no comments for GetMeetingDetailInputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingDetailInput> _GetMeetingDetailInputs;
        /// <summary>
        /// There are no comments for GetMeetingDetailOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingDetailOutput> _GetMeetingDetailOutputs;
        /// <summary>
        /// There are no comments for GetMeetingNavigationBarOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingNavigationBarOutput> _GetMeetingNavigationBarOutputs;
        /// <summary>
        /// There are no comments for GetMeetingNavigationBarOutputItems in the schema.
        /// </summary>
        private ObjectSet<GetMeetingNavigationBarOutputItem> _GetMeetingNavigationBarOutputItems;
        /// <summary>
        /// There are no comments for GetMeetingQuickInfoInputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingQuickInfoInput> _GetMeetingQuickInfoInputs;
        /// <summary>
        /// There are no comments for GetMeetingQuickInfoOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingQuickInfoOutput> _GetMeetingQuickInfoOutputs;
        /// <summary>
        /// There are no comments for GetMeetingSessionDateListOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionDateListOutput> _GetMeetingSessionDateListOutputs;
        /// <summary>
        /// There are no comments for GetMeetingSessionDatesInputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionDatesInput> _GetMeetingSessionDatesInputs;
        /// <summary>
        /// There are no comments for GetMeetingSessionDatesOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionDatesOutput> _GetMeetingSessionDatesOutputs;
        /// <summary>
        /// There are no comments for GetMeetingSessionPresenters in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionPresenter> _GetMeetingSessionPresenters;
        /// <summary>
        /// There are no comments for GetMeetingSessionsInputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionsInput> _GetMeetingSessionsInputs;
        /// <summary>
        /// There are no comments for GetMeetingSessionsLists in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionsList> _GetMeetingSessionsLists;
        /// <summary>
        /// There are no comments for GetMeetingSessionsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionsOutput> _GetMeetingSessionsOutputs;
        /// <summary>
        /// There are no comments for GetMeetingSessionTrackLists in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionTrackList> _GetMeetingSessionTrackLists;
        /// <summary>
        /// There are no comments for GetMeetingSessionTracksInputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionTracksInput> _GetMeetingSessionTracksInputs;
        /// <summary>
        /// There are no comments for GetMeetingSessionTracksOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMeetingSessionTracksOutput> _GetMeetingSessionTracksOutputs;
        /// <summary>
        /// There are no comments for GetMemberBenefitsInputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberBenefitsInput> _GetMemberBenefitsInputs;
        /// <summary>
        /// There are no comments for GetMemberBenefitsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberBenefitsOutput> _GetMemberBenefitsOutputs;
        /// <summary>
        /// There are no comments for GetMemberBenefitsOutputLists in the schema.
        /// </summary>
        private ObjectSet<GetMemberBenefitsOutputList> _GetMemberBenefitsOutputLists;
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailInputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryDetailInput> _GetMemberDirectoryDetailInputs;
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryDetailOutput> _GetMemberDirectoryDetailOutputs;
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailParams in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryDetailParam> _GetMemberDirectoryDetailParams;
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailResults in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryDetailResult> _GetMemberDirectoryDetailResults;
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailRows in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryDetailRow> _GetMemberDirectoryDetailRows;
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailSections in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryDetailSection> _GetMemberDirectoryDetailSections;
        /// <summary>
        /// There are no comments for GetMemberDirectorySearchInputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectorySearchInput> _GetMemberDirectorySearchInputs;
        /// <summary>
        /// There are no comments for GetMemberDirectorySearchOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectorySearchOutput> _GetMemberDirectorySearchOutputs;
        /// <summary>
        /// There are no comments for GetMemberDirectorySearchParams in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectorySearchParam> _GetMemberDirectorySearchParams;
        /// <summary>
        /// There are no comments for GetMemberDirectorySearchResults in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectorySearchResult> _GetMemberDirectorySearchResults;
        /// <summary>
        /// There are no comments for GetMemberDirectorySearchRows in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectorySearchRow> _GetMemberDirectorySearchRows;
        /// <summary>
        /// There are no comments for GetMemberDirectoryStructureFields in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryStructureField> _GetMemberDirectoryStructureFields;
        /// <summary>
        /// There are no comments for GetMemberDirectoryStructureInputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryStructureInput> _GetMemberDirectoryStructureInputs;
        /// <summary>
        /// There are no comments for GetMemberDirectoryStructureOptions in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryStructureOption> _GetMemberDirectoryStructureOptions;
        /// <summary>
        /// There are no comments for GetMemberDirectoryStructureOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberDirectoryStructureOutput> _GetMemberDirectoryStructureOutputs;
        /// <summary>
        /// There are no comments for GetMembershipOrderPreviewInputs in the schema.
        /// </summary>
        private ObjectSet<GetMembershipOrderPreviewInput> _GetMembershipOrderPreviewInputs;
        /// <summary>
        /// There are no comments for GetMembershipOrderPreviewOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMembershipOrderPreviewOutput> _GetMembershipOrderPreviewOutputs;
        /// <summary>
        /// There are no comments for GetMembershipOrderPreviewSubInputs in the schema.
        /// </summary>
        private ObjectSet<GetMembershipOrderPreviewSubInput> _GetMembershipOrderPreviewSubInputs;
        /// <summary>
        /// There are no comments for GetMemberSubProductsInputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberSubProductsInput> _GetMemberSubProductsInputs;
        /// <summary>
        /// There are no comments for GetMemberSubProductsOutputs in the schema.
        /// </summary>
        private ObjectSet<GetMemberSubProductsOutput> _GetMemberSubProductsOutputs;
        /// <summary>
        /// There are no comments for GetMemberSubProductsOutputLists in the schema.
        /// </summary>
        private ObjectSet<GetMemberSubProductsOutputList> _GetMemberSubProductsOutputLists;
        /// <summary>
        /// There are no comments for GetOnlineReportGenerateUrlInputs in the schema.
        /// </summary>
        private ObjectSet<GetOnlineReportGenerateUrlInput> _GetOnlineReportGenerateUrlInputs;
        /// <summary>
        /// There are no comments for GetOnlineReportGenerateUrlOutputs in the schema.
        /// </summary>
        private ObjectSet<GetOnlineReportGenerateUrlOutput> _GetOnlineReportGenerateUrlOutputs;
        /// <summary>
        /// There are no comments for GetOnlineReportGenerateUrlParams in the schema.
        /// </summary>
        private ObjectSet<GetOnlineReportGenerateUrlParam> _GetOnlineReportGenerateUrlParams;
        /// <summary>
        /// There are no comments for GetPageContentSuggestedInputs in the schema.
        /// </summary>
        private ObjectSet<GetPageContentSuggestedInput> _GetPageContentSuggestedInputs;
        /// <summary>
        /// There are no comments for GetPaymentAmountOutputs in the schema.
        /// </summary>
        private ObjectSet<GetPaymentAmountOutput> _GetPaymentAmountOutputs;
        /// <summary>
        /// There are no comments for GetPaymentTypeInputs in the schema.
        /// </summary>
        private ObjectSet<GetPaymentTypeInput> _GetPaymentTypeInputs;
        /// <summary>
        /// There are no comments for GetPaymentTypeOutputs in the schema.
        /// </summary>
        private ObjectSet<GetPaymentTypeOutput> _GetPaymentTypeOutputs;
        /// <summary>
        /// There are no comments for GetPayPalServerCredentialsInputs in the schema.
        /// </summary>
        private ObjectSet<GetPayPalServerCredentialsInput> _GetPayPalServerCredentialsInputs;
        /// <summary>
        /// There are no comments for GetProductRelatedFilesInputs in the schema.
        /// </summary>
        private ObjectSet<GetProductRelatedFilesInput> _GetProductRelatedFilesInputs;
        /// <summary>
        /// There are no comments for GetProductRelatedFilesOutputs in the schema.
        /// </summary>
        private ObjectSet<GetProductRelatedFilesOutput> _GetProductRelatedFilesOutputs;
        /// <summary>
        /// There are no comments for GetProductRelatedLinksInputs in the schema.
        /// </summary>
        private ObjectSet<GetProductRelatedLinksInput> _GetProductRelatedLinksInputs;
        /// <summary>
        /// There are no comments for GetProductRelatedLinksOutputs in the schema.
        /// </summary>
        private ObjectSet<GetProductRelatedLinksOutput> _GetProductRelatedLinksOutputs;
        /// <summary>
        /// There are no comments for GetProductsByIDInputs in the schema.
        /// </summary>
        private ObjectSet<GetProductsByIDInput> _GetProductsByIDInputs;
        /// <summary>
        /// There are no comments for GetProfileSuggestedInputs in the schema.
        /// </summary>
        private ObjectSet<GetProfileSuggestedInput> _GetProfileSuggestedInputs;
        /// <summary>
        /// There are no comments for GetReceiptOrdersSummaryInputs in the schema.
        /// </summary>
        private ObjectSet<GetReceiptOrdersSummaryInput> _GetReceiptOrdersSummaryInputs;
        /// <summary>
        /// There are no comments for GetReceiptOrdersSummaryOutputs in the schema.
        /// </summary>
        private ObjectSet<GetReceiptOrdersSummaryOutput> _GetReceiptOrdersSummaryOutputs;
        /// <summary>
        /// There are no comments for GetReportURLInputs in the schema.
        /// </summary>
        private ObjectSet<GetReportURLInput> _GetReportURLInputs;
        /// <summary>
        /// There are no comments for GetReportURLOutputs in the schema.
        /// </summary>
        private ObjectSet<GetReportURLOutput> _GetReportURLOutputs;
        /// <summary>
        /// There are no comments for GetShoppingCartOrderInputs in the schema.
        /// </summary>
        private ObjectSet<GetShoppingCartOrderInput> _GetShoppingCartOrderInputs;
        /// <summary>
        /// There are no comments for GetSSOCustomerByTokenInputs in the schema.
        /// </summary>
        private ObjectSet<GetSSOCustomerByTokenInput> _GetSSOCustomerByTokenInputs;
        /// <summary>
        /// There are no comments for GetSSOCustomerByTokenOutputs in the schema.
        /// </summary>
        private ObjectSet<GetSSOCustomerByTokenOutput> _GetSSOCustomerByTokenOutputs;
        /// <summary>
        /// There are no comments for GetZipLinkedChaptersInputs in the schema.
        /// </summary>
        private ObjectSet<GetZipLinkedChaptersInput> _GetZipLinkedChaptersInputs;
        /// <summary>
        /// There are no comments for GetZipLinkedChaptersOutputs in the schema.
        /// </summary>
        private ObjectSet<GetZipLinkedChaptersOutput> _GetZipLinkedChaptersOutputs;
        /// <summary>
        /// There are no comments for GetZipLinkedChaptersOutputLists in the schema.
        /// </summary>
        private ObjectSet<GetZipLinkedChaptersOutputList> _GetZipLinkedChaptersOutputLists;
        /// <summary>
        /// There are no comments for GroupCustomerLists in the schema.
        /// </summary>
        private ObjectSet<GroupCustomerList> _GroupCustomerLists;
        /// <summary>
        /// There are no comments for GroupPurchaseCustomerProductLists in the schema.
        /// </summary>
        private ObjectSet<GroupPurchaseCustomerProductList> _GroupPurchaseCustomerProductLists;
        /// <summary>
        /// There are no comments for ImageItems in the schema.
        /// </summary>
        private ObjectSet<ImageItem> _ImageItems;
        /// <summary>
        /// There are no comments for InvalidateCacheInputs in the schema.
        /// </summary>
        private ObjectSet<InvalidateCacheInput> _InvalidateCacheInputs;
        /// <summary>
        /// There are no comments for InvalidateCacheOutputs in the schema.
        /// </summary>
        private ObjectSet<InvalidateCacheOutput> _InvalidateCacheOutputs;
        /// <summary>
        /// There are no comments for MarketingLists in the schema.
        /// </summary>
        private ObjectSet<MarketingList> _MarketingLists;
        /// <summary>
        /// There are no comments for MarketingListDetails in the schema.
        /// </summary>
        private ObjectSet<MarketingListDetail> _MarketingListDetails;
        /// <summary>
        /// There are no comments for MeetingProducts in the schema.
        /// </summary>
        private ObjectSet<MeetingProduct> _MeetingProducts;
        /// <summary>
        /// There are no comments for MeetingRatess in the schema.
        /// </summary>
        private ObjectSet<MeetingRates> _MeetingRatess;
        /// <summary>
        /// There are no comments for MeetingRegistrationInputs in the schema.
        /// </summary>
        private ObjectSet<MeetingRegistrationInput> _MeetingRegistrationInputs;
        /// <summary>
        /// There are no comments for MeetingRegistrationOutputs in the schema.
        /// </summary>
        private ObjectSet<MeetingRegistrationOutput> _MeetingRegistrationOutputs;
        /// <summary>
        /// There are no comments for MeetingSessionDatess in the schema.
        /// </summary>
        private ObjectSet<MeetingSessionDates> _MeetingSessionDatess;
        /// <summary>
        /// There are no comments for MeetingSessionTrackss in the schema.
        /// </summary>
        private ObjectSet<MeetingSessionTracks> _MeetingSessionTrackss;
        /// <summary>
        /// There are no comments for MembershipInfos in the schema.
        /// </summary>
        private ObjectSet<MembershipInfo> _MembershipInfos;
        /// <summary>
        /// There are no comments for MobileAddNewContactRecordOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileAddNewContactRecordOutput> _MobileAddNewContactRecordOutputs;
        /// <summary>
        /// There are no comments for MobileAddToCartInputs in the schema.
        /// </summary>
        private ObjectSet<MobileAddToCartInput> _MobileAddToCartInputs;
        /// <summary>
        /// There are no comments for MobileAddToCartOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileAddToCartOutput> _MobileAddToCartOutputs;
        /// <summary>
        /// There are no comments for MobileApplyPaymentAndSaveOrderInputs in the schema.
        /// </summary>
        private ObjectSet<MobileApplyPaymentAndSaveOrderInput> _MobileApplyPaymentAndSaveOrderInputs;
        /// <summary>
        /// There are no comments for MobileApplyPaymentAndSaveOrderOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileApplyPaymentAndSaveOrderOutput> _MobileApplyPaymentAndSaveOrderOutputs;
        /// <summary>
        /// There are no comments for MobileBaseProfiles in the schema.
        /// </summary>
        private ObjectSet<MobileBaseProfile> _MobileBaseProfiles;
        /// <summary>
        /// There are no comments for MobileCallSubjects in the schema.
        /// </summary>
        private ObjectSet<MobileCallSubject> _MobileCallSubjects;
        /// <summary>
        /// There are no comments for MobileCallTopics in the schema.
        /// </summary>
        private ObjectSet<MobileCallTopic> _MobileCallTopics;
        /// <summary>
        /// There are no comments for MobileCallTypes in the schema.
        /// </summary>
        private ObjectSet<MobileCallType> _MobileCallTypes;
        /// <summary>
        /// There are no comments for MobileCommittees in the schema.
        /// </summary>
        private ObjectSet<MobileCommittee> _MobileCommittees;
        /// <summary>
        /// There are no comments for MobileCompanyContacts in the schema.
        /// </summary>
        private ObjectSet<MobileCompanyContact> _MobileCompanyContacts;
        /// <summary>
        /// There are no comments for MobileContactActivities in the schema.
        /// </summary>
        private ObjectSet<MobileContactActivity> _MobileContactActivities;
        /// <summary>
        /// There are no comments for MobileContactActivityDetails in the schema.
        /// </summary>
        private ObjectSet<MobileContactActivityDetail> _MobileContactActivityDetails;
        /// <summary>
        /// There are no comments for MobileCoordss in the schema.
        /// </summary>
        private ObjectSet<MobileCoords> _MobileCoordss;
        /// <summary>
        /// There are no comments for MobileDeleteAddressInputs in the schema.
        /// </summary>
        private ObjectSet<MobileDeleteAddressInput> _MobileDeleteAddressInputs;
        /// <summary>
        /// There are no comments for MobileDeleteCommunicationInputs in the schema.
        /// </summary>
        private ObjectSet<MobileDeleteCommunicationInput> _MobileDeleteCommunicationInputs;
        /// <summary>
        /// There are no comments for MobileDirectoryResultss in the schema.
        /// </summary>
        private ObjectSet<MobileDirectoryResults> _MobileDirectoryResultss;
        /// <summary>
        /// There are no comments for MobileEventFormats in the schema.
        /// </summary>
        private ObjectSet<MobileEventFormat> _MobileEventFormats;
        /// <summary>
        /// There are no comments for MobileExhibitorListings in the schema.
        /// </summary>
        private ObjectSet<MobileExhibitorListing> _MobileExhibitorListings;
        /// <summary>
        /// There are no comments for MobileFloorPlans in the schema.
        /// </summary>
        private ObjectSet<MobileFloorPlan> _MobileFloorPlans;
        /// <summary>
        /// There are no comments for MobileFullProfiles in the schema.
        /// </summary>
        private ObjectSet<MobileFullProfile> _MobileFullProfiles;
        /// <summary>
        /// There are no comments for MobileGetAutheBusinessURLInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetAutheBusinessURLInput> _MobileGetAutheBusinessURLInputs;
        /// <summary>
        /// There are no comments for MobileGetAutheBusinessURLOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetAutheBusinessURLOutput> _MobileGetAutheBusinessURLOutputs;
        /// <summary>
        /// There are no comments for MobileGetContactItemDetailInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetContactItemDetailInput> _MobileGetContactItemDetailInputs;
        /// <summary>
        /// There are no comments for MobileGetContactItemDetailOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetContactItemDetailOutput> _MobileGetContactItemDetailOutputs;
        /// <summary>
        /// There are no comments for MobileGetContactListingInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetContactListingInput> _MobileGetContactListingInputs;
        /// <summary>
        /// There are no comments for MobileGetContactListingOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetContactListingOutput> _MobileGetContactListingOutputs;
        /// <summary>
        /// There are no comments for MobileGetCustomerPreferencesInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetCustomerPreferencesInput> _MobileGetCustomerPreferencesInputs;
        /// <summary>
        /// There are no comments for MobileGetCustomerPreferencesOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetCustomerPreferencesOutput> _MobileGetCustomerPreferencesOutputs;
        /// <summary>
        /// There are no comments for MobileGetCustomerPreferencesOutputLists in the schema.
        /// </summary>
        private ObjectSet<MobileGetCustomerPreferencesOutputList> _MobileGetCustomerPreferencesOutputLists;
        /// <summary>
        /// There are no comments for MobileGetDirectoryListingInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetDirectoryListingInput> _MobileGetDirectoryListingInputs;
        /// <summary>
        /// There are no comments for MobileGetDirectoryListingOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetDirectoryListingOutput> _MobileGetDirectoryListingOutputs;
        /// <summary>
        /// There are no comments for MobileGetEmployeeListInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetEmployeeListInput> _MobileGetEmployeeListInputs;
        /// <summary>
        /// There are no comments for MobileGetEmployeeListOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetEmployeeListOutput> _MobileGetEmployeeListOutputs;
        /// <summary>
        /// There are no comments for MobileGetExhibitorDataClasss in the schema.
        /// </summary>
        private ObjectSet<MobileGetExhibitorDataClass> _MobileGetExhibitorDataClasss;
        /// <summary>
        /// There are no comments for MobileGetExhibitorDataInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetExhibitorDataInput> _MobileGetExhibitorDataInputs;
        /// <summary>
        /// There are no comments for MobileGetExhibitorDataOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetExhibitorDataOutput> _MobileGetExhibitorDataOutputs;
        /// <summary>
        /// There are no comments for MobileGetExhibitorDetailInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetExhibitorDetailInput> _MobileGetExhibitorDetailInputs;
        /// <summary>
        /// There are no comments for MobileGetExhibitorDetailOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetExhibitorDetailOutput> _MobileGetExhibitorDetailOutputs;
        /// <summary>
        /// There are no comments for MobileGetExhibitorListingInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetExhibitorListingInput> _MobileGetExhibitorListingInputs;
        /// <summary>
        /// There are no comments for MobileGetExhibitorListingOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetExhibitorListingOutput> _MobileGetExhibitorListingOutputs;
        /// <summary>
        /// There are no comments for MobileGetMeetingAgendaInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetMeetingAgendaInput> _MobileGetMeetingAgendaInputs;
        /// <summary>
        /// There are no comments for MobileGetMeetingAgendaOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetMeetingAgendaOutput> _MobileGetMeetingAgendaOutputs;
        /// <summary>
        /// There are no comments for MobileGetMeetingListingInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetMeetingListingInput> _MobileGetMeetingListingInputs;
        /// <summary>
        /// There are no comments for MobileGetMeetingListingOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetMeetingListingOutput> _MobileGetMeetingListingOutputs;
        /// <summary>
        /// There are no comments for MobileGetMeetingSessionListInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetMeetingSessionListInput> _MobileGetMeetingSessionListInputs;
        /// <summary>
        /// There are no comments for MobileGetMeetingSessionListOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetMeetingSessionListOutput> _MobileGetMeetingSessionListOutputs;
        /// <summary>
        /// There are no comments for MobileGetNotificationMessagesInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetNotificationMessagesInput> _MobileGetNotificationMessagesInputs;
        /// <summary>
        /// There are no comments for MobileGetNotificationMessagesOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetNotificationMessagesOutput> _MobileGetNotificationMessagesOutputs;
        /// <summary>
        /// There are no comments for MobileGetParticipationInfoInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetParticipationInfoInput> _MobileGetParticipationInfoInputs;
        /// <summary>
        /// There are no comments for MobileGetParticipationInfoOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetParticipationInfoOutput> _MobileGetParticipationInfoOutputs;
        /// <summary>
        /// There are no comments for MobileGetProductDetailInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetProductDetailInput> _MobileGetProductDetailInputs;
        /// <summary>
        /// There are no comments for MobileGetProductDetailOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetProductDetailOutput> _MobileGetProductDetailOutputs;
        /// <summary>
        /// There are no comments for MobileGetProductListInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetProductListInput> _MobileGetProductListInputs;
        /// <summary>
        /// There are no comments for MobileGetProductListOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetProductListOutput> _MobileGetProductListOutputs;
        /// <summary>
        /// There are no comments for MobileGetProductListWithSearchInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetProductListWithSearchInput> _MobileGetProductListWithSearchInputs;
        /// <summary>
        /// There are no comments for MobileGetProfileInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetProfileInput> _MobileGetProfileInputs;
        /// <summary>
        /// There are no comments for MobileGetProfileOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetProfileOutput> _MobileGetProfileOutputs;
        /// <summary>
        /// There are no comments for MobileGetPurchaseHistoryInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetPurchaseHistoryInput> _MobileGetPurchaseHistoryInputs;
        /// <summary>
        /// There are no comments for MobileGetPurchaseHistoryOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetPurchaseHistoryOutput> _MobileGetPurchaseHistoryOutputs;
        /// <summary>
        /// There are no comments for MobileGetRelationshipsInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetRelationshipsInput> _MobileGetRelationshipsInputs;
        /// <summary>
        /// There are no comments for MobileGetRelationshipsOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetRelationshipsOutput> _MobileGetRelationshipsOutputs;
        /// <summary>
        /// There are no comments for MobileGetSessionDetailInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetSessionDetailInput> _MobileGetSessionDetailInputs;
        /// <summary>
        /// There are no comments for MobileGetSessionDetailOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetSessionDetailOutput> _MobileGetSessionDetailOutputs;
        /// <summary>
        /// There are no comments for MobileGetSessionListInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetSessionListInput> _MobileGetSessionListInputs;
        /// <summary>
        /// There are no comments for MobileGetSessionListOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetSessionListOutput> _MobileGetSessionListOutputs;
        /// <summary>
        /// There are no comments for MobileGetShoppingCartSummaryInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetShoppingCartSummaryInput> _MobileGetShoppingCartSummaryInputs;
        /// <summary>
        /// There are no comments for MobileGetShoppingCartSummaryOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetShoppingCartSummaryOutput> _MobileGetShoppingCartSummaryOutputs;
        /// <summary>
        /// There are no comments for MobileGetStaffListInputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetStaffListInput> _MobileGetStaffListInputs;
        /// <summary>
        /// There are no comments for MobileGetStaffListOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileGetStaffListOutput> _MobileGetStaffListOutputs;
        /// <summary>
        /// There are no comments for MobileICalendars in the schema.
        /// </summary>
        private ObjectSet<MobileICalendar> _MobileICalendars;
        /// <summary>
        /// There are no comments for MobileIEventss in the schema.
        /// </summary>
        private ObjectSet<MobileIEvents> _MobileIEventss;
        /// <summary>
        /// There are no comments for MobileIsUserRegisteredInputs in the schema.
        /// </summary>
        private ObjectSet<MobileIsUserRegisteredInput> _MobileIsUserRegisteredInputs;
        /// <summary>
        /// There are no comments for MobileIsUserRegisteredOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileIsUserRegisteredOutput> _MobileIsUserRegisteredOutputs;
        /// <summary>
        /// There are no comments for MobileMaterials in the schema.
        /// </summary>
        private ObjectSet<MobileMaterial> _MobileMaterials;
        /// <summary>
        /// There are no comments for MobileMeetingAgendas in the schema.
        /// </summary>
        private ObjectSet<MobileMeetingAgenda> _MobileMeetingAgendas;
        /// <summary>
        /// There are no comments for MobileMeetingLocationLists in the schema.
        /// </summary>
        private ObjectSet<MobileMeetingLocationList> _MobileMeetingLocationLists;
        /// <summary>
        /// There are no comments for MobileMeetingSessions in the schema.
        /// </summary>
        private ObjectSet<MobileMeetingSession> _MobileMeetingSessions;
        /// <summary>
        /// There are no comments for MobileMeetingSubtopics in the schema.
        /// </summary>
        private ObjectSet<MobileMeetingSubtopic> _MobileMeetingSubtopics;
        /// <summary>
        /// There are no comments for MobileMeetingTopics in the schema.
        /// </summary>
        private ObjectSet<MobileMeetingTopic> _MobileMeetingTopics;
        /// <summary>
        /// There are no comments for MobileMemberships in the schema.
        /// </summary>
        private ObjectSet<MobileMembership> _MobileMemberships;
        /// <summary>
        /// There are no comments for MobileMessages in the schema.
        /// </summary>
        private ObjectSet<MobileMessage> _MobileMessages;
        /// <summary>
        /// There are no comments for MobileNameValuess in the schema.
        /// </summary>
        private ObjectSet<MobileNameValues> _MobileNameValuess;
        /// <summary>
        /// There are no comments for MobileNotificationMessages in the schema.
        /// </summary>
        private ObjectSet<MobileNotificationMessage> _MobileNotificationMessages;
        /// <summary>
        /// There are no comments for MobilePersonalAppointments in the schema.
        /// </summary>
        private ObjectSet<MobilePersonalAppointment> _MobilePersonalAppointments;
        /// <summary>
        /// There are no comments for MobilePhoneNumberss in the schema.
        /// </summary>
        private ObjectSet<MobilePhoneNumbers> _MobilePhoneNumberss;
        /// <summary>
        /// There are no comments for MobilePhotos in the schema.
        /// </summary>
        private ObjectSet<MobilePhoto> _MobilePhotos;
        /// <summary>
        /// There are no comments for MobileProductClassLists in the schema.
        /// </summary>
        private ObjectSet<MobileProductClassList> _MobileProductClassLists;
        /// <summary>
        /// There are no comments for MobileProductss in the schema.
        /// </summary>
        private ObjectSet<MobileProducts> _MobileProductss;
        /// <summary>
        /// There are no comments for MobileProfileAddressess in the schema.
        /// </summary>
        private ObjectSet<MobileProfileAddresses> _MobileProfileAddressess;
        /// <summary>
        /// There are no comments for MobileProfileGeos in the schema.
        /// </summary>
        private ObjectSet<MobileProfileGeo> _MobileProfileGeos;
        /// <summary>
        /// There are no comments for MobileProfileNames in the schema.
        /// </summary>
        private ObjectSet<MobileProfileName> _MobileProfileNames;
        /// <summary>
        /// There are no comments for MobileProfileOrganizations in the schema.
        /// </summary>
        private ObjectSet<MobileProfileOrganization> _MobileProfileOrganizations;
        /// <summary>
        /// There are no comments for MobilePurchaseItems in the schema.
        /// </summary>
        private ObjectSet<MobilePurchaseItem> _MobilePurchaseItems;
        /// <summary>
        /// There are no comments for MobileQuickLinks in the schema.
        /// </summary>
        private ObjectSet<MobileQuickLink> _MobileQuickLinks;
        /// <summary>
        /// There are no comments for MobileRelationships in the schema.
        /// </summary>
        private ObjectSet<MobileRelationship> _MobileRelationships;
        /// <summary>
        /// There are no comments for MobileSearchMeetingRegistrantsInputs in the schema.
        /// </summary>
        private ObjectSet<MobileSearchMeetingRegistrantsInput> _MobileSearchMeetingRegistrantsInputs;
        /// <summary>
        /// There are no comments for MobileSearchMeetingRegistrantsOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileSearchMeetingRegistrantsOutput> _MobileSearchMeetingRegistrantsOutputs;
        /// <summary>
        /// There are no comments for MobileSessions in the schema.
        /// </summary>
        private ObjectSet<MobileSession> _MobileSessions;
        /// <summary>
        /// There are no comments for MobileSessionDetailss in the schema.
        /// </summary>
        private ObjectSet<MobileSessionDetails> _MobileSessionDetailss;
        /// <summary>
        /// There are no comments for MobileShoppingCartItems in the schema.
        /// </summary>
        private ObjectSet<MobileShoppingCartItem> _MobileShoppingCartItems;
        /// <summary>
        /// There are no comments for MobileSpeakers in the schema.
        /// </summary>
        private ObjectSet<MobileSpeaker> _MobileSpeakers;
        /// <summary>
        /// There are no comments for MobileSponsors in the schema.
        /// </summary>
        private ObjectSet<MobileSponsor> _MobileSponsors;
        /// <summary>
        /// There are no comments for MobileStaffs in the schema.
        /// </summary>
        private ObjectSet<MobileStaff> _MobileStaffs;
        /// <summary>
        /// There are no comments for MobileSubSystemss in the schema.
        /// </summary>
        private ObjectSet<MobileSubSystems> _MobileSubSystemss;
        /// <summary>
        /// There are no comments for MobileTrackss in the schema.
        /// </summary>
        private ObjectSet<MobileTracks> _MobileTrackss;
        /// <summary>
        /// There are no comments for MobileValidateUserCredentialsInputs in the schema.
        /// </summary>
        private ObjectSet<MobileValidateUserCredentialsInput> _MobileValidateUserCredentialsInputs;
        /// <summary>
        /// There are no comments for MobileValidateUserCredentialsOutputs in the schema.
        /// </summary>
        private ObjectSet<MobileValidateUserCredentialsOutput> _MobileValidateUserCredentialsOutputs;
        /// <summary>
        /// There are no comments for MobileXbtContacts in the schema.
        /// </summary>
        private ObjectSet<MobileXbtContact> _MobileXbtContacts;
        /// <summary>
        /// There are no comments for MobileXbtProducts in the schema.
        /// </summary>
        private ObjectSet<MobileXbtProduct> _MobileXbtProducts;
        /// <summary>
        /// There are no comments for OBNORACompanyProfiles in the schema.
        /// </summary>
        private ObjectSet<OBNORACompanyProfile> _OBNORACompanyProfiles;
        /// <summary>
        /// There are no comments for OBNORACourseRelatedProducts in the schema.
        /// </summary>
        private ObjectSet<OBNORACourseRelatedProduct> _OBNORACourseRelatedProducts;
        /// <summary>
        /// There are no comments for OBNORACustomerDemographicss in the schema.
        /// </summary>
        private ObjectSet<OBNORACustomerDemographics> _OBNORACustomerDemographicss;
        /// <summary>
        /// There are no comments for OBNORACustomerRelationshipss in the schema.
        /// </summary>
        private ObjectSet<OBNORACustomerRelationships> _OBNORACustomerRelationshipss;
        /// <summary>
        /// There are no comments for OBNORAGetCensusContactsInputs in the schema.
        /// </summary>
        private ObjectSet<OBNORAGetCensusContactsInput> _OBNORAGetCensusContactsInputs;
        /// <summary>
        /// There are no comments for OBNORAGetCensusContactsOutputs in the schema.
        /// </summary>
        private ObjectSet<OBNORAGetCensusContactsOutput> _OBNORAGetCensusContactsOutputs;
        /// <summary>
        /// There are no comments for OBNORAUpdateCustomerRelationshipsInputs in the schema.
        /// </summary>
        private ObjectSet<OBNORAUpdateCustomerRelationshipsInput> _OBNORAUpdateCustomerRelationshipsInputs;
        /// <summary>
        /// There are no comments for OBNORAUpdateCustomerRelationshipsOutputs in the schema.
        /// </summary>
        private ObjectSet<OBNORAUpdateCustomerRelationshipsOutput> _OBNORAUpdateCustomerRelationshipsOutputs;
        /// <summary>
        /// There are no comments for OBNORAUpdateSurveyRelationshipsInputs in the schema.
        /// </summary>
        private ObjectSet<OBNORAUpdateSurveyRelationshipsInput> _OBNORAUpdateSurveyRelationshipsInputs;
        /// <summary>
        /// There are no comments for OBNORAUpdateSurveyRelationshipsOutputs in the schema.
        /// </summary>
        private ObjectSet<OBNORAUpdateSurveyRelationshipsOutput> _OBNORAUpdateSurveyRelationshipsOutputs;
        /// <summary>
        /// There are no comments for MtgBadgeItems in the schema.
        /// </summary>
        private ObjectSet<MtgBadgeItem> _MtgBadgeItems;
        /// <summary>
        /// There are no comments for MtgRegCustomerProductListInputs in the schema.
        /// </summary>
        private ObjectSet<MtgRegCustomerProductListInput> _MtgRegCustomerProductListInputs;
        /// <summary>
        /// There are no comments for MtgRegCustomerProductListOutputs in the schema.
        /// </summary>
        private ObjectSet<MtgRegCustomerProductListOutput> _MtgRegCustomerProductListOutputs;
        /// <summary>
        /// There are no comments for MtgRegCustomerSelectedProducts in the schema.
        /// </summary>
        private ObjectSet<MtgRegCustomerSelectedProduct> _MtgRegCustomerSelectedProducts;
        /// <summary>
        /// There are no comments for MtgRegCustomerSessionProducts in the schema.
        /// </summary>
        private ObjectSet<MtgRegCustomerSessionProduct> _MtgRegCustomerSessionProducts;
        /// <summary>
        /// There are no comments for MtgRegCustomerSessionProductListInputs in the schema.
        /// </summary>
        private ObjectSet<MtgRegCustomerSessionProductListInput> _MtgRegCustomerSessionProductListInputs;
        /// <summary>
        /// There are no comments for MtgRegCustomerSessionProductListOutputs in the schema.
        /// </summary>
        private ObjectSet<MtgRegCustomerSessionProductListOutput> _MtgRegCustomerSessionProductListOutputs;
        /// <summary>
        /// There are no comments for NavigationBarInputs in the schema.
        /// </summary>
        private ObjectSet<NavigationBarInput> _NavigationBarInputs;
        /// <summary>
        /// There are no comments for NavigationBarOutputs in the schema.
        /// </summary>
        private ObjectSet<NavigationBarOutput> _NavigationBarOutputs;
        /// <summary>
        /// There are no comments for NewCommitteeMemberss in the schema.
        /// </summary>
        private ObjectSet<NewCommitteeMembers> _NewCommitteeMemberss;
        /// <summary>
        /// There are no comments for NewCustomerCreditCardInputs in the schema.
        /// </summary>
        private ObjectSet<NewCustomerCreditCardInput> _NewCustomerCreditCardInputs;
        /// <summary>
        /// There are no comments for Nominations in the schema.
        /// </summary>
        private ObjectSet<Nomination> _Nominations;
        /// <summary>
        /// There are no comments for NominationAnswers in the schema.
        /// </summary>
        private ObjectSet<NominationAnswer> _NominationAnswers;
        /// <summary>
        /// There are no comments for NominationQuestions in the schema.
        /// </summary>
        private ObjectSet<NominationQuestion> _NominationQuestions;
        /// <summary>
        /// There are no comments for Nominees in the schema.
        /// </summary>
        private ObjectSet<Nominee> _Nominees;
        /// <summary>
        /// There are no comments for OrderAndLineNumberss in the schema.
        /// </summary>
        private ObjectSet<OrderAndLineNumbers> _OrderAndLineNumberss;
        /// <summary>
        /// There are no comments for OrderDetailBadges in the schema.
        /// </summary>
        private ObjectSet<OrderDetailBadge> _OrderDetailBadges;
        /// <summary>
        /// There are no comments for OrderDetailECDInfoList in the schema.
        /// </summary>
        private ObjectSet<OrderDetailECDInfo> _OrderDetailECDInfoList;
        /// <summary>
        /// There are no comments for OrderDetailInfos in the schema.
        /// </summary>
        private ObjectSet<OrderDetailInfo> _OrderDetailInfos;
        /// <summary>
        /// There are no comments for OrderDetailInfo540s in the schema.
        /// </summary>
        private ObjectSet<OrderDetailInfo540> _OrderDetailInfo540s;
        /// <summary>
        /// There are no comments for OrderDetailInfoViews in the schema.
        /// </summary>
        private ObjectSet<OrderDetailInfoView> _OrderDetailInfoViews;
        /// <summary>
        /// There are no comments for OrderFreeShippings in the schema.
        /// </summary>
        private ObjectSet<OrderFreeShipping> _OrderFreeShippings;
        /// <summary>
        /// There are no comments for OrderFreeShippingInfoViews in the schema.
        /// </summary>
        private ObjectSet<OrderFreeShippingInfoView> _OrderFreeShippingInfoViews;
        /// <summary>
        /// There are no comments for OrderLines in the schema.
        /// </summary>
        private ObjectSet<OrderLine> _OrderLines;
        /// <summary>
        /// There are no comments for OrderMasterInfos in the schema.
        /// </summary>
        private ObjectSet<OrderMasterInfo> _OrderMasterInfos;
        /// <summary>
        /// There are no comments for OrderMasterInfo540s in the schema.
        /// </summary>
        private ObjectSet<OrderMasterInfo540> _OrderMasterInfo540s;
        /// <summary>
        /// There are no comments for OrderMembershipInformationViews in the schema.
        /// </summary>
        private ObjectSet<OrderMembershipInformationView> _OrderMembershipInformationViews;
        /// <summary>
        /// There are no comments for OrderMembershipInfoViews in the schema.
        /// </summary>
        private ObjectSet<OrderMembershipInfoView> _OrderMembershipInfoViews;
        /// <summary>
        /// There are no comments for OrderNumberParams in the schema.
        /// </summary>
        private ObjectSet<OrderNumberParam> _OrderNumberParams;
        /// <summary>
        /// There are no comments for OrderPaymentDetails in the schema.
        /// </summary>
        private ObjectSet<OrderPaymentDetail> _OrderPaymentDetails;
        /// <summary>
        /// There are no comments for OrderQuestionnaireItems in the schema.
        /// </summary>
        private ObjectSet<OrderQuestionnaireItem> _OrderQuestionnaireItems;
        /// <summary>
        /// There are no comments for PaidRecieptDetails in the schema.
        /// </summary>
        private ObjectSet<PaidRecieptDetail> _PaidRecieptDetails;
        /// <summary>
        /// There are no comments for PayOrderInputs in the schema.
        /// </summary>
        private ObjectSet<PayOrderInput> _PayOrderInputs;
        /// <summary>
        /// There are no comments for PayOrderOutputs in the schema.
        /// </summary>
        private ObjectSet<PayOrderOutput> _PayOrderOutputs;
        /// <summary>
        /// There are no comments for PayPalServerCredentials in the schema.
        /// </summary>
        private ObjectSet<PayPalServerCredential> _PayPalServerCredentials;
        /// <summary>
        /// There are no comments for PriceItems in the schema.
        /// </summary>
        private ObjectSet<PriceItem> _PriceItems;
        /// <summary>
        /// There are no comments for ProductComponents in the schema.
        /// </summary>
        private ObjectSet<ProductComponent> _ProductComponents;
        /// <summary>
        /// There are no comments for ProductECDDownloadFiles in the schema.
        /// </summary>
        private ObjectSet<ProductECDDownloadFile> _ProductECDDownloadFiles;
        /// <summary>
        /// There are no comments for ProductEducationCreditss in the schema.
        /// </summary>
        private ObjectSet<ProductEducationCredits> _ProductEducationCreditss;
        /// <summary>
        /// There are no comments for ProductFiles in the schema.
        /// </summary>
        private ObjectSet<ProductFile> _ProductFiles;
        /// <summary>
        /// There are no comments for ProductIcons in the schema.
        /// </summary>
        private ObjectSet<ProductIcon> _ProductIcons;
        /// <summary>
        /// There are no comments for ProductListingDetailInputs in the schema.
        /// </summary>
        private ObjectSet<ProductListingDetailInput> _ProductListingDetailInputs;
        /// <summary>
        /// There are no comments for ProductListingDetailOutputs in the schema.
        /// </summary>
        private ObjectSet<ProductListingDetailOutput> _ProductListingDetailOutputs;
        /// <summary>
        /// There are no comments for ProductListingInputs in the schema.
        /// </summary>
        private ObjectSet<ProductListingInput> _ProductListingInputs;
        /// <summary>
        /// There are no comments for ProductListingItems in the schema.
        /// </summary>
        private ObjectSet<ProductListingItem> _ProductListingItems;
        /// <summary>
        /// There are no comments for ProductListingOutputs in the schema.
        /// </summary>
        private ObjectSet<ProductListingOutput> _ProductListingOutputs;
        /// <summary>
        /// There are no comments for ProductMarketingItems in the schema.
        /// </summary>
        private ObjectSet<ProductMarketingItem> _ProductMarketingItems;
        /// <summary>
        /// There are no comments for ProductMarketingOutputs in the schema.
        /// </summary>
        private ObjectSet<ProductMarketingOutput> _ProductMarketingOutputs;
        /// <summary>
        /// There are no comments for ProductOptionItems in the schema.
        /// </summary>
        private ObjectSet<ProductOptionItem> _ProductOptionItems;
        /// <summary>
        /// There are no comments for ProductOptionListItems in the schema.
        /// </summary>
        private ObjectSet<ProductOptionListItem> _ProductOptionListItems;
        /// <summary>
        /// There are no comments for ProductOptionSetups in the schema.
        /// </summary>
        private ObjectSet<ProductOptionSetup> _ProductOptionSetups;
        /// <summary>
        /// There are no comments for ProductQuantityDiscounts in the schema.
        /// </summary>
        private ObjectSet<ProductQuantityDiscount> _ProductQuantityDiscounts;
        /// <summary>
        /// There are no comments for ProductRelatedCustomers in the schema.
        /// </summary>
        private ObjectSet<ProductRelatedCustomer> _ProductRelatedCustomers;
        /// <summary>
        /// There are no comments for ProductRelatedDetailss in the schema.
        /// </summary>
        private ObjectSet<ProductRelatedDetails> _ProductRelatedDetailss;
        /// <summary>
        /// There are no comments for ProductRelatedFiles in the schema.
        /// </summary>
        private ObjectSet<ProductRelatedFile> _ProductRelatedFiles;
        /// <summary>
        /// There are no comments for ProductRelatedLinks in the schema.
        /// </summary>
        private ObjectSet<ProductRelatedLink> _ProductRelatedLinks;
        /// <summary>
        /// There are no comments for ProductRelations in the schema.
        /// </summary>
        private ObjectSet<ProductRelation> _ProductRelations;
        /// <summary>
        /// There are no comments for ProductRelationsInputs in the schema.
        /// </summary>
        private ObjectSet<ProductRelationsInput> _ProductRelationsInputs;
        /// <summary>
        /// There are no comments for ProductRelationsOutputs in the schema.
        /// </summary>
        private ObjectSet<ProductRelationsOutput> _ProductRelationsOutputs;
        /// <summary>
        /// There are no comments for ProductSEOAdditionalMetadataItem in the schema.
        /// </summary>
        private ObjectSet<ProductSEOAdditionalMetadataItem> _ProductSEOAdditionalMetadataItem;
        /// <summary>
        /// There are no comments for ProductSocialUsages in the schema.
        /// </summary>
        private ObjectSet<ProductSocialUsage> _ProductSocialUsages;
        /// <summary>
        /// There are no comments for ProductStarRatings in the schema.
        /// </summary>
        private ObjectSet<ProductStarRating> _ProductStarRatings;
        /// <summary>
        /// There are no comments for ProductStarRatingAddNewInputs in the schema.
        /// </summary>
        private ObjectSet<ProductStarRatingAddNewInput> _ProductStarRatingAddNewInputs;
        /// <summary>
        /// There are no comments for ProductStarRatingIdParams in the schema.
        /// </summary>
        private ObjectSet<ProductStarRatingIdParam> _ProductStarRatingIdParams;
        /// <summary>
        /// There are no comments for ProductStarRatingReportAbuseInputs in the schema.
        /// </summary>
        private ObjectSet<ProductStarRatingReportAbuseInput> _ProductStarRatingReportAbuseInputs;
        /// <summary>
        /// There are no comments for ProductSubTypes in the schema.
        /// </summary>
        private ObjectSet<ProductSubType> _ProductSubTypes;
        /// <summary>
        /// There are no comments for ProductTypes in the schema.
        /// </summary>
        private ObjectSet<ProductType> _ProductTypes;
        /// <summary>
        /// There are no comments for ReceiptAndCreditCardTypes in the schema.
        /// </summary>
        private ObjectSet<ReceiptAndCreditCardType> _ReceiptAndCreditCardTypes;
        /// <summary>
        /// There are no comments for RenewalAdditionalBenefits in the schema.
        /// </summary>
        private ObjectSet<RenewalAdditionalBenefit> _RenewalAdditionalBenefits;
        /// <summary>
        /// There are no comments for RenewalChapters in the schema.
        /// </summary>
        private ObjectSet<RenewalChapter> _RenewalChapters;
        /// <summary>
        /// There are no comments for RenewalComponents in the schema.
        /// </summary>
        private ObjectSet<RenewalComponent> _RenewalComponents;
        /// <summary>
        /// There are no comments for RenewalGifts in the schema.
        /// </summary>
        private ObjectSet<RenewalGift> _RenewalGifts;
        /// <summary>
        /// There are no comments for RenewalGiftRates in the schema.
        /// </summary>
        private ObjectSet<RenewalGiftRate> _RenewalGiftRates;
        /// <summary>
        /// There are no comments for RenewalInputs in the schema.
        /// </summary>
        private ObjectSet<RenewalInput> _RenewalInputs;
        /// <summary>
        /// There are no comments for RenewalMembershipRates in the schema.
        /// </summary>
        private ObjectSet<RenewalMembershipRate> _RenewalMembershipRates;
        /// <summary>
        /// There are no comments for RenewalNationalMemberships in the schema.
        /// </summary>
        private ObjectSet<RenewalNationalMembership> _RenewalNationalMemberships;
        /// <summary>
        /// There are no comments for RenewalOutputs in the schema.
        /// </summary>
        private ObjectSet<RenewalOutput> _RenewalOutputs;
        /// <summary>
        /// There are no comments for RenewalRateDefaultBenefits in the schema.
        /// </summary>
        private ObjectSet<RenewalRateDefaultBenefit> _RenewalRateDefaultBenefits;
        /// <summary>
        /// There are no comments for RenewalSpecialInterestGroups in the schema.
        /// </summary>
        private ObjectSet<RenewalSpecialInterestGroup> _RenewalSpecialInterestGroups;
        /// <summary>
        /// There are no comments for RenewalSubProductItems in the schema.
        /// </summary>
        private ObjectSet<RenewalSubProductItem> _RenewalSubProductItems;
        /// <summary>
        /// There are no comments for ReverseReceiptInputs in the schema.
        /// </summary>
        private ObjectSet<ReverseReceiptInput> _ReverseReceiptInputs;
        /// <summary>
        /// There are no comments for ReverseReceiptOutputs in the schema.
        /// </summary>
        private ObjectSet<ReverseReceiptOutput> _ReverseReceiptOutputs;
        /// <summary>
        /// There are no comments for RosterItems in the schema.
        /// </summary>
        private ObjectSet<RosterItem> _RosterItems;
        /// <summary>
        /// There are no comments for SaveAddressInputs in the schema.
        /// </summary>
        private ObjectSet<SaveAddressInput> _SaveAddressInputs;
        /// <summary>
        /// There are no comments for SaveAddressOutputs in the schema.
        /// </summary>
        private ObjectSet<SaveAddressOutput> _SaveAddressOutputs;
        /// <summary>
        /// There are no comments for SaveCusSegmentControlInputs in the schema.
        /// </summary>
        private ObjectSet<SaveCusSegmentControlInput> _SaveCusSegmentControlInputs;
        /// <summary>
        /// There are no comments for SaveCustomerInputs in the schema.
        /// </summary>
        private ObjectSet<SaveCustomerInput> _SaveCustomerInputs;
        /// <summary>
        /// There are no comments for SaveCustomerOutputs in the schema.
        /// </summary>
        private ObjectSet<SaveCustomerOutput> _SaveCustomerOutputs;
        /// <summary>
        /// There are no comments for SaveCustomerSubAuditInfoInputs in the schema.
        /// </summary>
        private ObjectSet<SaveCustomerSubAuditInfoInput> _SaveCustomerSubAuditInfoInputs;
        /// <summary>
        /// There are no comments for SavedBadges in the schema.
        /// </summary>
        private ObjectSet<SavedBadge> _SavedBadges;
        /// <summary>
        /// There are no comments for SaveShoppingCartOrderInputs in the schema.
        /// </summary>
        private ObjectSet<SaveShoppingCartOrderInput> _SaveShoppingCartOrderInputs;
        /// <summary>
        /// There are no comments for SendEmailInputs in the schema.
        /// </summary>
        private ObjectSet<SendEmailInput> _SendEmailInputs;
        /// <summary>
        /// There are no comments for SendEmailOutputs in the schema.
        /// </summary>
        private ObjectSet<SendEmailOutput> _SendEmailOutputs;
        /// <summary>
        /// There are no comments for SessionDateLists in the schema.
        /// </summary>
        private ObjectSet<SessionDateList> _SessionDateLists;
        /// <summary>
        /// There are no comments for SetOrderDetailLineRenewCCStatusInputs in the schema.
        /// </summary>
        private ObjectSet<SetOrderDetailLineRenewCCStatusInput> _SetOrderDetailLineRenewCCStatusInputs;
        /// <summary>
        /// There are no comments for ShoppingCartOrderComponents in the schema.
        /// </summary>
        private ObjectSet<ShoppingCartOrderComponent> _ShoppingCartOrderComponents;
        /// <summary>
        /// There are no comments for Entity1s in the schema.
        /// </summary>
        private ObjectSet<ShoppingCartOrderDCDFile> _Entity1s;
        /// <summary>
        /// There are no comments for ShoppingCartOrderDetails in the schema.
        /// </summary>
        private ObjectSet<ShoppingCartOrderDetail> _ShoppingCartOrderDetails;
        /// <summary>
        /// There are no comments for ShoppingCartOrderSummaryOutputs in the schema.
        /// </summary>
        private ObjectSet<ShoppingCartOrderSummaryOutput> _ShoppingCartOrderSummaryOutputs;
        /// <summary>
        /// There are no comments for ShptCheckboxStatuss in the schema.
        /// </summary>
        private ObjectSet<ShptCheckboxStatus> _ShptCheckboxStatuss;
        /// <summary>
        /// There are no comments for ShptCustomerInformations in the schema.
        /// </summary>
        private ObjectSet<ShptCustomerInformation> _ShptCustomerInformations;
        /// <summary>
        /// There are no comments for ShptGetQuickLinkss in the schema.
        /// </summary>
        private ObjectSet<ShptGetQuickLinks> _ShptGetQuickLinkss;
        /// <summary>
        /// There are no comments for ShptMemberSearchInputs in the schema.
        /// </summary>
        private ObjectSet<ShptMemberSearchInput> _ShptMemberSearchInputs;
        /// <summary>
        /// There are no comments for ShptMemberSearchOutputs in the schema.
        /// </summary>
        private ObjectSet<ShptMemberSearchOutput> _ShptMemberSearchOutputs;
        /// <summary>
        /// There are no comments for ShptMyMembers in the schema.
        /// </summary>
        private ObjectSet<ShptMyMember> _ShptMyMembers;
        /// <summary>
        /// There are no comments for ShptQuickLinkChangeInputs in the schema.
        /// </summary>
        private ObjectSet<ShptQuickLinkChangeInput> _ShptQuickLinkChangeInputs;
        /// <summary>
        /// There are no comments for ShptQuickLinkChangeOutputs in the schema.
        /// </summary>
        private ObjectSet<ShptQuickLinkChangeOutput> _ShptQuickLinkChangeOutputs;
        /// <summary>
        /// There are no comments for ShptSubDefaultChangeInputs in the schema.
        /// </summary>
        private ObjectSet<ShptSubDefaultChangeInput> _ShptSubDefaultChangeInputs;
        /// <summary>
        /// There are no comments for ShptSubDefaultChangeOutputs in the schema.
        /// </summary>
        private ObjectSet<ShptSubDefaultChangeOutput> _ShptSubDefaultChangeOutputs;
        /// <summary>
        /// There are no comments for States in the schema.
        /// </summary>
        private ObjectSet<State> _States;
        /// <summary>
        /// There are no comments for StoredProcedureOutputs in the schema.
        /// </summary>
        private ObjectSet<StoredProcedureOutput> _StoredProcedureOutputs;
        /// <summary>
        /// There are no comments for StoredProcedureParameters in the schema.
        /// </summary>
        private ObjectSet<StoredProcedureParameter> _StoredProcedureParameters;
        /// <summary>
        /// There are no comments for StoredProcedureRequests in the schema.
        /// </summary>
        private ObjectSet<StoredProcedureRequest> _StoredProcedureRequests;
        /// <summary>
        /// There are no comments for SubgroupRosters in the schema.
        /// </summary>
        private ObjectSet<SubgroupRoster> _SubgroupRosters;
        /// <summary>
        /// There are no comments for SubgroupRosterInputs in the schema.
        /// </summary>
        private ObjectSet<SubgroupRosterInput> _SubgroupRosterInputs;
        /// <summary>
        /// There are no comments for SubgroupRosterItems in the schema.
        /// </summary>
        private ObjectSet<SubgroupRosterItem> _SubgroupRosterItems;
        /// <summary>
        /// There are no comments for SubscriptionProducts in the schema.
        /// </summary>
        private ObjectSet<SubscriptionProduct> _SubscriptionProducts;
        /// <summary>
        /// There are no comments for TestNew1s in the schema.
        /// </summary>
        private ObjectSet<TestNew1> _TestNew1s;
        /// <summary>
        /// There are no comments for TransferCartInputs in the schema.
        /// </summary>
        private ObjectSet<TransferCartInput> _TransferCartInputs;
        /// <summary>
        /// There are no comments for TransferCartOutputs in the schema.
        /// </summary>
        private ObjectSet<TransferCartOutput> _TransferCartOutputs;
        /// <summary>
        /// There are no comments for TransferReceiptInputs in the schema.
        /// </summary>
        private ObjectSet<TransferReceiptInput> _TransferReceiptInputs;
        /// <summary>
        /// There are no comments for TransferReceiptOutputs in the schema.
        /// </summary>
        private ObjectSet<TransferReceiptOutput> _TransferReceiptOutputs;
        /// <summary>
        /// There are no comments for TributeCardInputs in the schema.
        /// </summary>
        private ObjectSet<TributeCardInput> _TributeCardInputs;
        /// <summary>
        /// There are no comments for UpdateBoothInfoInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateBoothInfoInput> _UpdateBoothInfoInputs;
        /// <summary>
        /// There are no comments for UpdateBoothInfoOutputs in the schema.
        /// </summary>
        private ObjectSet<UpdateBoothInfoOutput> _UpdateBoothInfoOutputs;
        /// <summary>
        /// There are no comments for UpdateCustomerCreditCardInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateCustomerCreditCardInput> _UpdateCustomerCreditCardInputs;
        /// <summary>
        /// There are no comments for UpdateNameDemographicInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateNameDemographicInput> _UpdateNameDemographicInputs;
        /// <summary>
        /// There are no comments for UpdateOrderInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateOrderInput> _UpdateOrderInputs;
        /// <summary>
        /// There are no comments for UpdateRenewalAdditionalBenefits in the schema.
        /// </summary>
        private ObjectSet<UpdateRenewalAdditionalBenefit> _UpdateRenewalAdditionalBenefits;
        /// <summary>
        /// There are no comments for UpdateRenewalGifts in the schema.
        /// </summary>
        private ObjectSet<UpdateRenewalGift> _UpdateRenewalGifts;
        /// <summary>
        /// There are no comments for UpdateRenewalNationalMemberships in the schema.
        /// </summary>
        private ObjectSet<UpdateRenewalNationalMembership> _UpdateRenewalNationalMemberships;
        /// <summary>
        /// There are no comments for UpdateRenewalOrderInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateRenewalOrderInput> _UpdateRenewalOrderInputs;
        /// <summary>
        /// There are no comments for UpdateRenewalOrderOutputs in the schema.
        /// </summary>
        private ObjectSet<UpdateRenewalOrderOutput> _UpdateRenewalOrderOutputs;
        /// <summary>
        /// There are no comments for UpdateShoppingCartOrderInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateShoppingCartOrderInput> _UpdateShoppingCartOrderInputs;
        /// <summary>
        /// There are no comments for UpdateSSOEmailInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateSSOEmailInput> _UpdateSSOEmailInputs;
        /// <summary>
        /// There are no comments for UpdateSSOEmailOutputs in the schema.
        /// </summary>
        private ObjectSet<UpdateSSOEmailOutput> _UpdateSSOEmailOutputs;
        /// <summary>
        /// There are no comments for UpdateSSOPasswordInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateSSOPasswordInput> _UpdateSSOPasswordInputs;
        /// <summary>
        /// There are no comments for UpdateSSOPasswordOutputs in the schema.
        /// </summary>
        private ObjectSet<UpdateSSOPasswordOutput> _UpdateSSOPasswordOutputs;
        /// <summary>
        /// There are no comments for UpdateSSOUsernameInputs in the schema.
        /// </summary>
        private ObjectSet<UpdateSSOUsernameInput> _UpdateSSOUsernameInputs;
        /// <summary>
        /// There are no comments for UpdateSSOUsernameOutputs in the schema.
        /// </summary>
        private ObjectSet<UpdateSSOUsernameOutput> _UpdateSSOUsernameOutputs;
        /// <summary>
        /// There are no comments for UploadCusImageInputs in the schema.
        /// </summary>
        private ObjectSet<UploadCusImageInput> _UploadCusImageInputs;
        /// <summary>
        /// There are no comments for UploadCusImageOutputs in the schema.
        /// </summary>
        private ObjectSet<UploadCusImageOutput> _UploadCusImageOutputs;
        /// <summary>
        /// There are no comments for UserDefinedObnoraCensusWebCustomerSegmentControlView1s in the schema.
        /// </summary>
        private ObjectSet<UserDefinedObnoraCensusWebCustomerSegmentControlView1> _UserDefinedObnoraCensusWebCustomerSegmentControlView1s;
        /// <summary>
        /// There are no comments for UserDefinedWebRegions in the schema.
        /// </summary>
        private ObjectSet<UserDefinedWebRegion> _UserDefinedWebRegions;
        /// <summary>
        /// There are no comments for UserIdInputs in the schema.
        /// </summary>
        private ObjectSet<UserIdInput> _UserIdInputs;
        /// <summary>
        /// There are no comments for ValidationIssues in the schema.
        /// </summary>
        private ObjectSet<ValidationIssue> _ValidationIssues;
        /// <summary>
        /// There are no comments for ValidationIssueResponses in the schema.
        /// </summary>
        private ObjectSet<ValidationIssueResponse> _ValidationIssueResponses;
        /// <summary>
        /// There are no comments for ValidationIssueResponseOptions in the schema.
        /// </summary>
        private ObjectSet<ValidationIssueResponseOption> _ValidationIssueResponseOptions;
        /// <summary>
        /// There are no comments for WebApplicationContactTypes in the schema.
        /// </summary>
        private ObjectSet<WebApplicationContactType> _WebApplicationContactTypes;
        /// <summary>
        /// There are no comments for WebCatalogCredits in the schema.
        /// </summary>
        private ObjectSet<WebCatalogCredit> _WebCatalogCredits;
        /// <summary>
        /// There are no comments for WebCatalogInstances in the schema.
        /// </summary>
        private ObjectSet<WebCatalogInstance> _WebCatalogInstances;
        /// <summary>
        /// There are no comments for WebContactUss in the schema.
        /// </summary>
        private ObjectSet<WebContactUs> _WebContactUss;
        /// <summary>
        /// There are no comments for WebControlParameters in the schema.
        /// </summary>
        private ObjectSet<WebControlParameter> _WebControlParameters;
        /// <summary>
        /// There are no comments for WebCreateCusRegionInputs in the schema.
        /// </summary>
        private ObjectSet<WebCreateCusRegionInput> _WebCreateCusRegionInputs;
        /// <summary>
        /// There are no comments for WebCreateCusRegionOutputs in the schema.
        /// </summary>
        private ObjectSet<WebCreateCusRegionOutput> _WebCreateCusRegionOutputs;
        /// <summary>
        /// There are no comments for WebCusRegions in the schema.
        /// </summary>
        private ObjectSet<WebCusRegion> _WebCusRegions;
        /// <summary>
        /// There are no comments for WebCusSegControlsInputs in the schema.
        /// </summary>
        private ObjectSet<WebCusSegControlsInput> _WebCusSegControlsInputs;
        /// <summary>
        /// There are no comments for WebCusSegments in the schema.
        /// </summary>
        private ObjectSet<WebCusSegment> _WebCusSegments;
        /// <summary>
        /// There are no comments for WebCusSegmentss in the schema.
        /// </summary>
        private ObjectSet<WebCusSegments> _WebCusSegmentss;
        /// <summary>
        /// There are no comments for WebCustomerSegmentControlViews in the schema.
        /// </summary>
        private ObjectSet<WebCustomerSegmentControlView> _WebCustomerSegmentControlViews;
        /// <summary>
        /// There are no comments for WebCustomerSegmentEmployeeRosterViewList in the schema.
        /// </summary>
        private ObjectSet<WebCustomerSegmentEmployeeRosterView> _WebCustomerSegmentEmployeeRosterViewList;
        /// <summary>
        /// There are no comments for WebDeleteCusRegionInputs in the schema.
        /// </summary>
        private ObjectSet<WebDeleteCusRegionInput> _WebDeleteCusRegionInputs;
        /// <summary>
        /// There are no comments for WebDeleteCusRegionOutputs in the schema.
        /// </summary>
        private ObjectSet<WebDeleteCusRegionOutput> _WebDeleteCusRegionOutputs;
        /// <summary>
        /// There are no comments for WebMembershipJoinProducts in the schema.
        /// </summary>
        private ObjectSet<WebMembershipJoinProduct> _WebMembershipJoinProducts;
        /// <summary>
        /// There are no comments for WebMembershipRenewalOrderViews in the schema.
        /// </summary>
        private ObjectSet<WebMembershipRenewalOrderView> _WebMembershipRenewalOrderViews;
        /// <summary>
        /// There are no comments for WebOrderBalanceViews in the schema.
        /// </summary>
        private ObjectSet<WebOrderBalanceView> _WebOrderBalanceViews;
        /// <summary>
        /// There are no comments for WebProductViews in the schema.
        /// </summary>
        private ObjectSet<WebProductView> _WebProductViews;
        /// <summary>
        /// There are no comments for WebShoppingCartItems in the schema.
        /// </summary>
        private ObjectSet<WebShoppingCartItem> _WebShoppingCartItems;
        /// <summary>
        /// There are no comments for WebShoppingCartItemBadges in the schema.
        /// </summary>
        private ObjectSet<WebShoppingCartItemBadge> _WebShoppingCartItemBadges;
        /// <summary>
        /// There are no comments for WebShoppingCartItemQuestionnaires in the schema.
        /// </summary>
        private ObjectSet<WebShoppingCartItemQuestionnaire> _WebShoppingCartItemQuestionnaires;
        /// <summary>
        /// There are no comments for WebShoppingCartItemWorkflows in the schema.
        /// </summary>
        private ObjectSet<WebShoppingCartItemWorkflow> _WebShoppingCartItemWorkflows;
        /// <summary>
        /// There are no comments for ProductPricingInfos in the schema.
        /// </summary>
        private ObjectSet<ProductPricingInfo> _ProductPricingInfos;
        /// <summary>
        /// There are no comments for ProductYourPriceInfos in the schema.
        /// </summary>
        private ObjectSet<ProductYourPriceInfo> _ProductYourPriceInfos;
    }
}
#pragma warning restore 1591

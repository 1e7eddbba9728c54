/*
 * Registers new objects with an Entity Framework ObjectContext, one typed method per entity set,
 * each passing a set name and the object to the inherited AddObject. All the methods share the
 * context's single object state tracking, so an object added here is only marked as pending
 * insertion, and nothing reaches the store until SaveChanges is called on the same context
 * instance. Callers therefore add every object they need first and save once afterwards. The
 * string in each call, not the method name or the parameter type, picks the target set, and it
 * must match a set declared in the context's model for the add to succeed.
 */
using System.Data.Objects;




namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	public partial class MilerelEntitiesOBNORA : ObjectContext
	{
				/// <summary>
				/// AddObject itself accepts any object, so the typed parameter here is what keeps a
				/// caller from passing, say, an OrderLine into the MobileXbtProducts set at compile
				/// time; the wrapper adds no other check.
				/// </summary>
				public void AddToMobileXbtProducts(MobileXbtProduct entity)
		{
			// The set name is unqualified, so AddObject resolves it against the context's default
			// container. Because the compiler never checks the string, a name with no matching set
			// in the model only fails when this line runs.
			base.AddObject("MobileXbtProducts", entity);
		}

		/// <summary>
		/// After this call the profile is in the Added state; if the context is discarded without
		/// SaveChanges, the pending insert is dropped and the store never sees it.
		/// </summary>
		public void AddToOBNORACompanyProfiles(OBNORACompanyProfile entity)
		{
			base.AddObject("OBNORACompanyProfiles", entity);
		}

		public void AddToOBNORACourseRelatedProducts(OBNORACourseRelatedProduct entity)
		{
			base.AddObject("OBNORACourseRelatedProducts", entity);
		}

		public void AddToOBNORACustomerDemographicss(OBNORACustomerDemographics entity)
		{
			// The set name must stay "OBNORACustomerDemographicss", doubled "s" included. A
			// lookup under a single "s" would not resolve to this set.
			base.AddObject("OBNORACustomerDemographicss", entity);
		}

		/// <summary>
		/// Like the demographics set above, this name is formed by appending "s" to a type name
		/// that already ends in one, and both the method name and the string keep the doubled
		/// letter.
		/// </summary>
		public void AddToOBNORACustomerRelationshipss(OBNORACustomerRelationships entity)
		{
			base.AddObject("OBNORACustomerRelationshipss", entity);
		}

		/// <summary>
		/// Input and output classes such as these census contact types are handled exactly like the
		/// other entities: each add queues one insert into its own set and nothing more.
		/// </summary>
		public void AddToOBNORAGetCensusContactsInputs(OBNORAGetCensusContactsInput entity)
		{
			base.AddObject("OBNORAGetCensusContactsInputs", entity);
		}

		public void AddToOBNORAGetCensusContactsOutputs(OBNORAGetCensusContactsOutput entity)
		{
			base.AddObject("OBNORAGetCensusContactsOutputs", entity);
		}

		public void AddToOBNORAUpdateCustomerRelationshipsInputs(OBNORAUpdateCustomerRelationshipsInput entity)
		{
			base.AddObject("OBNORAUpdateCustomerRelationshipsInputs", entity);
		}

		public void AddToOBNORAUpdateCustomerRelationshipsOutputs(OBNORAUpdateCustomerRelationshipsOutput entity)
		{
			base.AddObject("OBNORAUpdateCustomerRelationshipsOutputs", entity);
		}

		public void AddToOBNORAUpdateSurveyRelationshipsInputs(OBNORAUpdateSurveyRelationshipsInput entity)
		{
			base.AddObject("OBNORAUpdateSurveyRelationshipsInputs", entity);
		}

		public void AddToOBNORAUpdateSurveyRelationshipsOutputs(OBNORAUpdateSurveyRelationshipsOutput entity)
		{
			base.AddObject("OBNORAUpdateSurveyRelationshipsOutputs", entity);
		}

		/// <summary>
		/// The badge item is added to "MtgBadgeItems" only; these methods do not check whether an
		/// equal object was already added, since they pass the instance straight through.
		/// </summary>
		public void AddToMtgBadgeItems(MtgBadgeItem entity)
		{
			base.AddObject("MtgBadgeItems", entity);
		}

		public void AddToMtgRegCustomerProductListInputs(MtgRegCustomerProductListInput entity)
		{
			base.AddObject("MtgRegCustomerProductListInputs", entity);
		}

		public void AddToMtgRegCustomerProductListOutputs(MtgRegCustomerProductListOutput entity)
		{
			base.AddObject("MtgRegCustomerProductListOutputs", entity);
		}

		public void AddToMtgRegCustomerSelectedProducts(MtgRegCustomerSelectedProduct entity)
		{
			base.AddObject("MtgRegCustomerSelectedProducts", entity);
		}

		public void AddToMtgRegCustomerSessionProducts(MtgRegCustomerSessionProduct entity)
		{
			base.AddObject("MtgRegCustomerSessionProducts", entity);
		}

		public void AddToMtgRegCustomerSessionProductListInputs(MtgRegCustomerSessionProductListInput entity)
		{
			base.AddObject("MtgRegCustomerSessionProductListInputs", entity);
		}

		public void AddToMtgRegCustomerSessionProductListOutputs(MtgRegCustomerSessionProductListOutput entity)
		{
			base.AddObject("MtgRegCustomerSessionProductListOutputs", entity);
		}

		public void AddToNavigationBarInputs(NavigationBarInput entity)
		{
			base.AddObject("NavigationBarInputs", entity);
		}

		public void AddToNavigationBarOutputs(NavigationBarOutput entity)
		{
			base.AddObject("NavigationBarOutputs", entity);
		}

		/// <summary>
		/// Another doubled "s": the type NewCommitteeMembers already ends in "s", so the set and
		/// method both read "NewCommitteeMemberss".
		/// </summary>
		public void AddToNewCommitteeMemberss(NewCommitteeMembers entity)
		{
			base.AddObject("NewCommitteeMemberss", entity);
		}

		public void AddToNewCustomerCreditCardInputs(NewCustomerCreditCardInput entity)
		{
			base.AddObject("NewCustomerCreditCardInputs", entity);
		}

		public void AddToNominations(Nomination entity)
		{
			base.AddObject("Nominations", entity);
		}

		public void AddToNominationAnswers(NominationAnswer entity)
		{
			base.AddObject("NominationAnswers", entity);
		}

		public void AddToNominationQuestions(NominationQuestion entity)
		{
			base.AddObject("NominationQuestions", entity);
		}

		public void AddToNominees(Nominee entity)
		{
			base.AddObject("Nominees", entity);
		}

		/// <summary>
		/// "OrderAndLineNumberss" follows the same doubled-"s" rule, because the type name
		/// OrderAndLineNumbers already ends in "s".
		/// </summary>
		public void AddToOrderAndLineNumberss(OrderAndLineNumbers entity)
		{
			base.AddObject("OrderAndLineNumberss", entity);
		}

		public void AddToOrderDetailBadges(OrderDetailBadge entity)
		{
			base.AddObject("OrderDetailBadges", entity);
		}

		/// <summary>
		/// This set name ends in "List" instead of the plural "s" used by most sets here, so a
		/// lookup under "OrderDetailECDInfos" would not find it; the model must declare exactly
		/// "OrderDetailECDInfoList".
		/// </summary>
		public void AddToOrderDetailECDInfoList(OrderDetailECDInfo entity)
		{
			base.AddObject("OrderDetailECDInfoList", entity);
		}

		public void AddToOrderDetailInfos(OrderDetailInfo entity)
		{
			base.AddObject("OrderDetailInfos", entity);
		}

		/// <summary>
		/// Digits stay part of the name: type OrderDetailInfo540 maps to set "OrderDetailInfo540s",
		/// distinct from the "OrderDetailInfos" set above, so the two types are never mixed.
		/// </summary>
		public void AddToOrderDetailInfo540s(OrderDetailInfo540 entity)
		{
			base.AddObject("OrderDetailInfo540s", entity);
		}

		public void AddToOrderDetailInfoViews(OrderDetailInfoView entity)
		{
			base.AddObject("OrderDetailInfoViews", entity);
		}

		public void AddToOrderFreeShippings(OrderFreeShipping entity)
		{
			base.AddObject("OrderFreeShippings", entity);
		}

		public void AddToOrderFreeShippingInfoViews(OrderFreeShippingInfoView entity)
		{
			base.AddObject("OrderFreeShippingInfoViews", entity);
		}

		/// <summary>
		/// Each call is independent; adding order lines here and their related order objects
		/// through other methods in any order still leaves all of them pending until the one
		/// SaveChanges.
		/// </summary>
		public void AddToOrderLines(OrderLine entity)
		{
			base.AddObject("OrderLines", entity);
		}

		public void AddToOrderMasterInfos(OrderMasterInfo entity)
		{
			base.AddObject("OrderMasterInfos", entity);
		}

		public void AddToOrderMasterInfo540s(OrderMasterInfo540 entity)
		{
			base.AddObject("OrderMasterInfo540s", entity);
		}

		public void AddToOrderMembershipInformationViews(OrderMembershipInformationView entity)
		{
			base.AddObject("OrderMembershipInformationViews", entity);
		}

		public void AddToOrderMembershipInfoViews(OrderMembershipInfoView entity)
		{
			base.AddObject("OrderMembershipInfoViews", entity);
		}

		public void AddToOrderNumberParams(OrderNumberParam entity)
		{
			base.AddObject("OrderNumberParams", entity);
		}

		public void AddToOrderPaymentDetails(OrderPaymentDetail entity)
		{
			base.AddObject("OrderPaymentDetails", entity);
		}

		public void AddToOrderQuestionnaireItems(OrderQuestionnaireItem entity)
		{
			base.AddObject("OrderQuestionnaireItems", entity);
		}

		/// <summary>
		/// The set keeps the type's own spelling, "PaidRecieptDetails"; a string spelled with
		/// "Receipt" would not resolve to this set.
		/// </summary>
		public void AddToPaidRecieptDetails(PaidRecieptDetail entity)
		{
			base.AddObject("PaidRecieptDetails", entity);
		}

		public void AddToPayOrderInputs(PayOrderInput entity)
		{
			base.AddObject("PayOrderInputs", entity);
		}

		public void AddToPayOrderOutputs(PayOrderOutput entity)
		{
			base.AddObject("PayOrderOutputs", entity);
		}

		/// <summary>
		/// Credential objects are queued like any other entity, so whatever values they carry at
		/// SaveChanges time are what get written.
		/// </summary>
		public void AddToPayPalServerCredentials(PayPalServerCredential entity)
		{
			base.AddObject("PayPalServerCredentials", entity);
		}

		public void AddToPriceItems(PriceItem entity)
		{
			base.AddObject("PriceItems", entity);
		}

		public void AddToProductComponents(ProductComponent entity)
		{
			base.AddObject("ProductComponents", entity);
		}

		public void AddToProductECDDownloadFiles(ProductECDDownloadFile entity)
		{
			base.AddObject("ProductECDDownloadFiles", entity);
		}

		/// <summary>
		/// "ProductEducationCreditss" doubles the "s" for the same reason as the other sets whose
		/// type name ends in "s".
		/// </summary>
		public void AddToProductEducationCreditss(ProductEducationCredits entity)
		{
			base.AddObject("ProductEducationCreditss", entity);
		}

		public void AddToProductFiles(ProductFile entity)
		{
			base.AddObject("ProductFiles", entity);
		}

		public void AddToProductIcons(ProductIcon entity)
		{
			base.AddObject("ProductIcons", entity);
		}

		public void AddToProductListingDetailInputs(ProductListingDetailInput entity)
		{
			base.AddObject("ProductListingDetailInputs", entity);
		}

		public void AddToProductListingDetailOutputs(ProductListingDetailOutput entity)
		{
			base.AddObject("ProductListingDetailOutputs", entity);
		}

		public void AddToProductListingInputs(ProductListingInput entity)
		{
			base.AddObject("ProductListingInputs", entity);
		}

		public void AddToProductListingItems(ProductListingItem entity)
		{
			base.AddObject("ProductListingItems", entity);
		}

		public void AddToProductListingOutputs(ProductListingOutput entity)
		{
			base.AddObject("ProductListingOutputs", entity);
		}

		public void AddToProductMarketingItems(ProductMarketingItem entity)
		{
			base.AddObject("ProductMarketingItems", entity);
		}

		public void AddToProductMarketingOutputs(ProductMarketingOutput entity)
		{
			base.AddObject("ProductMarketingOutputs", entity);
		}

		public void AddToProductOptionItems(ProductOptionItem entity)
		{
			base.AddObject("ProductOptionItems", entity);
		}

		public void AddToProductOptionListItems(ProductOptionListItem entity)
		{
			base.AddObject("ProductOptionListItems", entity);
		}

		public void AddToProductOptionSetups(ProductOptionSetup entity)
		{
			base.AddObject("ProductOptionSetups", entity);
		}

		public void AddToProductQuantityDiscounts(ProductQuantityDiscount entity)
		{
			base.AddObject("ProductQuantityDiscounts", entity);
		}

		public void AddToProductRelatedCustomers(ProductRelatedCustomer entity)
		{
			base.AddObject("ProductRelatedCustomers", entity);
		}

		/// <summary>
		/// Same doubled-"s" pattern: the type ProductRelatedDetails already ends in "s", giving the
		/// set "ProductRelatedDetailss".
		/// </summary>
		public void AddToProductRelatedDetailss(ProductRelatedDetails entity)
		{
			base.AddObject("ProductRelatedDetailss", entity);
		}

		public void AddToProductRelatedFiles(ProductRelatedFile entity)
		{
			base.AddObject("ProductRelatedFiles", entity);
		}

		public void AddToProductRelatedLinks(ProductRelatedLink entity)
		{
			base.AddObject("ProductRelatedLinks", entity);
		}

		public void AddToProductRelations(ProductRelation entity)
		{
			base.AddObject("ProductRelations", entity);
		}

		public void AddToProductRelationsInputs(ProductRelationsInput entity)
		{
			base.AddObject("ProductRelationsInputs", entity);
		}

		public void AddToProductRelationsOutputs(ProductRelationsOutput entity)
		{
			base.AddObject("ProductRelationsOutputs", entity);
		}

		/// <summary>
		/// Unlike its neighbours, this set name is singular and identical to the type name, with no
		/// "s" appended, and the method name follows it.
		/// </summary>
		public void AddToProductSEOAdditionalMetadataItem(ProductSEOAdditionalMetadataItem entity)
		{
			base.AddObject("ProductSEOAdditionalMetadataItem", entity);
		}

		public void AddToProductSocialUsages(ProductSocialUsage entity)
		{
			base.AddObject("ProductSocialUsages", entity);
		}

		public void AddToProductStarRatings(ProductStarRating entity)
		{
			base.AddObject("ProductStarRatings", entity);
		}

		public void AddToProductStarRatingAddNewInputs(ProductStarRatingAddNewInput entity)
		{
			base.AddObject("ProductStarRatingAddNewInputs", entity);
		}

		public void AddToProductStarRatingIdParams(ProductStarRatingIdParam entity)
		{
			base.AddObject("ProductStarRatingIdParams", entity);
		}

		public void AddToProductStarRatingReportAbuseInputs(ProductStarRatingReportAbuseInput entity)
		{
			base.AddObject("ProductStarRatingReportAbuseInputs", entity);
		}

		public void AddToProductSubTypes(ProductSubType entity)
		{
			base.AddObject("ProductSubTypes", entity);
		}

		public void AddToProductTypes(ProductType entity)
		{
			base.AddObject("ProductTypes", entity);
		}

		/// <summary>
		/// A single call registers a single object; an object whose type combines receipt and card
		/// data still goes into one set, "ReceiptAndCreditCardTypes".
		/// </summary>
		public void AddToReceiptAndCreditCardTypes(ReceiptAndCreditCardType entity)
		{
			base.AddObject("ReceiptAndCreditCardTypes", entity);
		}

		public void AddToRenewalAdditionalBenefits(RenewalAdditionalBenefit entity)
		{
			base.AddObject("RenewalAdditionalBenefits", entity);
		}

		public void AddToRenewalChapters(RenewalChapter entity)
		{
			base.AddObject("RenewalChapters", entity);
		}

		public void AddToRenewalComponents(RenewalComponent entity)
		{
			base.AddObject("RenewalComponents", entity);
		}

		public void AddToRenewalGifts(RenewalGift entity)
		{
			base.AddObject("RenewalGifts", entity);
		}

		public void AddToRenewalGiftRates(RenewalGiftRate entity)
		{
			base.AddObject("RenewalGiftRates", entity);
		}

		/// <summary>
		/// The renewal input and output sets are separate, so an input added here is never counted
		/// in "RenewalOutputs".
		/// </summary>
		public void AddToRenewalInputs(RenewalInput entity)
		{
			base.AddObject("RenewalInputs", entity);
		}

		public void AddToRenewalMembershipRates(RenewalMembershipRate entity)
		{
			base.AddObject("RenewalMembershipRates", entity);
		}

		public void AddToRenewalNationalMemberships(RenewalNationalMembership entity)
		{
			base.AddObject("RenewalNationalMemberships", entity);
		}

		public void AddToRenewalOutputs(RenewalOutput entity)
		{
			base.AddObject("RenewalOutputs", entity);
		}

		public void AddToRenewalRateDefaultBenefits(RenewalRateDefaultBenefit entity)
		{
			base.AddObject("RenewalRateDefaultBenefits", entity);
		}

		public void AddToRenewalSpecialInterestGroups(RenewalSpecialInterestGroup entity)
		{
			base.AddObject("RenewalSpecialInterestGroups", entity);
		}

		public void AddToRenewalSubProductItems(RenewalSubProductItem entity)
		{
			base.AddObject("RenewalSubProductItems", entity);
		}

		public void AddToReverseReceiptInputs(ReverseReceiptInput entity)
		{
			base.AddObject("ReverseReceiptInputs", entity);
		}

		public void AddToReverseReceiptOutputs(ReverseReceiptOutput entity)
		{
			base.AddObject("ReverseReceiptOutputs", entity);
		}

		public void AddToRosterItems(RosterItem entity)
		{
			base.AddObject("RosterItems", entity);
		}

		public void AddToSaveAddressInputs(SaveAddressInput entity)
		{
			base.AddObject("SaveAddressInputs", entity);
		}

		public void AddToSaveAddressOutputs(SaveAddressOutput entity)
		{
			base.AddObject("SaveAddressOutputs", entity);
		}

		public void AddToSaveCusSegmentControlInputs(SaveCusSegmentControlInput entity)
		{
			base.AddObject("SaveCusSegmentControlInputs", entity);
		}

		public void AddToSaveCustomerInputs(SaveCustomerInput entity)
		{
			base.AddObject("SaveCustomerInputs", entity);
		}

		public void AddToSaveCustomerOutputs(SaveCustomerOutput entity)
		{
			base.AddObject("SaveCustomerOutputs", entity);
		}

		public void AddToSaveCustomerSubAuditInfoInputs(SaveCustomerSubAuditInfoInput entity)
		{
			base.AddObject("SaveCustomerSubAuditInfoInputs", entity);
		}

		/// <summary>
		/// Saved badges are queued like the others; this wrapper returns nothing, so a caller sees
		/// success only as the absence of an exception.
		/// </summary>
		public void AddToSavedBadges(SavedBadge entity)
		{
			base.AddObject("SavedBadges", entity);
		}

		public void AddToSaveShoppingCartOrderInputs(SaveShoppingCartOrderInput entity)
		{
			base.AddObject("SaveShoppingCartOrderInputs", entity);
		}

		public void AddToSendEmailInputs(SendEmailInput entity)
		{
			base.AddObject("SendEmailInputs", entity);
		}

		public void AddToSendEmailOutputs(SendEmailOutput entity)
		{
			base.AddObject("SendEmailOutputs", entity);
		}

		public void AddToSessionDateLists(SessionDateList entity)
		{
			base.AddObject("SessionDateLists", entity);
		}

		public void AddToSetOrderDetailLineRenewCCStatusInputs(SetOrderDetailLineRenewCCStatusInput entity)
		{
			base.AddObject("SetOrderDetailLineRenewCCStatusInputs", entity);
		}

		public void AddToShoppingCartOrderComponents(ShoppingCartOrderComponent entity)
		{
			base.AddObject("ShoppingCartOrderComponents", entity);
		}

		/// <summary>
		/// The method and set are named "Entity1s" rather than after the ShoppingCartOrderDCDFile
		/// type; callers must use this method or this exact string, since the set is found by name,
		/// not by type.
		/// </summary>
		public void AddToEntity1s(ShoppingCartOrderDCDFile entity)
		{
			base.AddObject("Entity1s", entity);
		}

		public void AddToShoppingCartOrderDetails(ShoppingCartOrderDetail entity)
		{
			base.AddObject("ShoppingCartOrderDetails", entity);
		}

		public void AddToShoppingCartOrderSummaryOutputs(ShoppingCartOrderSummaryOutput entity)
		{
			base.AddObject("ShoppingCartOrderSummaryOutputs", entity);
		}

		/// <summary>
		/// "ShptCheckboxStatuss" doubles the final "s" because the type ShptCheckboxStatus ends in
		/// one.
		/// </summary>
		public void AddToShptCheckboxStatuss(ShptCheckboxStatus entity)
		{
			base.AddObject("ShptCheckboxStatuss", entity);
		}

		public void AddToShptCustomerInformations(ShptCustomerInformation entity)
		{
			base.AddObject("ShptCustomerInformations", entity);
		}

		/// <summary>
		/// Again doubled: ShptGetQuickLinks becomes "ShptGetQuickLinkss" for both the method and
		/// the set.
		/// </summary>
		public void AddToShptGetQuickLinkss(ShptGetQuickLinks entity)
		{
			base.AddObject("ShptGetQuickLinkss", entity);
		}

		public void AddToShptMemberSearchInputs(ShptMemberSearchInput entity)
		{
			base.AddObject("ShptMemberSearchInputs", entity);
		}

		public void AddToShptMemberSearchOutputs(ShptMemberSearchOutput entity)
		{
			base.AddObject("ShptMemberSearchOutputs", entity);
		}

		public void AddToShptMyMembers(ShptMyMember entity)
		{
			base.AddObject("ShptMyMembers", entity);
		}

		public void AddToShptQuickLinkChangeInputs(ShptQuickLinkChangeInput entity)
		{
			base.AddObject("ShptQuickLinkChangeInputs", entity);
		}

		public void AddToShptQuickLinkChangeOutputs(ShptQuickLinkChangeOutput entity)
		{
			base.AddObject("ShptQuickLinkChangeOutputs", entity);
		}

		public void AddToShptSubDefaultChangeInputs(ShptSubDefaultChangeInput entity)
		{
			base.AddObject("ShptSubDefaultChangeInputs", entity);
		}

		public void AddToShptSubDefaultChangeOutputs(ShptSubDefaultChangeOutput entity)
		{
			base.AddObject("ShptSubDefaultChangeOutputs", entity);
		}

		/// <summary>
		/// The short, common name "States" must still match a set in the model exactly, including
		/// case, or the add fails when it runs.
		/// </summary>
		public void AddToStates(State entity)
		{
			base.AddObject("States", entity);
		}

		public void AddToStoredProcedureOutputs(StoredProcedureOutput entity)
		{
			base.AddObject("StoredProcedureOutputs", entity);
		}

		public void AddToStoredProcedureParameters(StoredProcedureParameter entity)
		{
			base.AddObject("StoredProcedureParameters", entity);
		}

		public void AddToStoredProcedureRequests(StoredProcedureRequest entity)
		{
			base.AddObject("StoredProcedureRequests", entity);
		}

		public void AddToSubgroupRosters(SubgroupRoster entity)
		{
			base.AddObject("SubgroupRosters", entity);
		}

		public void AddToSubgroupRosterInputs(SubgroupRosterInput entity)
		{
			base.AddObject("SubgroupRosterInputs", entity);
		}

		public void AddToSubgroupRosterItems(SubgroupRosterItem entity)
		{
			base.AddObject("SubgroupRosterItems", entity);
		}

		public void AddToSubscriptionProducts(SubscriptionProduct entity)
		{
			base.AddObject("SubscriptionProducts", entity);
		}

		/// <summary>
		/// The string "TestNew1s" follows the usual type-plus-"s" pattern, with the digit kept.
		/// </summary>
		public void AddToTestNew1s(TestNew1 entity)
		{
			base.AddObject("TestNew1s", entity);
		}

		public void AddToTransferCartInputs(TransferCartInput entity)
		{
			base.AddObject("TransferCartInputs", entity);
		}

		public void AddToTransferCartOutputs(TransferCartOutput entity)
		{
			base.AddObject("TransferCartOutputs", entity);
		}

		public void AddToTransferReceiptInputs(TransferReceiptInput entity)
		{
			base.AddObject("TransferReceiptInputs", entity);
		}

		public void AddToTransferReceiptOutputs(TransferReceiptOutput entity)
		{
			base.AddObject("TransferReceiptOutputs", entity);
		}

		public void AddToTributeCardInputs(TributeCardInput entity)
		{
			base.AddObject("TributeCardInputs", entity);
		}

		public void AddToUpdateBoothInfoInputs(UpdateBoothInfoInput entity)
		{
			base.AddObject("UpdateBoothInfoInputs", entity);
		}

		public void AddToUpdateBoothInfoOutputs(UpdateBoothInfoOutput entity)
		{
			base.AddObject("UpdateBoothInfoOutputs", entity);
		}

		public void AddToUpdateCustomerCreditCardInputs(UpdateCustomerCreditCardInput entity)
		{
			base.AddObject("UpdateCustomerCreditCardInputs", entity);
		}

		public void AddToUpdateNameDemographicInputs(UpdateNameDemographicInput entity)
		{
			base.AddObject("UpdateNameDemographicInputs", entity);
		}

		public void AddToUpdateOrderInputs(UpdateOrderInput entity)
		{
			base.AddObject("UpdateOrderInputs", entity);
		}

		public void AddToUpdateRenewalAdditionalBenefits(UpdateRenewalAdditionalBenefit entity)
		{
			base.AddObject("UpdateRenewalAdditionalBenefits", entity);
		}

		public void AddToUpdateRenewalGifts(UpdateRenewalGift entity)
		{
			base.AddObject("UpdateRenewalGifts", entity);
		}

		public void AddToUpdateRenewalNationalMemberships(UpdateRenewalNationalMembership entity)
		{
			base.AddObject("UpdateRenewalNationalMemberships", entity);
		}

		public void AddToUpdateRenewalOrderInputs(UpdateRenewalOrderInput entity)
		{
			base.AddObject("UpdateRenewalOrderInputs", entity);
		}

		public void AddToUpdateRenewalOrderOutputs(UpdateRenewalOrderOutput entity)
		{
			base.AddObject("UpdateRenewalOrderOutputs", entity);
		}

		public void AddToUpdateShoppingCartOrderInputs(UpdateShoppingCartOrderInput entity)
		{
			base.AddObject("UpdateShoppingCartOrderInputs", entity);
		}

		public void AddToUpdateSSOEmailInputs(UpdateSSOEmailInput entity)
		{
			base.AddObject("UpdateSSOEmailInputs", entity);
		}

		public void AddToUpdateSSOEmailOutputs(UpdateSSOEmailOutput entity)
		{
			base.AddObject("UpdateSSOEmailOutputs", entity);
		}

		public void AddToUpdateSSOPasswordInputs(UpdateSSOPasswordInput entity)
		{
			base.AddObject("UpdateSSOPasswordInputs", entity);
		}

		public void AddToUpdateSSOPasswordOutputs(UpdateSSOPasswordOutput entity)
		{
			base.AddObject("UpdateSSOPasswordOutputs", entity);
		}

		public void AddToUpdateSSOUsernameInputs(UpdateSSOUsernameInput entity)
		{
			base.AddObject("UpdateSSOUsernameInputs", entity);
		}

		public void AddToUpdateSSOUsernameOutputs(UpdateSSOUsernameOutput entity)
		{
			base.AddObject("UpdateSSOUsernameOutputs", entity);
		}

		public void AddToUploadCusImageInputs(UploadCusImageInput entity)
		{
			base.AddObject("UploadCusImageInputs", entity);
		}

		public void AddToUploadCusImageOutputs(UploadCusImageOutput entity)
		{
			base.AddObject("UploadCusImageOutputs", entity);
		}

		/// <summary>
		/// The long set name is just the type name plus "s", digit included; any change to the
		/// type's set in the model must be mirrored in this string.
		/// </summary>
		public void AddToUserDefinedObnoraCensusWebCustomerSegmentControlView1s(UserDefinedObnoraCensusWebCustomerSegmentControlView1 entity)
		{
			base.AddObject("UserDefinedObnoraCensusWebCustomerSegmentControlView1s", entity);
		}

		public void AddToUserDefinedWebRegions(UserDefinedWebRegion entity)
		{
			base.AddObject("UserDefinedWebRegions", entity);
		}

		public void AddToUserIdInputs(UserIdInput entity)
		{
			base.AddObject("UserIdInputs", entity);
		}

		public void AddToValidationIssues(ValidationIssue entity)
		{
			base.AddObject("ValidationIssues", entity);
		}

		public void AddToValidationIssueResponses(ValidationIssueResponse entity)
		{
			base.AddObject("ValidationIssueResponses", entity);
		}

		public void AddToValidationIssueResponseOptions(ValidationIssueResponseOption entity)
		{
			base.AddObject("ValidationIssueResponseOptions", entity);
		}

		public void AddToWebApplicationContactTypes(WebApplicationContactType entity)
		{
			base.AddObject("WebApplicationContactTypes", entity);
		}

		public void AddToWebCatalogCredits(WebCatalogCredit entity)
		{
			base.AddObject("WebCatalogCredits", entity);
		}

		public void AddToWebCatalogInstances(WebCatalogInstance entity)
		{
			base.AddObject("WebCatalogInstances", entity);
		}

		/// <summary>
		/// "WebContactUss" doubles the "s" because the type WebContactUs already ends in one.
		/// </summary>
		public void AddToWebContactUss(WebContactUs entity)
		{
			base.AddObject("WebContactUss", entity);
		}

		public void AddToWebControlParameters(WebControlParameter entity)
		{
			base.AddObject("WebControlParameters", entity);
		}

		public void AddToWebCreateCusRegionInputs(WebCreateCusRegionInput entity)
		{
			base.AddObject("WebCreateCusRegionInputs", entity);
		}

		public void AddToWebCreateCusRegionOutputs(WebCreateCusRegionOutput entity)
		{
			base.AddObject("WebCreateCusRegionOutputs", entity);
		}

		public void AddToWebCusRegions(WebCusRegion entity)
		{
			base.AddObject("WebCusRegions", entity);
		}

		public void AddToWebCusSegControlsInputs(WebCusSegControlsInput entity)
		{
			base.AddObject("WebCusSegControlsInputs", entity);
		}

		/// <summary>
		/// WebCusSegment and WebCusSegments are two different types whose sets differ by one
		/// trailing "s"; swapping the strings here and in the next method would send each object to
		/// the other type's set.
		/// </summary>
		public void AddToWebCusSegments(WebCusSegment entity)
		{
			base.AddObject("WebCusSegments", entity);
		}

		/// <summary>
		/// This is the doubled form for the plural-named type WebCusSegments, distinct from
		/// "WebCusSegments" used just above.
		/// </summary>
		public void AddToWebCusSegmentss(WebCusSegments entity)
		{
			base.AddObject("WebCusSegmentss", entity);
		}

		public void AddToWebCustomerSegmentControlViews(WebCustomerSegmentControlView entity)
		{
			base.AddObject("WebCustomerSegmentControlViews", entity);
		}

		/// <summary>
		/// Like "OrderDetailECDInfoList", this set ends in "List" rather than "s", so the plural a
		/// reader might expect would not resolve.
		/// </summary>
		public void AddToWebCustomerSegmentEmployeeRosterViewList(WebCustomerSegmentEmployeeRosterView entity)
		{
			base.AddObject("WebCustomerSegmentEmployeeRosterViewList", entity);
		}

		public void AddToWebDeleteCusRegionInputs(WebDeleteCusRegionInput entity)
		{
			base.AddObject("WebDeleteCusRegionInputs", entity);
		}

		public void AddToWebDeleteCusRegionOutputs(WebDeleteCusRegionOutput entity)
		{
			base.AddObject("WebDeleteCusRegionOutputs", entity);
		}

		public void AddToWebMembershipJoinProducts(WebMembershipJoinProduct entity)
		{
			base.AddObject("WebMembershipJoinProducts", entity);
		}

		public void AddToWebMembershipRenewalOrderViews(WebMembershipRenewalOrderView entity)
		{
			base.AddObject("WebMembershipRenewalOrderViews", entity);
		}

		public void AddToWebOrderBalanceViews(WebOrderBalanceView entity)
		{
			base.AddObject("WebOrderBalanceViews", entity);
		}

		public void AddToWebProductViews(WebProductView entity)
		{
			base.AddObject("WebProductViews", entity);
		}

		/// <summary>
		/// Cart items and their badge, questionnaire and workflow companions each need their own
		/// add call; adding one does not register the others through these methods.
		/// </summary>
		public void AddToWebShoppingCartItems(WebShoppingCartItem entity)
		{
			base.AddObject("WebShoppingCartItems", entity);
		}

		public void AddToWebShoppingCartItemBadges(WebShoppingCartItemBadge entity)
		{
			base.AddObject("WebShoppingCartItemBadges", entity);
		}

		public void AddToWebShoppingCartItemQuestionnaires(WebShoppingCartItemQuestionnaire entity)
		{
			base.AddObject("WebShoppingCartItemQuestionnaires", entity);
		}

		public void AddToWebShoppingCartItemWorkflows(WebShoppingCartItemWorkflow entity)
		{
			base.AddObject("WebShoppingCartItemWorkflows", entity);
		}
		/// <summary>
		/// Where a method sits in this class has no effect on behaviour; each one only forwards its
		/// object under its own set name.
		/// </summary>
		public void AddToProductPricingInfos(ProductPricingInfo entity)
		{
			base.AddObject("ProductPricingInfos", entity);
		}

		public void AddToProductYourPriceInfos(ProductYourPriceInfo entity)
		{
			// As with every method here, the price info stays pending in the context until
			// SaveChanges; calling this after a save queues a new insert for the next save.
			base.AddObject("ProductYourPriceInfos", entity);
		}
	}
}

/*
 * Registers new entity instances with an Entity Framework ObjectContext so they are inserted on a
 * later save. Every method takes one strongly typed entity and hands it to ObjectContext.AddObject
 * together with the name of the entity set it belongs to. Nothing here touches the database: the
 * entity is only tracked in the Added state, and a later SaveChanges call on the same context
 * writes all pending additions together. The methods share no state besides the context's own
 * change tracking, and none of them depends on another having been called first.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// There are no comments for MilerelEntitiesOBNORA in the schema.
    /// </summary>
    public partial class MilerelEntitiesOBNORA : global::System.Data.Objects.ObjectContext
    {
        /// <summary>
        /// Typical use is ctx.AddToGetLegendIconsInputs(x) followed by ctx.SaveChanges(); until
        /// that save x is only tracked by the context in the Added state, and disposing the context
        /// first discards it unwritten.
        /// </summary>
        public void AddToGetLegendIconsInputs(GetLegendIconsInput entity)
        {
            // AddObject matches the string "GetLegendIconsInputs" against the model's entity
            // container at run time, so a set name that is absent from the model fails only when
            // this line runs, never at compile time.
            base.AddObject("GetLegendIconsInputs", entity);
        }
        /// <summary>
        /// Outputs live in a set of their own; adding an input does not add an output, and the
        /// reverse holds too, unless one already refers to the other through a navigation property.
        /// </summary>
        public void AddToGetLegendIconsOutputs(GetLegendIconsOutput entity)
        {
            base.AddObject("GetLegendIconsOutputs", entity);
        }
        /// <summary>
        /// The compiler checks only that the argument is a GetMeetingCalendarInput; whether that
        /// type belongs to the named set is checked by AddObject when the call is made.
        /// </summary>
        public void AddToGetMeetingCalendarInputs(GetMeetingCalendarInput entity)
        {
            base.AddObject("GetMeetingCalendarInputs", entity);
        }
        /// <summary>
        /// Objects reachable from an added entity through navigation properties, and not yet
        /// tracked, are added along with it, so items already linked to a calendar input need no
        /// call here, while unlinked ones do.
        /// </summary>
        public void AddToGetMeetingCalendarInputItems(GetMeetingCalendarInputItem entity)
        {
            base.AddObject("GetMeetingCalendarInputItems", entity);
        }
        public void AddToGetMeetingCalendarOutputs(GetMeetingCalendarOutput entity)
        {
            base.AddObject("GetMeetingCalendarOutputs", entity);
        }
        /// <summary>
        /// Credit items, plain items and sponsor items of the calendar output each have a distinct
        /// set, so each kind is added only by its own method and never by the others.
        /// </summary>
        public void AddToGetMeetingCalendarOutputCeCreditItems(GetMeetingCalendarOutputCeCreditItem entity)
        {
            base.AddObject("GetMeetingCalendarOutputCeCreditItems", entity);
        }
        public void AddToGetMeetingCalendarOutputItems(GetMeetingCalendarOutputItem entity)
        {
            base.AddObject("GetMeetingCalendarOutputItems", entity);
        }
        public void AddToGetMeetingCalendarOutputSponsorItems(GetMeetingCalendarOutputSponsorItem entity)
        {
            base.AddObject("GetMeetingCalendarOutputSponsorItems", entity);
        }
        /// <summary>
        /// One call adds one entity: three detail inputs take three calls, leaving three Added
        /// entries that a single SaveChanges then writes together.
        /// </summary>
        public void AddToGetMeetingDetailInputs(GetMeetingDetailInput entity)
        {
            base.AddObject("GetMeetingDetailInputs", entity);
        }
        /// <summary>
        /// SaveChanges writes all pending additions as one unit, so if one entity added through
        /// these methods fails to save, none of the others is committed either.
        /// </summary>
        public void AddToGetMeetingDetailOutputs(GetMeetingDetailOutput entity)
        {
            base.AddObject("GetMeetingDetailOutputs", entity);
        }
        public void AddToGetMeetingNavigationBarOutputs(GetMeetingNavigationBarOutput entity)
        {
            base.AddObject("GetMeetingNavigationBarOutputs", entity);
        }
        /// <summary>
        /// Navigation bar items may arrive with their output when linked to it; this method covers
        /// items that are added on their own.
        /// </summary>
        public void AddToGetMeetingNavigationBarOutputItems(GetMeetingNavigationBarOutputItem entity)
        {
            base.AddObject("GetMeetingNavigationBarOutputItems", entity);
        }
        /// <summary>
        /// A null argument is not filtered here; it goes straight to AddObject, which rejects it
        /// with an exception instead of ignoring it.
        /// </summary>
        public void AddToGetMeetingQuickInfoInputs(GetMeetingQuickInfoInput entity)
        {
            base.AddObject("GetMeetingQuickInfoInputs", entity);
        }
        public void AddToGetMeetingQuickInfoOutputs(GetMeetingQuickInfoOutput entity)
        {
            base.AddObject("GetMeetingQuickInfoOutputs", entity);
        }
        /// <summary>
        /// The session date list output and the session dates output use two different sets, so
        /// entities of the two types cannot be passed to each other's method.
        /// </summary>
        public void AddToGetMeetingSessionDateListOutputs(GetMeetingSessionDateListOutput entity)
        {
            base.AddObject("GetMeetingSessionDateListOutputs", entity);
        }
        public void AddToGetMeetingSessionDatesInputs(GetMeetingSessionDatesInput entity)
        {
            base.AddObject("GetMeetingSessionDatesInputs", entity);
        }
        public void AddToGetMeetingSessionDatesOutputs(GetMeetingSessionDatesOutput entity)
        {
            base.AddObject("GetMeetingSessionDatesOutputs", entity);
        }
        /// <summary>
        /// Presenters are tracked in their own set; adding one here does not depend on any session
        /// entity having been added before.
        /// </summary>
        public void AddToGetMeetingSessionPresenters(GetMeetingSessionPresenter entity)
        {
            base.AddObject("GetMeetingSessionPresenters", entity);
        }
        public void AddToGetMeetingSessionsInputs(GetMeetingSessionsInput entity)
        {
            base.AddObject("GetMeetingSessionsInputs", entity);
        }
        /// <summary>
        /// Sessions lists and sessions outputs are separate sets, and a GetMeetingSessionsList is
        /// accepted only by this method.
        /// </summary>
        public void AddToGetMeetingSessionsLists(GetMeetingSessionsList entity)
        {
            base.AddObject("GetMeetingSessionsLists", entity);
        }
        public void AddToGetMeetingSessionsOutputs(GetMeetingSessionsOutput entity)
        {
            base.AddObject("GetMeetingSessionsOutputs", entity);
        }
        public void AddToGetMeetingSessionTrackLists(GetMeetingSessionTrackList entity)
        {
            base.AddObject("GetMeetingSessionTrackLists", entity);
        }
        /// <summary>
        /// The method returns nothing; to learn whether the entity was written, the caller checks
        /// the count SaveChanges returns or catches its exception.
        /// </summary>
        public void AddToGetMeetingSessionTracksInputs(GetMeetingSessionTracksInput entity)
        {
            base.AddObject("GetMeetingSessionTracksInputs", entity);
        }
        public void AddToGetMeetingSessionTracksOutputs(GetMeetingSessionTracksOutput entity)
        {
            base.AddObject("GetMeetingSessionTracksOutputs", entity);
        }
        /// <summary>
        /// Member benefits use three sets, inputs, outputs and output lists, each filled only by
        /// its own call.
        /// </summary>
        public void AddToGetMemberBenefitsInputs(GetMemberBenefitsInput entity)
        {
            base.AddObject("GetMemberBenefitsInputs", entity);
        }
        public void AddToGetMemberBenefitsOutputs(GetMemberBenefitsOutput entity)
        {
            base.AddObject("GetMemberBenefitsOutputs", entity);
        }
        public void AddToGetMemberBenefitsOutputLists(GetMemberBenefitsOutputList entity)
        {
            base.AddObject("GetMemberBenefitsOutputLists", entity);
        }
        /// <summary>
        /// The directory detail entities spread over six sets, inputs, outputs, params, results,
        /// rows and sections, and each needs its own call unless reachable from an entity already
        /// added.
        /// </summary>
        public void AddToGetMemberDirectoryDetailInputs(GetMemberDirectoryDetailInput entity)
        {
            base.AddObject("GetMemberDirectoryDetailInputs", entity);
        }
        public void AddToGetMemberDirectoryDetailOutputs(GetMemberDirectoryDetailOutput entity)
        {
            base.AddObject("GetMemberDirectoryDetailOutputs", entity);
        }
        public void AddToGetMemberDirectoryDetailParams(GetMemberDirectoryDetailParam entity)
        {
            base.AddObject("GetMemberDirectoryDetailParams", entity);
        }
        /// <summary>
        /// An entity already attached to a different ObjectContext cannot be added here; it has to
        /// be detached from that context first.
        /// </summary>
        public void AddToGetMemberDirectoryDetailResults(GetMemberDirectoryDetailResult entity)
        {
            base.AddObject("GetMemberDirectoryDetailResults", entity);
        }
        public void AddToGetMemberDirectoryDetailRows(GetMemberDirectoryDetailRow entity)
        {
            base.AddObject("GetMemberDirectoryDetailRows", entity);
        }
        public void AddToGetMemberDirectoryDetailSections(GetMemberDirectoryDetailSection entity)
        {
            base.AddObject("GetMemberDirectoryDetailSections", entity);
        }
        /// <summary>
        /// Directory search uses five sets that mirror the detail ones except for sections: inputs,
        /// outputs, params, results and rows.
        /// </summary>
        public void AddToGetMemberDirectorySearchInputs(GetMemberDirectorySearchInput entity)
        {
            base.AddObject("GetMemberDirectorySearchInputs", entity);
        }
        public void AddToGetMemberDirectorySearchOutputs(GetMemberDirectorySearchOutput entity)
        {
            base.AddObject("GetMemberDirectorySearchOutputs", entity);
        }
        public void AddToGetMemberDirectorySearchParams(GetMemberDirectorySearchParam entity)
        {
            base.AddObject("GetMemberDirectorySearchParams", entity);
        }
        /// <summary>
        /// No check against stored rows happens here; a duplicate key surfaces only when
        /// SaveChanges tries the insert.
        /// </summary>
        public void AddToGetMemberDirectorySearchResults(GetMemberDirectorySearchResult entity)
        {
            base.AddObject("GetMemberDirectorySearchResults", entity);
        }
        public void AddToGetMemberDirectorySearchRows(GetMemberDirectorySearchRow entity)
        {
            base.AddObject("GetMemberDirectorySearchRows", entity);
        }
        /// <summary>
        /// The context is not thread-safe, so this and the other AddTo methods must not run
        /// concurrently on one context instance.
        /// </summary>
        public void AddToGetMemberDirectoryStructureFields(GetMemberDirectoryStructureField entity)
        {
            base.AddObject("GetMemberDirectoryStructureFields", entity);
        }
        public void AddToGetMemberDirectoryStructureInputs(GetMemberDirectoryStructureInput entity)
        {
            base.AddObject("GetMemberDirectoryStructureInputs", entity);
        }
        public void AddToGetMemberDirectoryStructureOptions(GetMemberDirectoryStructureOption entity)
        {
            base.AddObject("GetMemberDirectoryStructureOptions", entity);
        }
        public void AddToGetMemberDirectoryStructureOutputs(GetMemberDirectoryStructureOutput entity)
        {
            base.AddObject("GetMemberDirectoryStructureOutputs", entity);
        }
        /// <summary>
        /// The order preview keeps its sub inputs in their own set; a sub input reachable from an
        /// input added at this method is tracked without a second call.
        /// </summary>
        public void AddToGetMembershipOrderPreviewInputs(GetMembershipOrderPreviewInput entity)
        {
            base.AddObject("GetMembershipOrderPreviewInputs", entity);
        }
        public void AddToGetMembershipOrderPreviewOutputs(GetMembershipOrderPreviewOutput entity)
        {
            base.AddObject("GetMembershipOrderPreviewOutputs", entity);
        }
        public void AddToGetMembershipOrderPreviewSubInputs(GetMembershipOrderPreviewSubInput entity)
        {
            base.AddObject("GetMembershipOrderPreviewSubInputs", entity);
        }
        /// <summary>
        /// Calls made here change only the context's change tracker, so a query sent to the store
        /// before SaveChanges does not return these entities.
        /// </summary>
        public void AddToGetMemberSubProductsInputs(GetMemberSubProductsInput entity)
        {
            base.AddObject("GetMemberSubProductsInputs", entity);
        }
        public void AddToGetMemberSubProductsOutputs(GetMemberSubProductsOutput entity)
        {
            base.AddObject("GetMemberSubProductsOutputs", entity);
        }
        public void AddToGetMemberSubProductsOutputLists(GetMemberSubProductsOutputList entity)
        {
            base.AddObject("GetMemberSubProductsOutputLists", entity);
        }
        /// <summary>
        /// A pending addition can be withdrawn before the save with ObjectContext.Detach, which
        /// stops it from being inserted.
        /// </summary>
        public void AddToGetOnlineReportGenerateUrlInputs(GetOnlineReportGenerateUrlInput entity)
        {
            base.AddObject("GetOnlineReportGenerateUrlInputs", entity);
        }
        public void AddToGetOnlineReportGenerateUrlOutputs(GetOnlineReportGenerateUrlOutput entity)
        {
            base.AddObject("GetOnlineReportGenerateUrlOutputs", entity);
        }
        /// <summary>
        /// Params for the report URL go to their own set, so a params entity is inserted only if
        /// added here or linked from an entity that is.
        /// </summary>
        public void AddToGetOnlineReportGenerateUrlParams(GetOnlineReportGenerateUrlParam entity)
        {
            base.AddObject("GetOnlineReportGenerateUrlParams", entity);
        }
        public void AddToGetPageContentSuggestedInputs(GetPageContentSuggestedInput entity)
        {
            base.AddObject("GetPageContentSuggestedInputs", entity);
        }
        /// <summary>
        /// The argument must be a GetPaymentAmountOutput; the set name passed to AddObject is that
        /// type's name plus s.
        /// </summary>
        public void AddToGetPaymentAmountOutputs(GetPaymentAmountOutput entity)
        {
            base.AddObject("GetPaymentAmountOutputs", entity);
        }
        public void AddToGetPaymentTypeInputs(GetPaymentTypeInput entity)
        {
            base.AddObject("GetPaymentTypeInputs", entity);
        }
        public void AddToGetPaymentTypeOutputs(GetPaymentTypeOutput entity)
        {
            base.AddObject("GetPaymentTypeOutputs", entity);
        }
        public void AddToGetPayPalServerCredentialsInputs(GetPayPalServerCredentialsInput entity)
        {
            base.AddObject("GetPayPalServerCredentialsInputs", entity);
        }
        /// <summary>
        /// Related files and related links are parallel pairs of sets and are added independently
        /// of each other.
        /// </summary>
        public void AddToGetProductRelatedFilesInputs(GetProductRelatedFilesInput entity)
        {
            base.AddObject("GetProductRelatedFilesInputs", entity);
        }
        public void AddToGetProductRelatedFilesOutputs(GetProductRelatedFilesOutput entity)
        {
            base.AddObject("GetProductRelatedFilesOutputs", entity);
        }
        public void AddToGetProductRelatedLinksInputs(GetProductRelatedLinksInput entity)
        {
            base.AddObject("GetProductRelatedLinksInputs", entity);
        }
        public void AddToGetProductRelatedLinksOutputs(GetProductRelatedLinksOutput entity)
        {
            base.AddObject("GetProductRelatedLinksOutputs", entity);
        }
        public void AddToGetProductsByIDInputs(GetProductsByIDInput entity)
        {
            base.AddObject("GetProductsByIDInputs", entity);
        }
        public void AddToGetProfileSuggestedInputs(GetProfileSuggestedInput entity)
        {
            base.AddObject("GetProfileSuggestedInputs", entity);
        }
        /// <summary>
        /// Receipt orders summary input and output are tracked as two independent entities, each
        /// through its own call.
        /// </summary>
        public void AddToGetReceiptOrdersSummaryInputs(GetReceiptOrdersSummaryInput entity)
        {
            base.AddObject("GetReceiptOrdersSummaryInputs", entity);
        }
        public void AddToGetReceiptOrdersSummaryOutputs(GetReceiptOrdersSummaryOutput entity)
        {
            base.AddObject("GetReceiptOrdersSummaryOutputs", entity);
        }
        /// <summary>
        /// Report URL inputs and outputs follow the same input and output pairing as the rest; each
        /// side is tracked on its own.
        /// </summary>
        public void AddToGetReportURLInputs(GetReportURLInput entity)
        {
            base.AddObject("GetReportURLInputs", entity);
        }
        public void AddToGetReportURLOutputs(GetReportURLOutput entity)
        {
            base.AddObject("GetReportURLOutputs", entity);
        }
        public void AddToGetShoppingCartOrderInputs(GetShoppingCartOrderInput entity)
        {
            base.AddObject("GetShoppingCartOrderInputs", entity);
        }
        /// <summary>
        /// The SSO token input and output are plain entities here; this method neither reads nor
        /// checks their values before tracking them.
        /// </summary>
        public void AddToGetSSOCustomerByTokenInputs(GetSSOCustomerByTokenInput entity)
        {
            base.AddObject("GetSSOCustomerByTokenInputs", entity);
        }
        public void AddToGetSSOCustomerByTokenOutputs(GetSSOCustomerByTokenOutput entity)
        {
            base.AddObject("GetSSOCustomerByTokenOutputs", entity);
        }
        /// <summary>
        /// Zip linked chapters use input, output and output list sets; a list entity linked to an
        /// output joins it on that output's call.
        /// </summary>
        public void AddToGetZipLinkedChaptersInputs(GetZipLinkedChaptersInput entity)
        {
            base.AddObject("GetZipLinkedChaptersInputs", entity);
        }
        public void AddToGetZipLinkedChaptersOutputs(GetZipLinkedChaptersOutput entity)
        {
            base.AddObject("GetZipLinkedChaptersOutputs", entity);
        }
        public void AddToGetZipLinkedChaptersOutputLists(GetZipLinkedChaptersOutputList entity)
        {
            base.AddObject("GetZipLinkedChaptersOutputLists", entity);
        }
        /// <summary>
        /// Group customer lists and group purchase lists are separate sets with nothing in these
        /// methods tying them together.
        /// </summary>
        public void AddToGroupCustomerLists(GroupCustomerList entity)
        {
            base.AddObject("GroupCustomerLists", entity);
        }
        public void AddToGroupPurchaseCustomerProductLists(GroupPurchaseCustomerProductList entity)
        {
            base.AddObject("GroupPurchaseCustomerProductLists", entity);
        }
        /// <summary>
        /// The set name equals the method name without the AddTo prefix, here ImageItems; the same
        /// rule holds for every method here.
        /// </summary>
        public void AddToImageItems(ImageItem entity)
        {
            base.AddObject("ImageItems", entity);
        }
        /// <summary>
        /// Cache invalidation input and output are tracked like any other entity; adding them here
        /// does not itself invalidate anything.
        /// </summary>
        public void AddToInvalidateCacheInputs(InvalidateCacheInput entity)
        {
            base.AddObject("InvalidateCacheInputs", entity);
        }
        public void AddToInvalidateCacheOutputs(InvalidateCacheOutput entity)
        {
            base.AddObject("InvalidateCacheOutputs", entity);
        }
        /// <summary>
        /// Marketing lists and marketing list details are two sets, added independently of each
        /// other.
        /// </summary>
        public void AddToMarketingLists(MarketingList entity)
        {
            base.AddObject("MarketingLists", entity);
        }
        public void AddToMarketingListDetails(MarketingListDetail entity)
        {
            base.AddObject("MarketingListDetails", entity);
        }
        public void AddToMeetingProducts(MeetingProduct entity)
        {
            base.AddObject("MeetingProducts", entity);
        }
        /// <summary>
        /// The set name MeetingRatess is the type name MeetingRates with s appended, and must stay
        /// exactly as written because AddObject matches it character for character.
        /// </summary>
        public void AddToMeetingRatess(MeetingRates entity)
        {
            base.AddObject("MeetingRatess", entity);
        }
        public void AddToMeetingRegistrationInputs(MeetingRegistrationInput entity)
        {
            base.AddObject("MeetingRegistrationInputs", entity);
        }
        public void AddToMeetingRegistrationOutputs(MeetingRegistrationOutput entity)
        {
            base.AddObject("MeetingRegistrationOutputs", entity);
        }
        /// <summary>
        /// MeetingSessionDatess and MeetingSessionTrackss follow the same type name plus s rule, so
        /// their doubled s is part of the set name.
        /// </summary>
        public void AddToMeetingSessionDatess(MeetingSessionDates entity)
        {
            base.AddObject("MeetingSessionDatess", entity);
        }
        public void AddToMeetingSessionTrackss(MeetingSessionTracks entity)
        {
            base.AddObject("MeetingSessionTrackss", entity);
        }
        /// <summary>
        /// Membership info entities are tracked through this method alone; no other AddTo method
        /// accepts this type.
        /// </summary>
        public void AddToMembershipInfos(MembershipInfo entity)
        {
            base.AddObject("MembershipInfos", entity);
        }
        /// <summary>
        /// From here on the sets carry a Mobile prefix; the prefix is part of both the type and the
        /// set name and cannot be dropped from the string.
        /// </summary>
        public void AddToMobileAddNewContactRecordOutputs(MobileAddNewContactRecordOutput entity)
        {
            base.AddObject("MobileAddNewContactRecordOutputs", entity);
        }
        public void AddToMobileAddToCartInputs(MobileAddToCartInput entity)
        {
            base.AddObject("MobileAddToCartInputs", entity);
        }
        public void AddToMobileAddToCartOutputs(MobileAddToCartOutput entity)
        {
            base.AddObject("MobileAddToCartOutputs", entity);
        }
        /// <summary>
        /// Apply payment input and output are only tracked by this call; no payment logic runs in
        /// it, and nothing is written until SaveChanges.
        /// </summary>
        public void AddToMobileApplyPaymentAndSaveOrderInputs(MobileApplyPaymentAndSaveOrderInput entity)
        {
            base.AddObject("MobileApplyPaymentAndSaveOrderInputs", entity);
        }
        public void AddToMobileApplyPaymentAndSaveOrderOutputs(MobileApplyPaymentAndSaveOrderOutput entity)
        {
            base.AddObject("MobileApplyPaymentAndSaveOrderOutputs", entity);
        }
        /// <summary>
        /// Base profiles and full profiles are different types with different sets, so one kind
        /// cannot be stored through the other's method.
        /// </summary>
        public void AddToMobileBaseProfiles(MobileBaseProfile entity)
        {
            base.AddObject("MobileBaseProfiles", entity);
        }
        /// <summary>
        /// Call subjects, call topics and call types are three sets, each reached only through its
        /// own method.
        /// </summary>
        public void AddToMobileCallSubjects(MobileCallSubject entity)
        {
            base.AddObject("MobileCallSubjects", entity);
        }
        public void AddToMobileCallTopics(MobileCallTopic entity)
        {
            base.AddObject("MobileCallTopics", entity);
        }
        public void AddToMobileCallTypes(MobileCallType entity)
        {
            base.AddObject("MobileCallTypes", entity);
        }
        public void AddToMobileCommittees(MobileCommittee entity)
        {
            base.AddObject("MobileCommittees", entity);
        }
        public void AddToMobileCompanyContacts(MobileCompanyContact entity)
        {
            base.AddObject("MobileCompanyContacts", entity);
        }
        /// <summary>
        /// Contact activities and their details are separate sets; details linked from an added
        /// activity join it without a call here.
        /// </summary>
        public void AddToMobileContactActivities(MobileContactActivity entity)
        {
            base.AddObject("MobileContactActivities", entity);
        }
        public void AddToMobileContactActivityDetails(MobileContactActivityDetail entity)
        {
            base.AddObject("MobileContactActivityDetails", entity);
        }
        /// <summary>
        /// MobileCoordss ends in a doubled s because the type MobileCoords already ends in s; the
        /// string must keep it to match the set.
        /// </summary>
        public void AddToMobileCoordss(MobileCoords entity)
        {
            base.AddObject("MobileCoordss", entity);
        }
        public void AddToMobileDeleteAddressInputs(MobileDeleteAddressInput entity)
        {
            base.AddObject("MobileDeleteAddressInputs", entity);
        }
        public void AddToMobileDeleteCommunicationInputs(MobileDeleteCommunicationInput entity)
        {
            base.AddObject("MobileDeleteCommunicationInputs", entity);
        }
        /// <summary>
        /// MobileDirectoryResultss follows the same rule as MobileCoordss; the set name is the type
        /// name plus s.
        /// </summary>
        public void AddToMobileDirectoryResultss(MobileDirectoryResults entity)
        {
            base.AddObject("MobileDirectoryResultss", entity);
        }
        public void AddToMobileEventFormats(MobileEventFormat entity)
        {
            base.AddObject("MobileEventFormats", entity);
        }
        public void AddToMobileExhibitorListings(MobileExhibitorListing entity)
        {
            base.AddObject("MobileExhibitorListings", entity);
        }
        public void AddToMobileFloorPlans(MobileFloorPlan entity)
        {
            base.AddObject("MobileFloorPlans", entity);
        }
        public void AddToMobileFullProfiles(MobileFullProfile entity)
        {
            base.AddObject("MobileFullProfiles", entity);
        }
        /// <summary>
        /// The argument's property values are tracked as given; this method does not inspect or
        /// change them.
        /// </summary>
        public void AddToMobileGetAutheBusinessURLInputs(MobileGetAutheBusinessURLInput entity)
        {
            base.AddObject("MobileGetAutheBusinessURLInputs", entity);
        }
        public void AddToMobileGetAutheBusinessURLOutputs(MobileGetAutheBusinessURLOutput entity)
        {
            base.AddObject("MobileGetAutheBusinessURLOutputs", entity);
        }
        public void AddToMobileGetContactItemDetailInputs(MobileGetContactItemDetailInput entity)
        {
            base.AddObject("MobileGetContactItemDetailInputs", entity);
        }
        public void AddToMobileGetContactItemDetailOutputs(MobileGetContactItemDetailOutput entity)
        {
            base.AddObject("MobileGetContactItemDetailOutputs", entity);
        }
        /// <summary>
        /// Every listing input below has a matching output method; adding both halves takes two
        /// calls unless one entity refers to the other.
        /// </summary>
        public void AddToMobileGetContactListingInputs(MobileGetContactListingInput entity)
        {
            base.AddObject("MobileGetContactListingInputs", entity);
        }
        public void AddToMobileGetContactListingOutputs(MobileGetContactListingOutput entity)
        {
            base.AddObject("MobileGetContactListingOutputs", entity);
        }
        public void AddToMobileGetCustomerPreferencesInputs(MobileGetCustomerPreferencesInput entity)
        {
            base.AddObject("MobileGetCustomerPreferencesInputs", entity);
        }
        public void AddToMobileGetCustomerPreferencesOutputs(MobileGetCustomerPreferencesOutput entity)
        {
            base.AddObject("MobileGetCustomerPreferencesOutputs", entity);
        }
        /// <summary>
        /// Customer preferences use input, output and output list sets, the list type being
        /// distinct from the output type.
        /// </summary>
        public void AddToMobileGetCustomerPreferencesOutputLists(MobileGetCustomerPreferencesOutputList entity)
        {
            base.AddObject("MobileGetCustomerPreferencesOutputLists", entity);
        }
        public void AddToMobileGetDirectoryListingInputs(MobileGetDirectoryListingInput entity)
        {
            base.AddObject("MobileGetDirectoryListingInputs", entity);
        }
        public void AddToMobileGetDirectoryListingOutputs(MobileGetDirectoryListingOutput entity)
        {
            base.AddObject("MobileGetDirectoryListingOutputs", entity);
        }
        public void AddToMobileGetEmployeeListInputs(MobileGetEmployeeListInput entity)
        {
            base.AddObject("MobileGetEmployeeListInputs", entity);
        }
        public void AddToMobileGetEmployeeListOutputs(MobileGetEmployeeListOutput entity)
        {
            base.AddObject("MobileGetEmployeeListOutputs", entity);
        }
        /// <summary>
        /// MobileGetExhibitorDataClasss appends s to a type name that ends in ss, giving three s
        /// characters that the set name must keep.
        /// </summary>
        public void AddToMobileGetExhibitorDataClasss(MobileGetExhibitorDataClass entity)
        {
            base.AddObject("MobileGetExhibitorDataClasss", entity);
        }
        public void AddToMobileGetExhibitorDataInputs(MobileGetExhibitorDataInput entity)
        {
            base.AddObject("MobileGetExhibitorDataInputs", entity);
        }
        public void AddToMobileGetExhibitorDataOutputs(MobileGetExhibitorDataOutput entity)
        {
            base.AddObject("MobileGetExhibitorDataOutputs", entity);
        }
        /// <summary>
        /// Exhibitor detail and exhibitor listing entities are separate sets with separate methods.
        /// </summary>
        public void AddToMobileGetExhibitorDetailInputs(MobileGetExhibitorDetailInput entity)
        {
            base.AddObject("MobileGetExhibitorDetailInputs", entity);
        }
        public void AddToMobileGetExhibitorDetailOutputs(MobileGetExhibitorDetailOutput entity)
        {
            base.AddObject("MobileGetExhibitorDetailOutputs", entity);
        }
        public void AddToMobileGetExhibitorListingInputs(MobileGetExhibitorListingInput entity)
        {
            base.AddObject("MobileGetExhibitorListingInputs", entity);
        }
        public void AddToMobileGetExhibitorListingOutputs(MobileGetExhibitorListingOutput entity)
        {
            base.AddObject("MobileGetExhibitorListingOutputs", entity);
        }
        /// <summary>
        /// The agenda input is tracked only in memory until SaveChanges; queries issued before then
        /// do not return it.
        /// </summary>
        public void AddToMobileGetMeetingAgendaInputs(MobileGetMeetingAgendaInput entity)
        {
            base.AddObject("MobileGetMeetingAgendaInputs", entity);
        }
        public void AddToMobileGetMeetingAgendaOutputs(MobileGetMeetingAgendaOutput entity)
        {
            base.AddObject("MobileGetMeetingAgendaOutputs", entity);
        }
        public void AddToMobileGetMeetingListingInputs(MobileGetMeetingListingInput entity)
        {
            base.AddObject("MobileGetMeetingListingInputs", entity);
        }
        public void AddToMobileGetMeetingListingOutputs(MobileGetMeetingListingOutput entity)
        {
            base.AddObject("MobileGetMeetingListingOutputs", entity);
        }
        public void AddToMobileGetMeetingSessionListInputs(MobileGetMeetingSessionListInput entity)
        {
            base.AddObject("MobileGetMeetingSessionListInputs", entity);
        }
        public void AddToMobileGetMeetingSessionListOutputs(MobileGetMeetingSessionListOutput entity)
        {
            base.AddObject("MobileGetMeetingSessionListOutputs", entity);
        }
        /// <summary>
        /// Notification message inputs and outputs are two sets; MobileNotificationMessage entities
        /// further down have a third.
        /// </summary>
        public void AddToMobileGetNotificationMessagesInputs(MobileGetNotificationMessagesInput entity)
        {
            base.AddObject("MobileGetNotificationMessagesInputs", entity);
        }
        public void AddToMobileGetNotificationMessagesOutputs(MobileGetNotificationMessagesOutput entity)
        {
            base.AddObject("MobileGetNotificationMessagesOutputs", entity);
        }
        public void AddToMobileGetParticipationInfoInputs(MobileGetParticipationInfoInput entity)
        {
            base.AddObject("MobileGetParticipationInfoInputs", entity);
        }
        public void AddToMobileGetParticipationInfoOutputs(MobileGetParticipationInfoOutput entity)
        {
            base.AddObject("MobileGetParticipationInfoOutputs", entity);
        }
        /// <summary>
        /// A failed SaveChanges leaves additions made here in the Added state, so a retry on the
        /// same context attempts them again.
        /// </summary>
        public void AddToMobileGetProductDetailInputs(MobileGetProductDetailInput entity)
        {
            base.AddObject("MobileGetProductDetailInputs", entity);
        }
        public void AddToMobileGetProductDetailOutputs(MobileGetProductDetailOutput entity)
        {
            base.AddObject("MobileGetProductDetailOutputs", entity);
        }
        public void AddToMobileGetProductListInputs(MobileGetProductListInput entity)
        {
            base.AddObject("MobileGetProductListInputs", entity);
        }
        public void AddToMobileGetProductListOutputs(MobileGetProductListOutput entity)
        {
            base.AddObject("MobileGetProductListOutputs", entity);
        }
        /// <summary>
        /// The search variant of the product list input has a type and set of its own, apart from
        /// MobileGetProductListInputs.
        /// </summary>
        public void AddToMobileGetProductListWithSearchInputs(MobileGetProductListWithSearchInput entity)
        {
            base.AddObject("MobileGetProductListWithSearchInputs", entity);
        }
        public void AddToMobileGetProfileInputs(MobileGetProfileInput entity)
        {
            base.AddObject("MobileGetProfileInputs", entity);
        }
        public void AddToMobileGetProfileOutputs(MobileGetProfileOutput entity)
        {
            base.AddObject("MobileGetProfileOutputs", entity);
        }
        /// <summary>
        /// Purchase history input and output are added by separate calls; the order of the two
        /// calls does not matter to these methods.
        /// </summary>
        public void AddToMobileGetPurchaseHistoryInputs(MobileGetPurchaseHistoryInput entity)
        {
            base.AddObject("MobileGetPurchaseHistoryInputs", entity);
        }
        public void AddToMobileGetPurchaseHistoryOutputs(MobileGetPurchaseHistoryOutput entity)
        {
            base.AddObject("MobileGetPurchaseHistoryOutputs", entity);
        }
        public void AddToMobileGetRelationshipsInputs(MobileGetRelationshipsInput entity)
        {
            base.AddObject("MobileGetRelationshipsInputs", entity);
        }
        public void AddToMobileGetRelationshipsOutputs(MobileGetRelationshipsOutput entity)
        {
            base.AddObject("MobileGetRelationshipsOutputs", entity);
        }
        /// <summary>
        /// Session detail and session list entities each have their own input and output sets.
        /// </summary>
        public void AddToMobileGetSessionDetailInputs(MobileGetSessionDetailInput entity)
        {
            base.AddObject("MobileGetSessionDetailInputs", entity);
        }
        public void AddToMobileGetSessionDetailOutputs(MobileGetSessionDetailOutput entity)
        {
            base.AddObject("MobileGetSessionDetailOutputs", entity);
        }
        public void AddToMobileGetSessionListInputs(MobileGetSessionListInput entity)
        {
            base.AddObject("MobileGetSessionListInputs", entity);
        }
        public void AddToMobileGetSessionListOutputs(MobileGetSessionListOutput entity)
        {
            base.AddObject("MobileGetSessionListOutputs", entity);
        }
        /// <summary>
        /// Shopping cart summary entities added here are plain tracked objects; nothing computes a
        /// summary when they are added.
        /// </summary>
        public void AddToMobileGetShoppingCartSummaryInputs(MobileGetShoppingCartSummaryInput entity)
        {
            base.AddObject("MobileGetShoppingCartSummaryInputs", entity);
        }
        public void AddToMobileGetShoppingCartSummaryOutputs(MobileGetShoppingCartSummaryOutput entity)
        {
            base.AddObject("MobileGetShoppingCartSummaryOutputs", entity);
        }
        public void AddToMobileGetStaffListInputs(MobileGetStaffListInput entity)
        {
            base.AddObject("MobileGetStaffListInputs", entity);
        }
        public void AddToMobileGetStaffListOutputs(MobileGetStaffListOutput entity)
        {
            base.AddObject("MobileGetStaffListOutputs", entity);
        }
        /// <summary>
        /// MobileICalendars takes MobileICalendar, while the next method's set MobileIEventss is
        /// the type MobileIEvents plus s.
        /// </summary>
        public void AddToMobileICalendars(MobileICalendar entity)
        {
            base.AddObject("MobileICalendars", entity);
        }
        public void AddToMobileIEventss(MobileIEvents entity)
        {
            base.AddObject("MobileIEventss", entity);
        }
        /// <summary>
        /// Registration check input and output are stored, not evaluated; the method only hands the
        /// entity to the context.
        /// </summary>
        public void AddToMobileIsUserRegisteredInputs(MobileIsUserRegisteredInput entity)
        {
            base.AddObject("MobileIsUserRegisteredInputs", entity);
        }
        public void AddToMobileIsUserRegisteredOutputs(MobileIsUserRegisteredOutput entity)
        {
            base.AddObject("MobileIsUserRegisteredOutputs", entity);
        }
        public void AddToMobileMaterials(MobileMaterial entity)
        {
            base.AddObject("MobileMaterials", entity);
        }
        /// <summary>
        /// Agenda, location list, session, subtopic and topic entities for meetings each map to one
        /// set and one method.
        /// </summary>
        public void AddToMobileMeetingAgendas(MobileMeetingAgenda entity)
        {
            base.AddObject("MobileMeetingAgendas", entity);
        }
        public void AddToMobileMeetingLocationLists(MobileMeetingLocationList entity)
        {
            base.AddObject("MobileMeetingLocationLists", entity);
        }
        public void AddToMobileMeetingSessions(MobileMeetingSession entity)
        {
            base.AddObject("MobileMeetingSessions", entity);
        }
        public void AddToMobileMeetingSubtopics(MobileMeetingSubtopic entity)
        {
            base.AddObject("MobileMeetingSubtopics", entity);
        }
        public void AddToMobileMeetingTopics(MobileMeetingTopic entity)
        {
            base.AddObject("MobileMeetingTopics", entity);
        }
        public void AddToMobileMemberships(MobileMembership entity)
        {
            base.AddObject("MobileMemberships", entity);
        }
        public void AddToMobileMessages(MobileMessage entity)
        {
            base.AddObject("MobileMessages", entity);
        }
        /// <summary>
        /// MobileNameValuess and MobilePhoneNumberss keep the doubled s of the type name plus s
        /// rule.
        /// </summary>
        public void AddToMobileNameValuess(MobileNameValues entity)
        {
            base.AddObject("MobileNameValuess", entity);
        }
        public void AddToMobileNotificationMessages(MobileNotificationMessage entity)
        {
            base.AddObject("MobileNotificationMessages", entity);
        }
        public void AddToMobilePersonalAppointments(MobilePersonalAppointment entity)
        {
            base.AddObject("MobilePersonalAppointments", entity);
        }
        public void AddToMobilePhoneNumberss(MobilePhoneNumbers entity)
        {
            base.AddObject("MobilePhoneNumberss", entity);
        }
        /// <summary>
        /// A photo entity is tracked with whatever it holds; nothing here limits its size or
        /// content.
        /// </summary>
        public void AddToMobilePhotos(MobilePhoto entity)
        {
            base.AddObject("MobilePhotos", entity);
        }
        public void AddToMobileProductClassLists(MobileProductClassList entity)
        {
            base.AddObject("MobileProductClassLists", entity);
        }
        /// <summary>
        /// MobileProductss and MobileProfileAddressess follow the same doubled s rule as the other
        /// plural type names.
        /// </summary>
        public void AddToMobileProductss(MobileProducts entity)
        {
            base.AddObject("MobileProductss", entity);
        }
        public void AddToMobileProfileAddressess(MobileProfileAddresses entity)
        {
            base.AddObject("MobileProfileAddressess", entity);
        }
        /// <summary>
        /// Geo, name and organization parts of a profile are three separate sets, so a profile's
        /// parts need their own calls unless linked to an added entity.
        /// </summary>
        public void AddToMobileProfileGeos(MobileProfileGeo entity)
        {
            base.AddObject("MobileProfileGeos", entity);
        }
        public void AddToMobileProfileNames(MobileProfileName entity)
        {
            base.AddObject("MobileProfileNames", entity);
        }
        public void AddToMobileProfileOrganizations(MobileProfileOrganization entity)
        {
            base.AddObject("MobileProfileOrganizations", entity);
        }
        public void AddToMobilePurchaseItems(MobilePurchaseItem entity)
        {
            base.AddObject("MobilePurchaseItems", entity);
        }
        public void AddToMobileQuickLinks(MobileQuickLink entity)
        {
            base.AddObject("MobileQuickLinks", entity);
        }
        public void AddToMobileRelationships(MobileRelationship entity)
        {
            base.AddObject("MobileRelationships", entity);
        }
        /// <summary>
        /// Registrant search input and output are plain entities here; adding them runs no search.
        /// </summary>
        public void AddToMobileSearchMeetingRegistrantsInputs(MobileSearchMeetingRegistrantsInput entity)
        {
            base.AddObject("MobileSearchMeetingRegistrantsInputs", entity);
        }
        public void AddToMobileSearchMeetingRegistrantsOutputs(MobileSearchMeetingRegistrantsOutput entity)
        {
            base.AddObject("MobileSearchMeetingRegistrantsOutputs", entity);
        }
        public void AddToMobileSessions(MobileSession entity)
        {
            base.AddObject("MobileSessions", entity);
        }
        /// <summary>
        /// MobileSessionDetailss keeps the doubled s; MobileSessions, just above, is a different
        /// set for the MobileSession type.
        /// </summary>
        public void AddToMobileSessionDetailss(MobileSessionDetails entity)
        {
            base.AddObject("MobileSessionDetailss", entity);
        }
        public void AddToMobileShoppingCartItems(MobileShoppingCartItem entity)
        {
            base.AddObject("MobileShoppingCartItems", entity);
        }
        public void AddToMobileSpeakers(MobileSpeaker entity)
        {
            base.AddObject("MobileSpeakers", entity);
        }
        /// <summary>
        /// Speakers, sponsors and staff take three different types, so one object can be added
        /// through only one of these methods.
        /// </summary>
        public void AddToMobileSponsors(MobileSponsor entity)
        {
            base.AddObject("MobileSponsors", entity);
        }
        public void AddToMobileStaffs(MobileStaff entity)
        {
            base.AddObject("MobileStaffs", entity);
        }
        /// <summary>
        /// MobileSubSystemss and MobileTrackss also carry the doubled s of their plural type names.
        /// </summary>
        public void AddToMobileSubSystemss(MobileSubSystems entity)
        {
            base.AddObject("MobileSubSystemss", entity);
        }
        public void AddToMobileTrackss(MobileTracks entity)
        {
            base.AddObject("MobileTrackss", entity);
        }
        /// <summary>
        /// Credential validation input and output are tracked like any other pair; this method
        /// validates nothing itself.
        /// </summary>
        public void AddToMobileValidateUserCredentialsInputs(MobileValidateUserCredentialsInput entity)
        {
            base.AddObject("MobileValidateUserCredentialsInputs", entity);
        }
        public void AddToMobileValidateUserCredentialsOutputs(MobileValidateUserCredentialsOutput entity)
        {
            base.AddObject("MobileValidateUserCredentialsOutputs", entity);
        }
        /// <summary>
        /// The last method follows the same single call pattern: one MobileXbtContact enters the
        /// Added state and waits for SaveChanges.
        /// </summary>
        public void AddToMobileXbtContacts(MobileXbtContact entity)
        {
            base.AddObject("MobileXbtContacts", entity);
        }
    }
}
#pragma warning restore 1591

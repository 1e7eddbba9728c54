namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System.Data.Objects;
    using System.Data.EntityClient;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingCart;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectBestRatePrice;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectTest;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingProductOrderForm;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectCommittee;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectCurrencyCode;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCusCertification;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCusCommunicationMethodData;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectCustomerDonationHistory;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectCustomerProductHistory;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCustomerAuditInfo;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCustomerInfoFromToken;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCustomerNameFromSSO;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCustomerNominations;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCustomerOrderBalance;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetCustomerReviews;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectDcdFileInfo;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingExhibitor;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetFeaturedCategory;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectGetFeaturedProduct;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectLegendIcons;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingCalendar;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingNavigationBar;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingQuickInfo;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingSessionDates;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingSessions;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseObjectMeetingSessionTracks;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseMemberBeneficts;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseMemberDirectoryDetail;
    using Milerel.DataServices.CommonObject.OBNORA.ResponseMessage.ResponseMemberDirectorySearch;
    
    /// <summary>
    /// There are no comments for MilerelEntitiesOBNORA in the schema.
    /// </summary>
    public partial class MilerelEntitiesOBNORA : ObjectContext
    {
        #region ObjectSet Properties
    
        /// <summary>
        /// There are no comments for GetBestRateStructureForCustomerInput in the schema.
        /// </summary>
        public ObjectSet<GetBestRateStructureForCustomerInput> GetBestRateStructureForCustomerInputs
        {
            // Each getter builds its ObjectSet on first read and then keeps it for the life of
            // this context. Every later read on the same context returns that same instance, and
            // objects tracked through it share the context's state manager.
            get
            {
                // The null test is the only guard. The check and the assignment are not locked, so
                // two threads reading at once on a new context could each create a set.
                // ObjectContext is not meant for use from several threads in any case.
                if ((_GetBestRateStructureForCustomerInputs == null))
                {
                    // The string must name an entity set in the model's default container exactly.
                    // If it does not match, CreateObjectSet throws here, on first access, not when
                    // the context is built. Renaming the set in the model without changing this
                    // literal breaks only this property.
                    _GetBestRateStructureForCustomerInputs = base.CreateObjectSet<GetBestRateStructureForCustomerInput>("GetBestRateStructureForCustomerInputs");
                }
                // The backing field is never reset, so a disposed context would still hand back
                // the cached set. Queries run through it would fail then, since the connection
                // belongs to the context.
                return _GetBestRateStructureForCustomerInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetBestRateStructureForCustomerOutput in the schema.
        /// </summary>
        public ObjectSet<GetBestRateStructureForCustomerOutput> GetBestRateStructureForCustomerOutputs
        {
            // This getter follows the same lazy pattern as the input set above. The output set is
            // created independently, so reading one never forces the other into being.
            get
            {
                if ((_GetBestRateStructureForCustomerOutputs == null))
                {
                    // The literal must match the entity set name for the output type. A mismatch
                    // surfaces as an exception on first read of this property only.
                    _GetBestRateStructureForCustomerOutputs = base.CreateObjectSet<GetBestRateStructureForCustomerOutput>("GetBestRateStructureForCustomerOutputs");
                }
                return _GetBestRateStructureForCustomerOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetBiographyInfoInput in the schema.
        /// </summary>
        public ObjectSet<GetBiographyInfoInput> GetBiographyInfoInputs
        {
            get
            {
                // The field stays null until this property is first read, so a context that never
                // touches biography data never pays to build this set.
                if ((_GetBiographyInfoInputs == null))
                {
                    // The set name is passed as a string because CreateObjectSet resolves it
                    // against the model's metadata at runtime. The compiler cannot check that this
                    // name matches the model.
                    _GetBiographyInfoInputs = base.CreateObjectSet<GetBiographyInfoInput>("GetBiographyInfoInputs");
                }
                return _GetBiographyInfoInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetBiographyInfoOutput in the schema.
        /// </summary>
        public ObjectSet<GetBiographyInfoOutput> GetBiographyInfoOutputs
        {
            get
            {
                if ((_GetBiographyInfoOutputs == null))
                {
                    // This must name the set that holds GetBiographyInfoOutput in the model. If
                    // two sets in the container map the same type, the name is what picks between
                    // them.
                    _GetBiographyInfoOutputs = base.CreateObjectSet<GetBiographyInfoOutput>("GetBiographyInfoOutputs");
                }
                return _GetBiographyInfoOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetBoughtThisBoughtThatInput in the schema.
        /// </summary>
        public ObjectSet<GetBoughtThisBoughtThatInput> GetBoughtThisBoughtThatInputs
        {
            get
            {
                if ((_GetBoughtThisBoughtThatInputs == null))
                {
                    // There is only an input set for this query in this block, with no paired
                    // output set. Callers looking for results must get them from elsewhere.
                    _GetBoughtThisBoughtThatInputs = base.CreateObjectSet<GetBoughtThisBoughtThatInput>("GetBoughtThisBoughtThatInputs");
                }
                return _GetBoughtThisBoughtThatInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCacheStatusInput in the schema.
        /// </summary>
        public ObjectSet<GetCacheStatusInput> GetCacheStatusInputs
        {
            get
            {
                if ((_GetCacheStatusInputs == null))
                {
                    // The cached set is bound to this context. Sharing it with another context
                    // instance is not valid, because entities attached through it are tracked by
                    // this one.
                    _GetCacheStatusInputs = base.CreateObjectSet<GetCacheStatusInput>("GetCacheStatusInputs");
                }
                return _GetCacheStatusInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCacheStatusOutput in the schema.
        /// </summary>
        public ObjectSet<GetCacheStatusOutput> GetCacheStatusOutputs
        {
            get
            {
                if ((_GetCacheStatusOutputs == null))
                {
                    // Caching happens per context, not per process. A new MilerelEntitiesOBNORA
                    // builds its own sets again on first access.
                    _GetCacheStatusOutputs = base.CreateObjectSet<GetCacheStatusOutput>("GetCacheStatusOutputs");
                }
                return _GetCacheStatusOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCommitteeDefaultsInput in the schema.
        /// </summary>
        public ObjectSet<GetCommitteeDefaultsInput> GetCommitteeDefaultsInputs
        {
            get
            {
                if ((_GetCommitteeDefaultsInputs == null))
                {
                    // The cast-free generic call ties the set's element type at compile time. Only
                    // the name string is checked at runtime.
                    _GetCommitteeDefaultsInputs = base.CreateObjectSet<GetCommitteeDefaultsInput>("GetCommitteeDefaultsInputs");
                }
                return _GetCommitteeDefaultsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCommitteeDefaultsOutput in the schema.
        /// </summary>
        public ObjectSet<GetCommitteeDefaultsOutput> GetCommitteeDefaultsOutputs
        {
            get
            {
                if ((_GetCommitteeDefaultsOutputs == null))
                {
                    // The double parentheses in the null check carry no meaning. The test is a
                    // plain reference comparison against null.
                    _GetCommitteeDefaultsOutputs = base.CreateObjectSet<GetCommitteeDefaultsOutput>("GetCommitteeDefaultsOutputs");
                }
                return _GetCommitteeDefaultsOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCurrencyCodeOutput in the schema.
        /// </summary>
        public ObjectSet<GetCurrencyCodeOutput> GetCurrencyCodeOutputs
        {
            get
            {
                if ((_GetCurrencyCodeOutputs == null))
                {
                    // This is the singular-named output set. It must stay distinct from
                    // GetCurrencyCodesOutputs below, since each literal resolves to its own entity
                    // set in the model.
                    _GetCurrencyCodeOutputs = base.CreateObjectSet<GetCurrencyCodeOutput>("GetCurrencyCodeOutputs");
                }
                return _GetCurrencyCodeOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCurrencyCodesInput in the schema.
        /// </summary>
        public ObjectSet<GetCurrencyCodesInput> GetCurrencyCodesInputs
        {
            get
            {
                if ((_GetCurrencyCodesInputs == null))
                {
                    // This is the plural-named input set. Its literal differs from the singular
                    // output set above only by the added s, so copy edits between the two need
                    // care.
                    _GetCurrencyCodesInputs = base.CreateObjectSet<GetCurrencyCodesInput>("GetCurrencyCodesInputs");
                }
                return _GetCurrencyCodesInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCurrencyCodesOutput in the schema.
        /// </summary>
        public ObjectSet<GetCurrencyCodesOutput> GetCurrencyCodesOutputs
        {
            get
            {
                if ((_GetCurrencyCodesOutputs == null))
                {
                    // This must match GetCurrencyCodesOutputs in the model. Pointing it at the
                    // singular set would throw if the element type does not match that set.
                    _GetCurrencyCodesOutputs = base.CreateObjectSet<GetCurrencyCodesOutput>("GetCurrencyCodesOutputs");
                }
                return _GetCurrencyCodesOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusCertificationDetailsInput in the schema.
        /// </summary>
        public ObjectSet<GetCusCertificationDetailsInput> GetCusCertificationDetailsInputs
        {
            get
            {
                if ((_GetCusCertificationDetailsInputs == null))
                {
                    // This set has no matching output set in this context. Its name string still
                    // has to exist in the model, or the first read throws.
                    _GetCusCertificationDetailsInputs = base.CreateObjectSet<GetCusCertificationDetailsInput>("GetCusCertificationDetailsInputs");
                }
                return _GetCusCertificationDetailsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusCertificationsInput in the schema.
        /// </summary>
        public ObjectSet<GetCusCertificationsInput> GetCusCertificationsInputs
        {
            get
            {
                if ((_GetCusCertificationsInputs == null))
                {
                    // There are separate input sets for certifications and certification details.
                    // Each is resolved by its own literal and cached in its own field.
                    _GetCusCertificationsInputs = base.CreateObjectSet<GetCusCertificationsInput>("GetCusCertificationsInputs");
                }
                return _GetCusCertificationsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusCertificationsOutput in the schema.
        /// </summary>
        public ObjectSet<GetCusCertificationsOutput> GetCusCertificationsOutputs
        {
            get
            {
                if ((_GetCusCertificationsOutputs == null))
                {
                    // The first read creates the set and later reads reuse it. Replacing the field
                    // by hand would detach callers that already hold the old reference from any
                    // new one.
                    _GetCusCertificationsOutputs = base.CreateObjectSet<GetCusCertificationsOutput>("GetCusCertificationsOutputs");
                }
                return _GetCusCertificationsOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusCommunicationMethodListInput in the schema.
        /// </summary>
        public ObjectSet<GetCusCommunicationMethodListInput> GetCusCommunicationMethodListInputs
        {
            get
            {
                if ((_GetCusCommunicationMethodListInputs == null))
                {
                    // The name follows the property name. Keeping the two identical is what lets a
                    // reader map the property to the model set without opening the model.
                    _GetCusCommunicationMethodListInputs = base.CreateObjectSet<GetCusCommunicationMethodListInput>("GetCusCommunicationMethodListInputs");
                }
                return _GetCusCommunicationMethodListInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusCommunicationMethodListOutput in the schema.
        /// </summary>
        public ObjectSet<GetCusCommunicationMethodListOutput> GetCusCommunicationMethodListOutputs
        {
            get
            {
                if ((_GetCusCommunicationMethodListOutputs == null))
                {
                    // This output set is created separately from the input set above. The order in
                    // which the two are first read does not matter.
                    _GetCusCommunicationMethodListOutputs = base.CreateObjectSet<GetCusCommunicationMethodListOutput>("GetCusCommunicationMethodListOutputs");
                }
                return _GetCusCommunicationMethodListOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusDonationHistoryInput in the schema.
        /// </summary>
        public ObjectSet<GetCusDonationHistoryInput> GetCusDonationHistoryInputs
        {
            get
            {
                if ((_GetCusDonationHistoryInputs == null))
                {
                    // This set is resolved by name at first read. A model that lacks
                    // GetCusDonationHistoryInputs makes this property throw while other properties
                    // on the context still work.
                    _GetCusDonationHistoryInputs = base.CreateObjectSet<GetCusDonationHistoryInput>("GetCusDonationHistoryInputs");
                }
                return _GetCusDonationHistoryInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusDonationHistoryOutput in the schema.
        /// </summary>
        public ObjectSet<GetCusDonationHistoryOutput> GetCusDonationHistoryOutputs
        {
            get
            {
                if ((_GetCusDonationHistoryOutputs == null))
                {
                    // This must map to the donation-history output type. Its donation-listing
                    // counterpart is a different set with a different literal further down.
                    _GetCusDonationHistoryOutputs = base.CreateObjectSet<GetCusDonationHistoryOutput>("GetCusDonationHistoryOutputs");
                }
                return _GetCusDonationHistoryOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCusHistoricalOrderInput in the schema.
        /// </summary>
        public ObjectSet<GetCusHistoricalOrderInput> GetCusHistoricalOrderInputs
        {
            get
            {
                if ((_GetCusHistoricalOrderInputs == null))
                {
                    // Only an input set exists here for historical orders. The literal must still
                    // be present in the container.
                    _GetCusHistoricalOrderInputs = base.CreateObjectSet<GetCusHistoricalOrderInput>("GetCusHistoricalOrderInputs");
                }
                return _GetCusHistoricalOrderInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerAuditInfoInput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerAuditInfoInput> GetCustomerAuditInfoInputs
        {
            get
            {
                if ((_GetCustomerAuditInfoInputs == null))
                {
                    // The context builds this set only when it is needed. Code that enumerates all
                    // properties by reflection would force creation of every set, and would throw
                    // on any name missing from the model.
                    _GetCustomerAuditInfoInputs = base.CreateObjectSet<GetCustomerAuditInfoInput>("GetCustomerAuditInfoInputs");
                }
                return _GetCustomerAuditInfoInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerAuditInfoOutput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerAuditInfoOutput> GetCustomerAuditInfoOutputs
        {
            get
            {
                if ((_GetCustomerAuditInfoOutputs == null))
                {
                    // Audit info output is cached like every other set. Its contents come from
                    // queries run against the context, not from this getter.
                    _GetCustomerAuditInfoOutputs = base.CreateObjectSet<GetCustomerAuditInfoOutput>("GetCustomerAuditInfoOutputs");
                }
                return _GetCustomerAuditInfoOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerInfoFromTokenInSSOInput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerInfoFromTokenInSSOInput> GetCustomerInfoFromTokenInSSOInputs
        {
            get
            {
                if ((_GetCustomerInfoFromTokenInSSOInputs == null))
                {
                    // The literal includes InSSO exactly as the type name does. Dropping that
                    // suffix here alone would point at a set that does not exist.
                    _GetCustomerInfoFromTokenInSSOInputs = base.CreateObjectSet<GetCustomerInfoFromTokenInSSOInput>("GetCustomerInfoFromTokenInSSOInputs");
                }
                return _GetCustomerInfoFromTokenInSSOInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerInfoFromTokenInSSOOutput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerInfoFromTokenInSSOOutput> GetCustomerInfoFromTokenInSSOOutputs
        {
            get
            {
                if ((_GetCustomerInfoFromTokenInSSOOutputs == null))
                {
                    // This must stay in step with the input set above. Both names carry the same
                    // InSSO infix.
                    _GetCustomerInfoFromTokenInSSOOutputs = base.CreateObjectSet<GetCustomerInfoFromTokenInSSOOutput>("GetCustomerInfoFromTokenInSSOOutputs");
                }
                return _GetCustomerInfoFromTokenInSSOOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerNameFromSSOInput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerNameFromSSOInput> GetCustomerNameFromSSOInputs
        {
            get
            {
                if ((_GetCustomerNameFromSSOInputs == null))
                {
                    // This set is distinct from the token-based one above even though both concern
                    // SSO. The two literals must not be swapped.
                    _GetCustomerNameFromSSOInputs = base.CreateObjectSet<GetCustomerNameFromSSOInput>("GetCustomerNameFromSSOInputs");
                }
                return _GetCustomerNameFromSSOInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerNameFromSSOOutput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerNameFromSSOOutput> GetCustomerNameFromSSOOutputs
        {
            get
            {
                if ((_GetCustomerNameFromSSOOutputs == null))
                {
                    // If the model defines this set with a different container-qualified name,
                    // only the unqualified form is tried here, against the default container.
                    _GetCustomerNameFromSSOOutputs = base.CreateObjectSet<GetCustomerNameFromSSOOutput>("GetCustomerNameFromSSOOutputs");
                }
                return _GetCustomerNameFromSSOOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerNominationsInput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerNominationsInput> GetCustomerNominationsInputs
        {
            get
            {
                if ((_GetCustomerNominationsInputs == null))
                {
                    // Lazy creation means a failure in this name shows up only on paths that read
                    // nominations.
                    _GetCustomerNominationsInputs = base.CreateObjectSet<GetCustomerNominationsInput>("GetCustomerNominationsInputs");
                }
                return _GetCustomerNominationsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerNominationsOutput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerNominationsOutput> GetCustomerNominationsOutputs
        {
            get
            {
                if ((_GetCustomerNominationsOutputs == null))
                {
                    // The output set is resolved on its own. A valid input name does not guarantee
                    // that this one is valid.
                    _GetCustomerNominationsOutputs = base.CreateObjectSet<GetCustomerNominationsOutput>("GetCustomerNominationsOutputs");
                }
                return _GetCustomerNominationsOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerOrderBalanceInput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerOrderBalanceInput> GetCustomerOrderBalanceInputs
        {
            get
            {
                if ((_GetCustomerOrderBalanceInputs == null))
                {
                    // This is created on first read and then reused. The getter does no query
                    // work; it only returns the set object.
                    _GetCustomerOrderBalanceInputs = base.CreateObjectSet<GetCustomerOrderBalanceInput>("GetCustomerOrderBalanceInputs");
                }
                return _GetCustomerOrderBalanceInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerOrderBalanceOutput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerOrderBalanceOutput> GetCustomerOrderBalanceOutputs
        {
            get
            {
                if ((_GetCustomerOrderBalanceOutputs == null))
                {
                    // This literal must match the order balance output set. It is cached for the
                    // rest of this context's lifetime.
                    _GetCustomerOrderBalanceOutputs = base.CreateObjectSet<GetCustomerOrderBalanceOutput>("GetCustomerOrderBalanceOutputs");
                }
                return _GetCustomerOrderBalanceOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerReviewsInput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerReviewsInput> GetCustomerReviewsInputs
        {
            get
            {
                if ((_GetCustomerReviewsInputs == null))
                {
                    // The reviews input and output sets are independent fields. Clearing one by
                    // reflection would not affect the other.
                    _GetCustomerReviewsInputs = base.CreateObjectSet<GetCustomerReviewsInput>("GetCustomerReviewsInputs");
                }
                return _GetCustomerReviewsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetCustomerReviewsOutput in the schema.
        /// </summary>
        public ObjectSet<GetCustomerReviewsOutput> GetCustomerReviewsOutputs
        {
            get
            {
                if ((_GetCustomerReviewsOutputs == null))
                {
                    // This follows the same runtime name lookup. An exception here points at the
                    // model, not at the caller's query.
                    _GetCustomerReviewsOutputs = base.CreateObjectSet<GetCustomerReviewsOutput>("GetCustomerReviewsOutputs");
                }
                return _GetCustomerReviewsOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetDcdFileInfoInput in the schema.
        /// </summary>
        public ObjectSet<GetDcdFileInfoInput> GetDcdFileInfoInputs
        {
            get
            {
                if ((_GetDcdFileInfoInputs == null))
                {
                    // There are two Dcd input sets, single and list. Each uses its own literal and
                    // field and must not share one.
                    _GetDcdFileInfoInputs = base.CreateObjectSet<GetDcdFileInfoInput>("GetDcdFileInfoInputs");
                }
                return _GetDcdFileInfoInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetDcdFileInfoListInput in the schema.
        /// </summary>
        public ObjectSet<GetDcdFileInfoListInput> GetDcdFileInfoListInputs
        {
            get
            {
                if ((_GetDcdFileInfoListInputs == null))
                {
                    // This list input pairs with the list output below. The single-item input
                    // above has no output set in this context.
                    _GetDcdFileInfoListInputs = base.CreateObjectSet<GetDcdFileInfoListInput>("GetDcdFileInfoListInputs");
                }
                return _GetDcdFileInfoListInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetDcdFileInfoListOutput in the schema.
        /// </summary>
        public ObjectSet<GetDcdFileInfoListOutput> GetDcdFileInfoListOutputs
        {
            get
            {
                if ((_GetDcdFileInfoListOutputs == null))
                {
                    // This must name the list output set. It resolves only when first read.
                    _GetDcdFileInfoListOutputs = base.CreateObjectSet<GetDcdFileInfoListOutput>("GetDcdFileInfoListOutputs");
                }
                return _GetDcdFileInfoListOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetDonationsListingInput in the schema.
        /// </summary>
        public ObjectSet<GetDonationsListingInput> GetDonationsListingInputs
        {
            get
            {
                if ((_GetDonationsListingInputs == null))
                {
                    // The listing input is separate from the donation history input. The names
                    // differ in more than a suffix, so check both when editing.
                    _GetDonationsListingInputs = base.CreateObjectSet<GetDonationsListingInput>("GetDonationsListingInputs");
                }
                return _GetDonationsListingInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetDonationsListingOutput in the schema.
        /// </summary>
        public ObjectSet<GetDonationsListingOutput> GetDonationsListingOutputs
        {
            get
            {
                if ((_GetDonationsListingOutputs == null))
                {
                    // This is cached after the first read. The returned set reflects entities
                    // tracked by this context, not a snapshot taken at creation.
                    _GetDonationsListingOutputs = base.CreateObjectSet<GetDonationsListingOutput>("GetDonationsListingOutputs");
                }
                return _GetDonationsListingOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetExhibitorForMeetingProductInput in the schema.
        /// </summary>
        public ObjectSet<GetExhibitorForMeetingProductInput> GetExhibitorForMeetingProductInputs
        {
            get
            {
                if ((_GetExhibitorForMeetingProductInputs == null))
                {
                    // The literal carries the full type name plus s. The model set must use the
                    // same spelling.
                    _GetExhibitorForMeetingProductInputs = base.CreateObjectSet<GetExhibitorForMeetingProductInput>("GetExhibitorForMeetingProductInputs");
                }
                return _GetExhibitorForMeetingProductInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetExhibitorForMeetingProductOutput in the schema.
        /// </summary>
        public ObjectSet<GetExhibitorForMeetingProductOutput> GetExhibitorForMeetingProductOutputs
        {
            get
            {
                if ((_GetExhibitorForMeetingProductOutputs == null))
                {
                    // Its partner input set is above. Each is created on demand with no ordering
                    // requirement between them.
                    _GetExhibitorForMeetingProductOutputs = base.CreateObjectSet<GetExhibitorForMeetingProductOutput>("GetExhibitorForMeetingProductOutputs");
                }
                return _GetExhibitorForMeetingProductOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetFeaturedCategoryInput in the schema.
        /// </summary>
        public ObjectSet<GetFeaturedCategoryInput> GetFeaturedCategoryInputs
        {
            get
            {
                if ((_GetFeaturedCategoryInputs == null))
                {
                    // Featured category has an input set only in this block.
                    _GetFeaturedCategoryInputs = base.CreateObjectSet<GetFeaturedCategoryInput>("GetFeaturedCategoryInputs");
                }
                return _GetFeaturedCategoryInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetFeaturedProductInput in the schema.
        /// </summary>
        public ObjectSet<GetFeaturedProductInput> GetFeaturedProductInputs
        {
            get
            {
                if ((_GetFeaturedProductInputs == null))
                {
                    // Featured product likewise has an input set only here. The name must still
                    // resolve in the model.
                    _GetFeaturedProductInputs = base.CreateObjectSet<GetFeaturedProductInput>("GetFeaturedProductInputs");
                }
                return _GetFeaturedProductInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetGroupPurchaseSummaryInput in the schema.
        /// </summary>
        public ObjectSet<GetGroupPurchaseSummaryInput> GetGroupPurchaseSummaryInputs
        {
            get
            {
                if ((_GetGroupPurchaseSummaryInputs == null))
                {
                    // This is resolved by name on first read and stored in its field.
                    _GetGroupPurchaseSummaryInputs = base.CreateObjectSet<GetGroupPurchaseSummaryInput>("GetGroupPurchaseSummaryInputs");
                }
                return _GetGroupPurchaseSummaryInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetGroupPurchaseSummaryOutput in the schema.
        /// </summary>
        public ObjectSet<GetGroupPurchaseSummaryOutput> GetGroupPurchaseSummaryOutputs
        {
            get
            {
                if ((_GetGroupPurchaseSummaryOutputs == null))
                {
                    // The group purchase output set is independent of its input set.
                    _GetGroupPurchaseSummaryOutputs = base.CreateObjectSet<GetGroupPurchaseSummaryOutput>("GetGroupPurchaseSummaryOutputs");
                }
                return _GetGroupPurchaseSummaryOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetLegendIconsInput in the schema.
        /// </summary>
        public ObjectSet<GetLegendIconsInput> GetLegendIconsInputs
        {
            get
            {
                if ((_GetLegendIconsInputs == null))
                {
                    // The legend icons input set is created lazily like the rest.
                    _GetLegendIconsInputs = base.CreateObjectSet<GetLegendIconsInput>("GetLegendIconsInputs");
                }
                return _GetLegendIconsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetLegendIconsOutput in the schema.
        /// </summary>
        public ObjectSet<GetLegendIconsOutput> GetLegendIconsOutputs
        {
            get
            {
                if ((_GetLegendIconsOutputs == null))
                {
                    // The output literal must exist in the default container.
                    _GetLegendIconsOutputs = base.CreateObjectSet<GetLegendIconsOutput>("GetLegendIconsOutputs");
                }
                return _GetLegendIconsOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingCalendarInput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingCalendarInput> GetMeetingCalendarInputs
        {
            get
            {
                if ((_GetMeetingCalendarInputs == null))
                {
                    // The calendar has both an input set and an input item set. They are separate
                    // entity sets with separate literals.
                    _GetMeetingCalendarInputs = base.CreateObjectSet<GetMeetingCalendarInput>("GetMeetingCalendarInputs");
                }
                return _GetMeetingCalendarInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingCalendarInputItem in the schema.
        /// </summary>
        public ObjectSet<GetMeetingCalendarInputItem> GetMeetingCalendarInputItems
        {
            get
            {
                if ((_GetMeetingCalendarInputItems == null))
                {
                    // This item set is created independently of GetMeetingCalendarInputs. Reading
                    // items does not build the parent input set.
                    _GetMeetingCalendarInputItems = base.CreateObjectSet<GetMeetingCalendarInputItem>("GetMeetingCalendarInputItems");
                }
                return _GetMeetingCalendarInputItems;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingCalendarOutput> GetMeetingCalendarOutputs
        {
            get
            {
                if ((_GetMeetingCalendarOutputs == null))
                {
                    // The calendar output and its three item sets below are each resolved and
                    // cached on their own.
                    _GetMeetingCalendarOutputs = base.CreateObjectSet<GetMeetingCalendarOutput>("GetMeetingCalendarOutputs");
                }
                return _GetMeetingCalendarOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutputCeCreditItem in the schema.
        /// </summary>
        public ObjectSet<GetMeetingCalendarOutputCeCreditItem> GetMeetingCalendarOutputCeCreditItems
        {
            get
            {
                if ((_GetMeetingCalendarOutputCeCreditItems == null))
                {
                    // The CeCredit item set name must match the model's spelling exactly,
                    // including the case of each letter.
                    _GetMeetingCalendarOutputCeCreditItems = base.CreateObjectSet<GetMeetingCalendarOutputCeCreditItem>("GetMeetingCalendarOutputCeCreditItems");
                }
                return _GetMeetingCalendarOutputCeCreditItems;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutputItem in the schema.
        /// </summary>
        public ObjectSet<GetMeetingCalendarOutputItem> GetMeetingCalendarOutputItems
        {
            get
            {
                if ((_GetMeetingCalendarOutputItems == null))
                {
                    // This is one of three output item sets for the calendar. Each has its own
                    // cache field.
                    _GetMeetingCalendarOutputItems = base.CreateObjectSet<GetMeetingCalendarOutputItem>("GetMeetingCalendarOutputItems");
                }
                return _GetMeetingCalendarOutputItems;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingCalendarOutputSponsorItem in the schema.
        /// </summary>
        public ObjectSet<GetMeetingCalendarOutputSponsorItem> GetMeetingCalendarOutputSponsorItems
        {
            get
            {
                if ((_GetMeetingCalendarOutputSponsorItems == null))
                {
                    // The sponsor item set follows the same lazy rule as the others.
                    _GetMeetingCalendarOutputSponsorItems = base.CreateObjectSet<GetMeetingCalendarOutputSponsorItem>("GetMeetingCalendarOutputSponsorItems");
                }
                return _GetMeetingCalendarOutputSponsorItems;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingDetailInput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingDetailInput> GetMeetingDetailInputs
        {
            get
            {
                if ((_GetMeetingDetailInputs == null))
                {
                    // The meeting detail input set is resolved on first read.
                    _GetMeetingDetailInputs = base.CreateObjectSet<GetMeetingDetailInput>("GetMeetingDetailInputs");
                }
                return _GetMeetingDetailInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingDetailOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingDetailOutput> GetMeetingDetailOutputs
        {
            get
            {
                if ((_GetMeetingDetailOutputs == null))
                {
                    _GetMeetingDetailOutputs = base.CreateObjectSet<GetMeetingDetailOutput>("GetMeetingDetailOutputs");
                }
                return _GetMeetingDetailOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingNavigationBarOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingNavigationBarOutput> GetMeetingNavigationBarOutputs
        {
            get
            {
                if ((_GetMeetingNavigationBarOutputs == null))
                {
                    // The navigation bar has output sets but no input set in this context.
                    _GetMeetingNavigationBarOutputs = base.CreateObjectSet<GetMeetingNavigationBarOutput>("GetMeetingNavigationBarOutputs");
                }
                return _GetMeetingNavigationBarOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingNavigationBarOutputItem in the schema.
        /// </summary>
        public ObjectSet<GetMeetingNavigationBarOutputItem> GetMeetingNavigationBarOutputItems
        {
            get
            {
                if ((_GetMeetingNavigationBarOutputItems == null))
                {
                    // The item set is distinct from the navigation bar output set above.
                    _GetMeetingNavigationBarOutputItems = base.CreateObjectSet<GetMeetingNavigationBarOutputItem>("GetMeetingNavigationBarOutputItems");
                }
                return _GetMeetingNavigationBarOutputItems;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingQuickInfoInput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingQuickInfoInput> GetMeetingQuickInfoInputs
        {
            get
            {
                if ((_GetMeetingQuickInfoInputs == null))
                {
                    _GetMeetingQuickInfoInputs = base.CreateObjectSet<GetMeetingQuickInfoInput>("GetMeetingQuickInfoInputs");
                }
                return _GetMeetingQuickInfoInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingQuickInfoOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingQuickInfoOutput> GetMeetingQuickInfoOutputs
        {
            get
            {
                if ((_GetMeetingQuickInfoOutputs == null))
                {
                    _GetMeetingQuickInfoOutputs = base.CreateObjectSet<GetMeetingQuickInfoOutput>("GetMeetingQuickInfoOutputs");
                }
                return _GetMeetingQuickInfoOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionDateListOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionDateListOutput> GetMeetingSessionDateListOutputs
        {
            get
            {
                if ((_GetMeetingSessionDateListOutputs == null))
                {
                    // The name uses DateList in singular form, unlike
                    // GetMeetingSessionDatesOutputs below. These are two different sets.
                    _GetMeetingSessionDateListOutputs = base.CreateObjectSet<GetMeetingSessionDateListOutput>("GetMeetingSessionDateListOutputs");
                }
                return _GetMeetingSessionDateListOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionDatesInput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionDatesInput> GetMeetingSessionDatesInputs
        {
            get
            {
                if ((_GetMeetingSessionDatesInputs == null))
                {
                    _GetMeetingSessionDatesInputs = base.CreateObjectSet<GetMeetingSessionDatesInput>("GetMeetingSessionDatesInputs");
                }
                return _GetMeetingSessionDatesInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionDatesOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionDatesOutput> GetMeetingSessionDatesOutputs
        {
            get
            {
                if ((_GetMeetingSessionDatesOutputs == null))
                {
                    _GetMeetingSessionDatesOutputs = base.CreateObjectSet<GetMeetingSessionDatesOutput>("GetMeetingSessionDatesOutputs");
                }
                return _GetMeetingSessionDatesOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionPresenter in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionPresenter> GetMeetingSessionPresenters
        {
            get
            {
                if ((_GetMeetingSessionPresenters == null))
                {
                    // The presenter set has no Input or Output suffix. Its literal is the type
                    // name plus s.
                    _GetMeetingSessionPresenters = base.CreateObjectSet<GetMeetingSessionPresenter>("GetMeetingSessionPresenters");
                }
                return _GetMeetingSessionPresenters;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionsInput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionsInput> GetMeetingSessionsInputs
        {
            get
            {
                if ((_GetMeetingSessionsInputs == null))
                {
                    _GetMeetingSessionsInputs = base.CreateObjectSet<GetMeetingSessionsInput>("GetMeetingSessionsInputs");
                }
                return _GetMeetingSessionsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionsList in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionsList> GetMeetingSessionsLists
        {
            get
            {
                if ((_GetMeetingSessionsLists == null))
                {
                    // The literal ends in Lists because the type already ends in List. Trimming it
                    // would break the lookup.
                    _GetMeetingSessionsLists = base.CreateObjectSet<GetMeetingSessionsList>("GetMeetingSessionsLists");
                }
                return _GetMeetingSessionsLists;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionsOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionsOutput> GetMeetingSessionsOutputs
        {
            get
            {
                if ((_GetMeetingSessionsOutputs == null))
                {
                    _GetMeetingSessionsOutputs = base.CreateObjectSet<GetMeetingSessionsOutput>("GetMeetingSessionsOutputs");
                }
                return _GetMeetingSessionsOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionTrackList in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionTrackList> GetMeetingSessionTrackLists
        {
            get
            {
                if ((_GetMeetingSessionTrackLists == null))
                {
                    // This follows the same pattern as the sessions list set, with TrackList plus
                    // s.
                    _GetMeetingSessionTrackLists = base.CreateObjectSet<GetMeetingSessionTrackList>("GetMeetingSessionTrackLists");
                }
                return _GetMeetingSessionTrackLists;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionTracksInput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionTracksInput> GetMeetingSessionTracksInputs
        {
            get
            {
                if ((_GetMeetingSessionTracksInputs == null))
                {
                    _GetMeetingSessionTracksInputs = base.CreateObjectSet<GetMeetingSessionTracksInput>("GetMeetingSessionTracksInputs");
                }
                return _GetMeetingSessionTracksInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMeetingSessionTracksOutput in the schema.
        /// </summary>
        public ObjectSet<GetMeetingSessionTracksOutput> GetMeetingSessionTracksOutputs
        {
            get
            {
                if ((_GetMeetingSessionTracksOutputs == null))
                {
                    _GetMeetingSessionTracksOutputs = base.CreateObjectSet<GetMeetingSessionTracksOutput>("GetMeetingSessionTracksOutputs");
                }
                return _GetMeetingSessionTracksOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberBenefitsInput in the schema.
        /// </summary>
        public ObjectSet<GetMemberBenefitsInput> GetMemberBenefitsInputs
        {
            get
            {
                if ((_GetMemberBenefitsInputs == null))
                {
                    _GetMemberBenefitsInputs = base.CreateObjectSet<GetMemberBenefitsInput>("GetMemberBenefitsInputs");
                }
                return _GetMemberBenefitsInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberBenefitsOutput in the schema.
        /// </summary>
        public ObjectSet<GetMemberBenefitsOutput> GetMemberBenefitsOutputs
        {
            get
            {
                if ((_GetMemberBenefitsOutputs == null))
                {
                    _GetMemberBenefitsOutputs = base.CreateObjectSet<GetMemberBenefitsOutput>("GetMemberBenefitsOutputs");
                }
                return _GetMemberBenefitsOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberBenefitsOutputList in the schema.
        /// </summary>
        public ObjectSet<GetMemberBenefitsOutputList> GetMemberBenefitsOutputLists
        {
            get
            {
                if ((_GetMemberBenefitsOutputLists == null))
                {
                    // The name ends in Lists, and is a separate set from GetMemberBenefitsOutputs.
                    _GetMemberBenefitsOutputLists = base.CreateObjectSet<GetMemberBenefitsOutputList>("GetMemberBenefitsOutputLists");
                }
                return _GetMemberBenefitsOutputLists;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailInput in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectoryDetailInput> GetMemberDirectoryDetailInputs
        {
            get
            {
                if ((_GetMemberDirectoryDetailInputs == null))
                {
                    _GetMemberDirectoryDetailInputs = base.CreateObjectSet<GetMemberDirectoryDetailInput>("GetMemberDirectoryDetailInputs");
                }
                return _GetMemberDirectoryDetailInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailOutput in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectoryDetailOutput> GetMemberDirectoryDetailOutputs
        {
            get
            {
                if ((_GetMemberDirectoryDetailOutputs == null))
                {
                    _GetMemberDirectoryDetailOutputs = base.CreateObjectSet<GetMemberDirectoryDetailOutput>("GetMemberDirectoryDetailOutputs");
                }
                return _GetMemberDirectoryDetailOutputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailParam in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectoryDetailParam> GetMemberDirectoryDetailParams
        {
            get
            {
                if ((_GetMemberDirectoryDetailParams == null))
                {
                    // The directory detail has Param, Result, Row and Section sets alongside its
                    // input and output sets. Each one resolves independently.
                    _GetMemberDirectoryDetailParams = base.CreateObjectSet<GetMemberDirectoryDetailParam>("GetMemberDirectoryDetailParams");
                }
                return _GetMemberDirectoryDetailParams;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailResult in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectoryDetailResult> GetMemberDirectoryDetailResults
        {
            get
            {
                if ((_GetMemberDirectoryDetailResults == null))
                {
                    _GetMemberDirectoryDetailResults = base.CreateObjectSet<GetMemberDirectoryDetailResult>("GetMemberDirectoryDetailResults");
                }
                return _GetMemberDirectoryDetailResults;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailRow in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectoryDetailRow> GetMemberDirectoryDetailRows
        {
            get
            {
                if ((_GetMemberDirectoryDetailRows == null))
                {
                    _GetMemberDirectoryDetailRows = base.CreateObjectSet<GetMemberDirectoryDetailRow>("GetMemberDirectoryDetailRows");
                }
                return _GetMemberDirectoryDetailRows;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectoryDetailSection in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectoryDetailSection> GetMemberDirectoryDetailSections
        {
            get
            {
                if ((_GetMemberDirectoryDetailSections == null))
                {
                    _GetMemberDirectoryDetailSections = base.CreateObjectSet<GetMemberDirectoryDetailSection>("GetMemberDirectoryDetailSections");
                }
                return _GetMemberDirectoryDetailSections;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectorySearchInput in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectorySearchInput> GetMemberDirectorySearchInputs
        {
            get
            {
                if ((_GetMemberDirectorySearchInputs == null))
                {
                    // The search input and output sets close the list. Both are created on first
                    // read and then kept for this context.
                    _GetMemberDirectorySearchInputs = base.CreateObjectSet<GetMemberDirectorySearchInput>("GetMemberDirectorySearchInputs");
                }
                return _GetMemberDirectorySearchInputs;
            }
        }
    
        /// <summary>
        /// There are no comments for GetMemberDirectorySearchOutput in the schema.
        /// </summary>
        public ObjectSet<GetMemberDirectorySearchOutput> GetMemberDirectorySearchOutputs
        {
            get
            {
                if ((_GetMemberDirectorySearchOutputs == null))
                {
                    _GetMemberDirectorySearchOutputs = base.CreateObjectSet<GetMemberDirectorySearchOutput>("GetMemberDirectorySearchOutputs");
                }
                return _GetMemberDirectorySearchOutputs;
            }
        }

        #endregion
    }
}

/*
 * Exposes many Entity Framework entity sets on one object context, each as a read-only ObjectSet
 * property that is created the first time it is read. Each getter checks its own cached field. If
 * the field is null, it calls the base ObjectContext.CreateObjectSet with a fixed entity set name,
 * stores the result and returns it. Later reads on the same context return that stored instance.
 * Reading a property sends nothing to the database: queries built on the set run only when
 * enumerated, and objects added through it are written on the context's SaveChanges. The
 * properties share only the owning context, so they can be read in any order.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System.Data.Objects;
    using System.Data.EntityClient;
    
    public partial class MilerelEntitiesOBNORA : ObjectContext
    {
        /// <summary>
        /// Reading this property is the usual starting point for LINQ queries over the
        /// OBNORAUpdateCustomerRelationshipsOutputs set. The result is an IQueryable, so filters
        /// and projections are combined before any SQL is sent.
        /// </summary>
        public ObjectSet<OBNORAUpdateCustomerRelationshipsOutput> OBNORAUpdateCustomerRelationshipsOutputs
        {
            // There is only a getter, so callers cannot replace the set. The field is assigned
            // only inside the null check below.
            get
            {
                // A null field means the set has not yet been read on this context instance. Once
                // assigned it stays set, so later reads skip creation and return the same object.
                if ((_OBNORAUpdateCustomerRelationshipsOutputs == null))
                {
                    // This string must exactly match an entity set name in the context's default
                    // container. CreateObjectSet resolves it against the model metadata and throws
                    // if the name is missing or the element type does not match the generic
                    // argument. The property can be renamed safely, but changing this string
                    // breaks the lookup.
                    _OBNORAUpdateCustomerRelationshipsOutputs = base.CreateObjectSet<OBNORAUpdateCustomerRelationshipsOutput>("OBNORAUpdateCustomerRelationshipsOutputs");
                }
                // The cached field is returned rather than a new set. Settings applied to the
                // instance, such as MergeOption, therefore carry over to every later read of this
                // property.
                return _OBNORAUpdateCustomerRelationshipsOutputs;
            }
        }
    
        /// <summary>
        /// For example, the first read of OBNORAUpdateSurveyRelationshipsInputs finds the field
        /// null and creates the set. A second read finds it non-null and returns that same instance
        /// without calling CreateObjectSet again.
        /// </summary>
        public ObjectSet<OBNORAUpdateSurveyRelationshipsInput> OBNORAUpdateSurveyRelationshipsInputs
        {
            get
            {
                if ((_OBNORAUpdateSurveyRelationshipsInputs == null))
                {
                    _OBNORAUpdateSurveyRelationshipsInputs = base.CreateObjectSet<OBNORAUpdateSurveyRelationshipsInput>("OBNORAUpdateSurveyRelationshipsInputs");
                }
                return _OBNORAUpdateSurveyRelationshipsInputs;
            }
        }
    
        /// <summary>
        /// This set is resolved independently of the Inputs set above; reading one never creates
        /// the other.
        /// </summary>
        public ObjectSet<OBNORAUpdateSurveyRelationshipsOutput> OBNORAUpdateSurveyRelationshipsOutputs
        {
            get
            {
                if ((_OBNORAUpdateSurveyRelationshipsOutputs == null))
                {
                    _OBNORAUpdateSurveyRelationshipsOutputs = base.CreateObjectSet<OBNORAUpdateSurveyRelationshipsOutput>("OBNORAUpdateSurveyRelationshipsOutputs");
                }
                return _OBNORAUpdateSurveyRelationshipsOutputs;
            }
        }
    
        /// <summary>
        /// The generic argument MtgBadgeItem fixes the CLR type that query results are materialized
        /// into. It must match the element type of the MtgBadgeItems entity set.
        /// </summary>
        public ObjectSet<MtgBadgeItem> MtgBadgeItems
        {
            get
            {
                if ((_MtgBadgeItems == null))
                {
                    _MtgBadgeItems = base.CreateObjectSet<MtgBadgeItem>("MtgBadgeItems");
                }
                return _MtgBadgeItems;
            }
        }
    
        /// <summary>
        /// Queries on this set are deferred. Building a Where or Select sends nothing to the store
        /// until enumeration or a call such as ToList.
        /// </summary>
        public ObjectSet<MtgRegCustomerProductListInput> MtgRegCustomerProductListInputs
        {
            get
            {
                if ((_MtgRegCustomerProductListInputs == null))
                {
                    _MtgRegCustomerProductListInputs = base.CreateObjectSet<MtgRegCustomerProductListInput>("MtgRegCustomerProductListInputs");
                }
                return _MtgRegCustomerProductListInputs;
            }
        }
    
        /// <summary>
        /// Objects passed to AddObject on this set are tracked as Added by the owning context. They
        /// are inserted only when SaveChanges runs.
        /// </summary>
        public ObjectSet<MtgRegCustomerProductListOutput> MtgRegCustomerProductListOutputs
        {
            get
            {
                if ((_MtgRegCustomerProductListOutputs == null))
                {
                    _MtgRegCustomerProductListOutputs = base.CreateObjectSet<MtgRegCustomerProductListOutput>("MtgRegCustomerProductListOutputs");
                }
                return _MtgRegCustomerProductListOutputs;
            }
        }
    
        /// <summary>
        /// A typo in either the string or the generic argument compiles without error. It surfaces
        /// only on the first read, when CreateObjectSet checks the model.
        /// </summary>
        public ObjectSet<MtgRegCustomerSelectedProduct> MtgRegCustomerSelectedProducts
        {
            get
            {
                if ((_MtgRegCustomerSelectedProducts == null))
                {
                    _MtgRegCustomerSelectedProducts = base.CreateObjectSet<MtgRegCustomerSelectedProduct>("MtgRegCustomerSelectedProducts");
                }
                return _MtgRegCustomerSelectedProducts;
            }
        }
    
        /// <summary>
        /// Because each property is resolved lazily, a context that never reads
        /// MtgRegCustomerSessionProducts never looks up that entity set.
        /// </summary>
        public ObjectSet<MtgRegCustomerSessionProduct> MtgRegCustomerSessionProducts
        {
            get
            {
                if ((_MtgRegCustomerSessionProducts == null))
                {
                    _MtgRegCustomerSessionProducts = base.CreateObjectSet<MtgRegCustomerSessionProduct>("MtgRegCustomerSessionProducts");
                }
                return _MtgRegCustomerSessionProducts;
            }
        }
    
        /// <summary>
        /// Entities loaded through this set are tracked only by this context. Disposing the context
        /// ends that tracking.
        /// </summary>
        public ObjectSet<MtgRegCustomerSessionProductListInput> MtgRegCustomerSessionProductListInputs
        {
            get
            {
                if ((_MtgRegCustomerSessionProductListInputs == null))
                {
                    _MtgRegCustomerSessionProductListInputs = base.CreateObjectSet<MtgRegCustomerSessionProductListInput>("MtgRegCustomerSessionProductListInputs");
                }
                return _MtgRegCustomerSessionProductListInputs;
            }
        }
    
        /// <summary>
        /// Two reads in a row on the same context return reference-equal sets, because the second
        /// read sees the non-null field.
        /// </summary>
        public ObjectSet<MtgRegCustomerSessionProductListOutput> MtgRegCustomerSessionProductListOutputs
        {
            get
            {
                if ((_MtgRegCustomerSessionProductListOutputs == null))
                {
                    _MtgRegCustomerSessionProductListOutputs = base.CreateObjectSet<MtgRegCustomerSessionProductListOutput>("MtgRegCustomerSessionProductListOutputs");
                }
                return _MtgRegCustomerSessionProductListOutputs;
            }
        }
    
        /// <summary>
        /// Include, inherited from ObjectQuery, can be chained on the returned set to load related
        /// entities together with the query.
        /// </summary>
        public ObjectSet<NavigationBarInput> NavigationBarInputs
        {
            get
            {
                if ((_NavigationBarInputs == null))
                {
                    _NavigationBarInputs = base.CreateObjectSet<NavigationBarInput>("NavigationBarInputs");
                }
                return _NavigationBarInputs;
            }
        }
    
        /// <summary>
        /// Results use the set's MergeOption, which defaults to AppendOnly. Rows already tracked by
        /// the context keep their current in-memory values when fetched again.
        /// </summary>
        public ObjectSet<NavigationBarOutput> NavigationBarOutputs
        {
            get
            {
                if ((_NavigationBarOutputs == null))
                {
                    _NavigationBarOutputs = base.CreateObjectSet<NavigationBarOutput>("NavigationBarOutputs");
                }
                return _NavigationBarOutputs;
            }
        }
    
        /// <summary>
        /// The doubled s in NewCommitteeMemberss appears in both the property and the string.
        /// Whatever its spelling, the string must stay identical to the model's set name.
        /// </summary>
        public ObjectSet<NewCommitteeMembers> NewCommitteeMemberss
        {
            get
            {
                if ((_NewCommitteeMemberss == null))
                {
                    _NewCommitteeMemberss = base.CreateObjectSet<NewCommitteeMembers>("NewCommitteeMemberss");
                }
                return _NewCommitteeMemberss;
            }
        }
    
        /// <summary>
        /// The set name and property name are both NewCustomerCreditCardInputs, while the element
        /// type is the singular NewCustomerCreditCardInput.
        /// </summary>
        public ObjectSet<NewCustomerCreditCardInput> NewCustomerCreditCardInputs
        {
            get
            {
                if ((_NewCustomerCreditCardInputs == null))
                {
                    _NewCustomerCreditCardInputs = base.CreateObjectSet<NewCustomerCreditCardInput>("NewCustomerCreditCardInputs");
                }
                return _NewCustomerCreditCardInputs;
            }
        }
    
        /// <summary>
        /// DeleteObject on this set marks a tracked Nomination as Deleted. The row is removed on
        /// the next SaveChanges, not at the moment of the call.
        /// </summary>
        public ObjectSet<Nomination> Nominations
        {
            get
            {
                if ((_Nominations == null))
                {
                    _Nominations = base.CreateObjectSet<Nomination>("Nominations");
                }
                return _Nominations;
            }
        }
    
        /// <summary>
        /// No link to Nominations or NominationQuestions is made here; each getter resolves only
        /// its own set.
        /// </summary>
        public ObjectSet<NominationAnswer> NominationAnswers
        {
            get
            {
                if ((_NominationAnswers == null))
                {
                    _NominationAnswers = base.CreateObjectSet<NominationAnswer>("NominationAnswers");
                }
                return _NominationAnswers;
            }
        }
    
        /// <summary>
        /// The set is resolved in the context's default container, so the string needs no container
        /// prefix.
        /// </summary>
        public ObjectSet<NominationQuestion> NominationQuestions
        {
            get
            {
                if ((_NominationQuestions == null))
                {
                    _NominationQuestions = base.CreateObjectSet<NominationQuestion>("NominationQuestions");
                }
                return _NominationQuestions;
            }
        }
    
        /// <summary>
        /// The null test must come before CreateObjectSet; otherwise every read would build a fresh
        /// set.
        /// </summary>
        public ObjectSet<Nominee> Nominees
        {
            get
            {
                if ((_Nominees == null))
                {
                    _Nominees = base.CreateObjectSet<Nominee>("Nominees");
                }
                return _Nominees;
            }
        }
    
        /// <summary>
        /// The doubled s appears in both the property and the string. Each element of the set is
        /// one OrderAndLineNumbers instance.
        /// </summary>
        public ObjectSet<OrderAndLineNumbers> OrderAndLineNumberss
        {
            get
            {
                if ((_OrderAndLineNumberss == null))
                {
                    _OrderAndLineNumberss = base.CreateObjectSet<OrderAndLineNumbers>("OrderAndLineNumberss");
                }
                return _OrderAndLineNumberss;
            }
        }
    
        /// <summary>
        /// Attach on this set adds an existing OrderDetailBadge as Unchanged. Later property edits
        /// are then saved as updates rather than inserts.
        /// </summary>
        public ObjectSet<OrderDetailBadge> OrderDetailBadges
        {
            get
            {
                if ((_OrderDetailBadges == null))
                {
                    _OrderDetailBadges = base.CreateObjectSet<OrderDetailBadge>("OrderDetailBadges");
                }
                return _OrderDetailBadges;
            }
        }
    
        /// <summary>
        /// Unlike most sets here, this name ends in List rather than a plural s, and the property,
        /// field and string all use OrderDetailECDInfoList.
        /// </summary>
        public ObjectSet<OrderDetailECDInfo> OrderDetailECDInfoList
        {
            get
            {
                if ((_OrderDetailECDInfoList == null))
                {
                    _OrderDetailECDInfoList = base.CreateObjectSet<OrderDetailECDInfo>("OrderDetailECDInfoList");
                }
                return _OrderDetailECDInfoList;
            }
        }
    
        /// <summary>
        /// OrderDetailInfos and OrderDetailInfo540s are separate sets with separate element types;
        /// reading one does not affect the other.
        /// </summary>
        public ObjectSet<OrderDetailInfo> OrderDetailInfos
        {
            get
            {
                if ((_OrderDetailInfos == null))
                {
                    _OrderDetailInfos = base.CreateObjectSet<OrderDetailInfo>("OrderDetailInfos");
                }
                return _OrderDetailInfos;
            }
        }
    
        /// <summary>
        /// The 540 suffix is part of the type, the property and the set name alike.
        /// </summary>
        public ObjectSet<OrderDetailInfo540> OrderDetailInfo540s
        {
            get
            {
                if ((_OrderDetailInfo540s == null))
                {
                    _OrderDetailInfo540s = base.CreateObjectSet<OrderDetailInfo540>("OrderDetailInfo540s");
                }
                return _OrderDetailInfo540s;
            }
        }
    
        /// <summary>
        /// Sets whose types end in View are exposed the same way as the rest. Whether they accept
        /// inserts depends on the model mapping, not on this getter.
        /// </summary>
        public ObjectSet<OrderDetailInfoView> OrderDetailInfoViews
        {
            get
            {
                if ((_OrderDetailInfoViews == null))
                {
                    _OrderDetailInfoViews = base.CreateObjectSet<OrderDetailInfoView>("OrderDetailInfoViews");
                }
                return _OrderDetailInfoViews;
            }
        }
    
        /// <summary>
        /// OrderFreeShippings and OrderFreeShippingInfoViews each cache their own field, so neither
        /// reuses the other's instance.
        /// </summary>
        public ObjectSet<OrderFreeShipping> OrderFreeShippings
        {
            get
            {
                if ((_OrderFreeShippings == null))
                {
                    _OrderFreeShippings = base.CreateObjectSet<OrderFreeShipping>("OrderFreeShippings");
                }
                return _OrderFreeShippings;
            }
        }
    
        /// <summary>
        /// On first read the OrderFreeShippingInfoViews set is looked up in metadata; after that
        /// the stored instance is returned.
        /// </summary>
        public ObjectSet<OrderFreeShippingInfoView> OrderFreeShippingInfoViews
        {
            get
            {
                if ((_OrderFreeShippingInfoViews == null))
                {
                    _OrderFreeShippingInfoViews = base.CreateObjectSet<OrderFreeShippingInfoView>("OrderFreeShippingInfoViews");
                }
                return _OrderFreeShippingInfoViews;
            }
        }
    
        /// <summary>
        /// Standard LINQ operators can narrow OrderLines before enumeration. Only the composed
        /// query is translated to SQL.
        /// </summary>
        public ObjectSet<OrderLine> OrderLines
        {
            get
            {
                if ((_OrderLines == null))
                {
                    _OrderLines = base.CreateObjectSet<OrderLine>("OrderLines");
                }
                return _OrderLines;
            }
        }
    
        /// <summary>
        /// The element type OrderMasterInfo and the set OrderMasterInfos must agree in the model,
        /// which CreateObjectSet checks on first read.
        /// </summary>
        public ObjectSet<OrderMasterInfo> OrderMasterInfos
        {
            get
            {
                if ((_OrderMasterInfos == null))
                {
                    _OrderMasterInfos = base.CreateObjectSet<OrderMasterInfo>("OrderMasterInfos");
                }
                return _OrderMasterInfos;
            }
        }
    
        /// <summary>
        /// This set binds to the OrderMasterInfo540 type and keeps its own cached instance, apart
        /// from OrderMasterInfos.
        /// </summary>
        public ObjectSet<OrderMasterInfo540> OrderMasterInfo540s
        {
            get
            {
                if ((_OrderMasterInfo540s == null))
                {
                    _OrderMasterInfo540s = base.CreateObjectSet<OrderMasterInfo540>("OrderMasterInfo540s");
                }
                return _OrderMasterInfo540s;
            }
        }
    
        /// <summary>
        /// This name and OrderMembershipInfoViews below differ only by Information versus Info, and
        /// each string must match its own entity set.
        /// </summary>
        public ObjectSet<OrderMembershipInformationView> OrderMembershipInformationViews
        {
            get
            {
                if ((_OrderMembershipInformationViews == null))
                {
                    _OrderMembershipInformationViews = base.CreateObjectSet<OrderMembershipInformationView>("OrderMembershipInformationViews");
                }
                return _OrderMembershipInformationViews;
            }
        }
    
        /// <summary>
        /// The shorter name binds to a different set and element type than the one above. Swapping
        /// the two strings would fail CreateObjectSet's type check.
        /// </summary>
        public ObjectSet<OrderMembershipInfoView> OrderMembershipInfoViews
        {
            get
            {
                if ((_OrderMembershipInfoViews == null))
                {
                    _OrderMembershipInfoViews = base.CreateObjectSet<OrderMembershipInfoView>("OrderMembershipInfoViews");
                }
                return _OrderMembershipInfoViews;
            }
        }
    
        /// <summary>
        /// A context that never reads OrderNumberParams never resolves this entity set.
        /// </summary>
        public ObjectSet<OrderNumberParam> OrderNumberParams
        {
            get
            {
                if ((_OrderNumberParams == null))
                {
                    _OrderNumberParams = base.CreateObjectSet<OrderNumberParam>("OrderNumberParams");
                }
                return _OrderNumberParams;
            }
        }
    
        /// <summary>
        /// Entities loaded through OrderPaymentDetails stay tracked until they are detached or the
        /// context is disposed.
        /// </summary>
        public ObjectSet<OrderPaymentDetail> OrderPaymentDetails
        {
            get
            {
                if ((_OrderPaymentDetails == null))
                {
                    _OrderPaymentDetails = base.CreateObjectSet<OrderPaymentDetail>("OrderPaymentDetails");
                }
                return _OrderPaymentDetails;
            }
        }
    
        /// <summary>
        /// Later reads return the cached set, so options applied to the instance persist for the
        /// life of the context.
        /// </summary>
        public ObjectSet<OrderQuestionnaireItem> OrderQuestionnaireItems
        {
            get
            {
                if ((_OrderQuestionnaireItems == null))
                {
                    _OrderQuestionnaireItems = base.CreateObjectSet<OrderQuestionnaireItem>("OrderQuestionnaireItems");
                }
                return _OrderQuestionnaireItems;
            }
        }
    
        /// <summary>
        /// The spelling Reciept appears in the type, the property and the string. Changing only the
        /// string breaks the lookup.
        /// </summary>
        public ObjectSet<PaidRecieptDetail> PaidRecieptDetails
        {
            get
            {
                if ((_PaidRecieptDetails == null))
                {
                    _PaidRecieptDetails = base.CreateObjectSet<PaidRecieptDetail>("PaidRecieptDetails");
                }
                return _PaidRecieptDetails;
            }
        }
    
        /// <summary>
        /// PayOrderInputs and PayOrderOutputs are independent sets; reading this one does not
        /// create the other.
        /// </summary>
        public ObjectSet<PayOrderInput> PayOrderInputs
        {
            get
            {
                if ((_PayOrderInputs == null))
                {
                    _PayOrderInputs = base.CreateObjectSet<PayOrderInput>("PayOrderInputs");
                }
                return _PayOrderInputs;
            }
        }
    
        /// <summary>
        /// PayOrderOutput objects are materialized from store rows through the mapping when a query
        /// on this set is enumerated.
        /// </summary>
        public ObjectSet<PayOrderOutput> PayOrderOutputs
        {
            get
            {
                if ((_PayOrderOutputs == null))
                {
                    _PayOrderOutputs = base.CreateObjectSet<PayOrderOutput>("PayOrderOutputs");
                }
                return _PayOrderOutputs;
            }
        }
    
        /// <summary>
        /// Rows loaded through this set are held in the context's state manager, like those of
        /// every other set here.
        /// </summary>
        public ObjectSet<PayPalServerCredential> PayPalServerCredentials
        {
            get
            {
                if ((_PayPalServerCredentials == null))
                {
                    _PayPalServerCredentials = base.CreateObjectSet<PayPalServerCredential>("PayPalServerCredentials");
                }
                return _PayPalServerCredentials;
            }
        }
    
        /// <summary>
        /// Calling Where or a similar operator on this set returns a new query and leaves the
        /// cached set unchanged.
        /// </summary>
        public ObjectSet<PriceItem> PriceItems
        {
            get
            {
                if ((_PriceItems == null))
                {
                    _PriceItems = base.CreateObjectSet<PriceItem>("PriceItems");
                }
                return _PriceItems;
            }
        }
    
        /// <summary>
        /// After the set exists, each read costs one null comparison and a field return.
        /// </summary>
        public ObjectSet<ProductComponent> ProductComponents
        {
            get
            {
                if ((_ProductComponents == null))
                {
                    _ProductComponents = base.CreateObjectSet<ProductComponent>("ProductComponents");
                }
                return _ProductComponents;
            }
        }
    
        /// <summary>
        /// The abbreviation ECD is kept as written in the type, the property and the string.
        /// </summary>
        public ObjectSet<ProductECDDownloadFile> ProductECDDownloadFiles
        {
            get
            {
                if ((_ProductECDDownloadFiles == null))
                {
                    _ProductECDDownloadFiles = base.CreateObjectSet<ProductECDDownloadFile>("ProductECDDownloadFiles");
                }
                return _ProductECDDownloadFiles;
            }
        }
    
        /// <summary>
        /// ProductEducationCreditss has the doubled s in both the property and the string, while
        /// the element type ends in a single s.
        /// </summary>
        public ObjectSet<ProductEducationCredits> ProductEducationCreditss
        {
            get
            {
                if ((_ProductEducationCreditss == null))
                {
                    _ProductEducationCreditss = base.CreateObjectSet<ProductEducationCredits>("ProductEducationCreditss");
                }
                return _ProductEducationCreditss;
            }
        }
    
        /// <summary>
        /// The first access resolves the ProductFiles entity set through model metadata; later
        /// accesses skip that lookup.
        /// </summary>
        public ObjectSet<ProductFile> ProductFiles
        {
            get
            {
                if ((_ProductFiles == null))
                {
                    _ProductFiles = base.CreateObjectSet<ProductFile>("ProductFiles");
                }
                return _ProductFiles;
            }
        }
    
        /// <summary>
        /// The returned set accepts AddObject, Attach and DeleteObject. The resulting changes are
        /// written together on SaveChanges.
        /// </summary>
        public ObjectSet<ProductIcon> ProductIcons
        {
            get
            {
                if ((_ProductIcons == null))
                {
                    _ProductIcons = base.CreateObjectSet<ProductIcon>("ProductIcons");
                }
                return _ProductIcons;
            }
        }
    
        /// <summary>
        /// Like the other Input and Output pairs here, these are plain entity sets, and nothing in
        /// the getters links them.
        /// </summary>
        public ObjectSet<ProductListingDetailInput> ProductListingDetailInputs
        {
            get
            {
                if ((_ProductListingDetailInputs == null))
                {
                    _ProductListingDetailInputs = base.CreateObjectSet<ProductListingDetailInput>("ProductListingDetailInputs");
                }
                return _ProductListingDetailInputs;
            }
        }
    
        /// <summary>
        /// Reading this property runs no query; it only returns the queryable set.
        /// </summary>
        public ObjectSet<ProductListingDetailOutput> ProductListingDetailOutputs
        {
            get
            {
                if ((_ProductListingDetailOutputs == null))
                {
                    _ProductListingDetailOutputs = base.CreateObjectSet<ProductListingDetailOutput>("ProductListingDetailOutputs");
                }
                return _ProductListingDetailOutputs;
            }
        }
    
        /// <summary>
        /// ProductListingInputs is distinct from ProductListingDetailInputs above, and each string
        /// maps to its own set.
        /// </summary>
        public ObjectSet<ProductListingInput> ProductListingInputs
        {
            get
            {
                if ((_ProductListingInputs == null))
                {
                    _ProductListingInputs = base.CreateObjectSet<ProductListingInput>("ProductListingInputs");
                }
                return _ProductListingInputs;
            }
        }
    
        /// <summary>
        /// Enumerating the set without a filter sends one query for the whole set.
        /// </summary>
        public ObjectSet<ProductListingItem> ProductListingItems
        {
            get
            {
                if ((_ProductListingItems == null))
                {
                    _ProductListingItems = base.CreateObjectSet<ProductListingItem>("ProductListingItems");
                }
                return _ProductListingItems;
            }
        }
    
        /// <summary>
        /// Once created, ProductListingOutputs stays cached, so repeated reads on one context share
        /// a single set.
        /// </summary>
        public ObjectSet<ProductListingOutput> ProductListingOutputs
        {
            get
            {
                if ((_ProductListingOutputs == null))
                {
                    _ProductListingOutputs = base.CreateObjectSet<ProductListingOutput>("ProductListingOutputs");
                }
                return _ProductListingOutputs;
            }
        }
    
        /// <summary>
        /// ProductMarketingItems and ProductMarketingOutputs below are distinct sets with distinct
        /// element types.
        /// </summary>
        public ObjectSet<ProductMarketingItem> ProductMarketingItems
        {
            get
            {
                if ((_ProductMarketingItems == null))
                {
                    _ProductMarketingItems = base.CreateObjectSet<ProductMarketingItem>("ProductMarketingItems");
                }
                return _ProductMarketingItems;
            }
        }
    
        /// <summary>
        /// The string matches the property name exactly, as the lookup requires.
        /// </summary>
        public ObjectSet<ProductMarketingOutput> ProductMarketingOutputs
        {
            get
            {
                if ((_ProductMarketingOutputs == null))
                {
                    _ProductMarketingOutputs = base.CreateObjectSet<ProductMarketingOutput>("ProductMarketingOutputs");
                }
                return _ProductMarketingOutputs;
            }
        }
    
        /// <summary>
        /// ProductOptionItems, ProductOptionListItems and ProductOptionSetups each hold their own
        /// cached instance. None is created by reading another.
        /// </summary>
        public ObjectSet<ProductOptionItem> ProductOptionItems
        {
            get
            {
                if ((_ProductOptionItems == null))
                {
                    _ProductOptionItems = base.CreateObjectSet<ProductOptionItem>("ProductOptionItems");
                }
                return _ProductOptionItems;
            }
        }
    
        public ObjectSet<ProductOptionListItem> ProductOptionListItems
        {
            get
            {
                if ((_ProductOptionListItems == null))
                {
                    _ProductOptionListItems = base.CreateObjectSet<ProductOptionListItem>("ProductOptionListItems");
                }
                return _ProductOptionListItems;
            }
        }
    
        /// <summary>
        /// ProductOptionSetups is resolved only on its own first read.
        /// </summary>
        public ObjectSet<ProductOptionSetup> ProductOptionSetups
        {
            get
            {
                if ((_ProductOptionSetups == null))
                {
                    _ProductOptionSetups = base.CreateObjectSet<ProductOptionSetup>("ProductOptionSetups");
                }
                return _ProductOptionSetups;
            }
        }
    
        /// <summary>
        /// Setting a MergeOption such as NoTracking on this cached instance affects later queries
        /// begun from it on this context.
        /// </summary>
        public ObjectSet<ProductQuantityDiscount> ProductQuantityDiscounts
        {
            get
            {
                if ((_ProductQuantityDiscounts == null))
                {
                    _ProductQuantityDiscounts = base.CreateObjectSet<ProductQuantityDiscount>("ProductQuantityDiscounts");
                }
                return _ProductQuantityDiscounts;
            }
        }
    
        /// <summary>
        /// The set name is the element type ProductRelatedCustomer with an added s.
        /// </summary>
        public ObjectSet<ProductRelatedCustomer> ProductRelatedCustomers
        {
            get
            {
                if ((_ProductRelatedCustomers == null))
                {
                    _ProductRelatedCustomers = base.CreateObjectSet<ProductRelatedCustomer>("ProductRelatedCustomers");
                }
                return _ProductRelatedCustomers;
            }
        }
    
        /// <summary>
        /// ProductRelatedDetailss is the element type ProductRelatedDetails with a further s, used
        /// in both the property and the string.
        /// </summary>
        public ObjectSet<ProductRelatedDetails> ProductRelatedDetailss
        {
            get
            {
                if ((_ProductRelatedDetailss == null))
                {
                    _ProductRelatedDetailss = base.CreateObjectSet<ProductRelatedDetails>("ProductRelatedDetailss");
                }
                return _ProductRelatedDetailss;
            }
        }
    
        /// <summary>
        /// ProductRelatedFiles and ProductRelatedLinks below are each bound to their own entity
        /// set.
        /// </summary>
        public ObjectSet<ProductRelatedFile> ProductRelatedFiles
        {
            get
            {
                if ((_ProductRelatedFiles == null))
                {
                    _ProductRelatedFiles = base.CreateObjectSet<ProductRelatedFile>("ProductRelatedFiles");
                }
                return _ProductRelatedFiles;
            }
        }
    
        public ObjectSet<ProductRelatedLink> ProductRelatedLinks
        {
            get
            {
                if ((_ProductRelatedLinks == null))
                {
                    _ProductRelatedLinks = base.CreateObjectSet<ProductRelatedLink>("ProductRelatedLinks");
                }
                return _ProductRelatedLinks;
            }
        }
    
        /// <summary>
        /// ProductRelations, whose element type is ProductRelation, is separate from the
        /// ProductRelationsInputs and ProductRelationsOutputs sets that follow.
        /// </summary>
        public ObjectSet<ProductRelation> ProductRelations
        {
            get
            {
                if ((_ProductRelations == null))
                {
                    _ProductRelations = base.CreateObjectSet<ProductRelation>("ProductRelations");
                }
                return _ProductRelations;
            }
        }
    
        public ObjectSet<ProductRelationsInput> ProductRelationsInputs
        {
            get
            {
                if ((_ProductRelationsInputs == null))
                {
                    _ProductRelationsInputs = base.CreateObjectSet<ProductRelationsInput>("ProductRelationsInputs");
                }
                return _ProductRelationsInputs;
            }
        }
    
        public ObjectSet<ProductRelationsOutput> ProductRelationsOutputs
        {
            get
            {
                if ((_ProductRelationsOutputs == null))
                {
                    _ProductRelationsOutputs = base.CreateObjectSet<ProductRelationsOutput>("ProductRelationsOutputs");
                }
                return _ProductRelationsOutputs;
            }
        }
    
        /// <summary>
        /// This breaks the plural pattern. The property, field, string and element type are all
        /// ProductSEOAdditionalMetadataItem, so the set name is singular.
        /// </summary>
        public ObjectSet<ProductSEOAdditionalMetadataItem> ProductSEOAdditionalMetadataItem
        {
            get
            {
                if ((_ProductSEOAdditionalMetadataItem == null))
                {
                    _ProductSEOAdditionalMetadataItem = base.CreateObjectSet<ProductSEOAdditionalMetadataItem>("ProductSEOAdditionalMetadataItem");
                }
                return _ProductSEOAdditionalMetadataItem;
            }
        }
    
        /// <summary>
        /// On the first read the set is created and stored; every later read returns the stored
        /// set.
        /// </summary>
        public ObjectSet<ProductSocialUsage> ProductSocialUsages
        {
            get
            {
                if ((_ProductSocialUsages == null))
                {
                    _ProductSocialUsages = base.CreateObjectSet<ProductSocialUsage>("ProductSocialUsages");
                }
                return _ProductSocialUsages;
            }
        }
    
        /// <summary>
        /// ProductStarRatings and the three ProductStarRating input sets after it are each resolved
        /// on their own first read.
        /// </summary>
        public ObjectSet<ProductStarRating> ProductStarRatings
        {
            get
            {
                if ((_ProductStarRatings == null))
                {
                    _ProductStarRatings = base.CreateObjectSet<ProductStarRating>("ProductStarRatings");
                }
                return _ProductStarRatings;
            }
        }
    
        public ObjectSet<ProductStarRatingAddNewInput> ProductStarRatingAddNewInputs
        {
            get
            {
                if ((_ProductStarRatingAddNewInputs == null))
                {
                    _ProductStarRatingAddNewInputs = base.CreateObjectSet<ProductStarRatingAddNewInput>("ProductStarRatingAddNewInputs");
                }
                return _ProductStarRatingAddNewInputs;
            }
        }
    
        /// <summary>
        /// ProductStarRatingIdParams is an ordinary entity set here, created and cached like the
        /// others.
        /// </summary>
        public ObjectSet<ProductStarRatingIdParam> ProductStarRatingIdParams
        {
            get
            {
                if ((_ProductStarRatingIdParams == null))
                {
                    _ProductStarRatingIdParams = base.CreateObjectSet<ProductStarRatingIdParam>("ProductStarRatingIdParams");
                }
                return _ProductStarRatingIdParams;
            }
        }
    
        public ObjectSet<ProductStarRatingReportAbuseInput> ProductStarRatingReportAbuseInputs
        {
            get
            {
                if ((_ProductStarRatingReportAbuseInputs == null))
                {
                    _ProductStarRatingReportAbuseInputs = base.CreateObjectSet<ProductStarRatingReportAbuseInput>("ProductStarRatingReportAbuseInputs");
                }
                return _ProductStarRatingReportAbuseInputs;
            }
        }
    
        /// <summary>
        /// ProductSubTypes and ProductTypes are independent. Reading either one leaves the other's
        /// field null until it is read.
        /// </summary>
        public ObjectSet<ProductSubType> ProductSubTypes
        {
            get
            {
                if ((_ProductSubTypes == null))
                {
                    _ProductSubTypes = base.CreateObjectSet<ProductSubType>("ProductSubTypes");
                }
                return _ProductSubTypes;
            }
        }
    
        public ObjectSet<ProductType> ProductTypes
        {
            get
            {
                if ((_ProductTypes == null))
                {
                    _ProductTypes = base.CreateObjectSet<ProductType>("ProductTypes");
                }
                return _ProductTypes;
            }
        }
    
        /// <summary>
        /// A query over this set runs against the store on each enumeration. Entities already
        /// tracked keep their in-memory values under AppendOnly.
        /// </summary>
        public ObjectSet<ReceiptAndCreditCardType> ReceiptAndCreditCardTypes
        {
            get
            {
                if ((_ReceiptAndCreditCardTypes == null))
                {
                    _ReceiptAndCreditCardTypes = base.CreateObjectSet<ReceiptAndCreditCardType>("ReceiptAndCreditCardTypes");
                }
                return _ReceiptAndCreditCardTypes;
            }
        }
    
        /// <summary>
        /// This begins a run of Renewal sets. Each getter resolves only its own set and reads no
        /// other.
        /// </summary>
        public ObjectSet<RenewalAdditionalBenefit> RenewalAdditionalBenefits
        {
            get
            {
                if ((_RenewalAdditionalBenefits == null))
                {
                    _RenewalAdditionalBenefits = base.CreateObjectSet<RenewalAdditionalBenefit>("RenewalAdditionalBenefits");
                }
                return _RenewalAdditionalBenefits;
            }
        }
    
        public ObjectSet<RenewalChapter> RenewalChapters
        {
            get
            {
                if ((_RenewalChapters == null))
                {
                    _RenewalChapters = base.CreateObjectSet<RenewalChapter>("RenewalChapters");
                }
                return _RenewalChapters;
            }
        }
    
        public ObjectSet<RenewalComponent> RenewalComponents
        {
            get
            {
                if ((_RenewalComponents == null))
                {
                    _RenewalComponents = base.CreateObjectSet<RenewalComponent>("RenewalComponents");
                }
                return _RenewalComponents;
            }
        }
    
        public ObjectSet<RenewalGift> RenewalGifts
        {
            get
            {
                if ((_RenewalGifts == null))
                {
                    _RenewalGifts = base.CreateObjectSet<RenewalGift>("RenewalGifts");
                }
                return _RenewalGifts;
            }
        }
    
        /// <summary>
        /// RenewalGiftRates is separate from RenewalGifts above despite the shared prefix.
        /// </summary>
        public ObjectSet<RenewalGiftRate> RenewalGiftRates
        {
            get
            {
                if ((_RenewalGiftRates == null))
                {
                    _RenewalGiftRates = base.CreateObjectSet<RenewalGiftRate>("RenewalGiftRates");
                }
                return _RenewalGiftRates;
            }
        }
    
        /// <summary>
        /// RenewalInputs and RenewalOutputs are independent, and nothing in these getters fills the
        /// Output set.
        /// </summary>
        public ObjectSet<RenewalInput> RenewalInputs
        {
            get
            {
                if ((_RenewalInputs == null))
                {
                    _RenewalInputs = base.CreateObjectSet<RenewalInput>("RenewalInputs");
                }
                return _RenewalInputs;
            }
        }
    
        public ObjectSet<RenewalMembershipRate> RenewalMembershipRates
        {
            get
            {
                if ((_RenewalMembershipRates == null))
                {
                    _RenewalMembershipRates = base.CreateObjectSet<RenewalMembershipRate>("RenewalMembershipRates");
                }
                return _RenewalMembershipRates;
            }
        }
    
        /// <summary>
        /// RenewalNationalMemberships is looked up by exact name on first read and cached
        /// afterwards.
        /// </summary>
        public ObjectSet<RenewalNationalMembership> RenewalNationalMemberships
        {
            get
            {
                if ((_RenewalNationalMemberships == null))
                {
                    _RenewalNationalMemberships = base.CreateObjectSet<RenewalNationalMembership>("RenewalNationalMemberships");
                }
                return _RenewalNationalMemberships;
            }
        }
    
        public ObjectSet<RenewalOutput> RenewalOutputs
        {
            get
            {
                if ((_RenewalOutputs == null))
                {
                    _RenewalOutputs = base.CreateObjectSet<RenewalOutput>("RenewalOutputs");
                }
                return _RenewalOutputs;
            }
        }
    
        public ObjectSet<RenewalRateDefaultBenefit> RenewalRateDefaultBenefits
        {
            get
            {
                if ((_RenewalRateDefaultBenefits == null))
                {
                    _RenewalRateDefaultBenefits = base.CreateObjectSet<RenewalRateDefaultBenefit>("RenewalRateDefaultBenefits");
                }
                return _RenewalRateDefaultBenefits;
            }
        }
    
        public ObjectSet<RenewalSpecialInterestGroup> RenewalSpecialInterestGroups
        {
            get
            {
                if ((_RenewalSpecialInterestGroups == null))
                {
                    _RenewalSpecialInterestGroups = base.CreateObjectSet<RenewalSpecialInterestGroup>("RenewalSpecialInterestGroups");
                }
                return _RenewalSpecialInterestGroups;
            }
        }
    
        /// <summary>
        /// RenewalSubProductItems ends the Renewal run and follows the same create-once sequence.
        /// </summary>
        public ObjectSet<RenewalSubProductItem> RenewalSubProductItems
        {
            get
            {
                if ((_RenewalSubProductItems == null))
                {
                    _RenewalSubProductItems = base.CreateObjectSet<RenewalSubProductItem>("RenewalSubProductItems");
                }
                return _RenewalSubProductItems;
            }
        }
    
        /// <summary>
        /// ReverseReceiptInputs and ReverseReceiptOutputs are separate sets with their own cached
        /// fields.
        /// </summary>
        public ObjectSet<ReverseReceiptInput> ReverseReceiptInputs
        {
            get
            {
                if ((_ReverseReceiptInputs == null))
                {
                    _ReverseReceiptInputs = base.CreateObjectSet<ReverseReceiptInput>("ReverseReceiptInputs");
                }
                return _ReverseReceiptInputs;
            }
        }
    
        public ObjectSet<ReverseReceiptOutput> ReverseReceiptOutputs
        {
            get
            {
                if ((_ReverseReceiptOutputs == null))
                {
                    _ReverseReceiptOutputs = base.CreateObjectSet<ReverseReceiptOutput>("ReverseReceiptOutputs");
                }
                return _ReverseReceiptOutputs;
            }
        }
    
        /// <summary>
        /// Entities added to RosterItems through AddObject stay pending until SaveChanges.
        /// </summary>
        public ObjectSet<RosterItem> RosterItems
        {
            get
            {
                if ((_RosterItems == null))
                {
                    _RosterItems = base.CreateObjectSet<RosterItem>("RosterItems");
                }
                return _RosterItems;
            }
        }
    
        /// <summary>
        /// SaveAddressInputs and SaveAddressOutputs below follow the same lazy sequence
        /// independently.
        /// </summary>
        public ObjectSet<SaveAddressInput> SaveAddressInputs
        {
            get
            {
                if ((_SaveAddressInputs == null))
                {
                    _SaveAddressInputs = base.CreateObjectSet<SaveAddressInput>("SaveAddressInputs");
                }
                return _SaveAddressInputs;
            }
        }
    
        public ObjectSet<SaveAddressOutput> SaveAddressOutputs
        {
            get
            {
                if ((_SaveAddressOutputs == null))
                {
                    _SaveAddressOutputs = base.CreateObjectSet<SaveAddressOutput>("SaveAddressOutputs");
                }
                return _SaveAddressOutputs;
            }
        }
    
        /// <summary>
        /// The abbreviation Cus is kept as written in the type, the property and the string.
        /// </summary>
        public ObjectSet<SaveCusSegmentControlInput> SaveCusSegmentControlInputs
        {
            get
            {
                if ((_SaveCusSegmentControlInputs == null))
                {
                    _SaveCusSegmentControlInputs = base.CreateObjectSet<SaveCusSegmentControlInput>("SaveCusSegmentControlInputs");
                }
                return _SaveCusSegmentControlInputs;
            }
        }
    
        /// <summary>
        /// SaveCustomerInputs, SaveCustomerOutputs and SaveCustomerSubAuditInfoInputs are three
        /// separate sets, each created on its own first read.
        /// </summary>
        public ObjectSet<SaveCustomerInput> SaveCustomerInputs
        {
            get
            {
                if ((_SaveCustomerInputs == null))
                {
                    _SaveCustomerInputs = base.CreateObjectSet<SaveCustomerInput>("SaveCustomerInputs");
                }
                return _SaveCustomerInputs;
            }
        }
    
        public ObjectSet<SaveCustomerOutput> SaveCustomerOutputs
        {
            get
            {
                if ((_SaveCustomerOutputs == null))
                {
                    _SaveCustomerOutputs = base.CreateObjectSet<SaveCustomerOutput>("SaveCustomerOutputs");
                }
                return _SaveCustomerOutputs;
            }
        }
    
        public ObjectSet<SaveCustomerSubAuditInfoInput> SaveCustomerSubAuditInfoInputs
        {
            get
            {
                if ((_SaveCustomerSubAuditInfoInputs == null))
                {
                    _SaveCustomerSubAuditInfoInputs = base.CreateObjectSet<SaveCustomerSubAuditInfoInput>("SaveCustomerSubAuditInfoInputs");
                }
                return _SaveCustomerSubAuditInfoInputs;
            }
        }
    
        /// <summary>
        /// SavedBadges is a different set from OrderDetailBadges, with its own element type and
        /// cached field.
        /// </summary>
        public ObjectSet<SavedBadge> SavedBadges
        {
            get
            {
                if ((_SavedBadges == null))
                {
                    _SavedBadges = base.CreateObjectSet<SavedBadge>("SavedBadges");
                }
                return _SavedBadges;
            }
        }
    
        /// <summary>
        /// This is the last set here. It uses the same check, create and return sequence as every
        /// property before it.
        /// </summary>
        public ObjectSet<SaveShoppingCartOrderInput> SaveShoppingCartOrderInputs
        {
            get
            {
                if ((_SaveShoppingCartOrderInputs == null))
                {
                    _SaveShoppingCartOrderInputs = base.CreateObjectSet<SaveShoppingCartOrderInput>("SaveShoppingCartOrderInputs");
                }
                return _SaveShoppingCartOrderInputs;
            }
        }
    }
}

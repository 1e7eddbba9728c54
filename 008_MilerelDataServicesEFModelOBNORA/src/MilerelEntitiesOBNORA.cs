/*
 * Provides an Entity Framework ObjectContext bound to the 'MilerelEntitiesOBNORA' container, with
 * one read-only ObjectSet property for each entity set it lists. Each constructor passes
 * connection information and that fixed default container name to the base ObjectContext, then
 * turns lazy loading on, so every instance starts with the same options whichever constructor
 * built it. Each property creates its ObjectSet on its first read through CreateObjectSet, keeps
 * it in a backing field, and returns that same instance on later reads for the life of the
 * context. Reading a property only yields a query root. Database work happens only when a query
 * built on it is enumerated or when SaveChanges runs.
 */
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    public partial class MilerelEntitiesOBNORA : ObjectContext
    {
        #region Constructors

        /// <summary>
        /// Initializes a new MilerelEntitiesOBNORA object using the connection string found in the 'MilerelEntitiesOBNORA' section of the application configuration file.
        /// </summary>
        public MilerelEntitiesOBNORA() : base("name=MilerelEntitiesOBNORA", "MilerelEntitiesOBNORA")
        {
            // The 'name=MilerelEntitiesOBNORA' form makes EntityClient look up a connection string
            // of that name in the application configuration, and construction throws if there is
            // no such entry. With lazy loading on, reading a navigation property of an entity from
            // this context runs a query the first time, so related rows arrive on demand. The
            // context must still be undisposed when that read happens. Callers may switch the
            // option off for one instance after construction.
            this.ContextOptions.LazyLoadingEnabled = true;
        }

        /// <summary>
        /// Initialize a new MilerelEntitiesOBNORA object.
        /// </summary>
        public MilerelEntitiesOBNORA(string connectionString) : base(connectionString, "MilerelEntitiesOBNORA")
        {
            // The string goes unchanged to the base class, so it may be a full entity connection
            // string carrying metadata, provider and provider connection string, or a 'name=...'
            // form resolved from configuration as in the parameterless constructor. Lazy loading
            // is set here as well, so code using this entry point sees the same loading behaviour.
            this.ContextOptions.LazyLoadingEnabled = true;
        }

        /// <summary>
        /// Initialize a new MilerelEntitiesOBNORA object.
        /// </summary>
        public MilerelEntitiesOBNORA(EntityConnection connection) : base(connection, "MilerelEntitiesOBNORA")
        {
            // An EntityConnection built beforehand lets the caller choose the metadata and store
            // connection at run time. The default container name is still fixed to
            // 'MilerelEntitiesOBNORA', so the connection's metadata must define a container of
            // that name. Otherwise CreateObjectSet throws when any property below is first read.
            this.ContextOptions.LazyLoadingEnabled = true;
        }

        #endregion

        #region ObjectSet Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddCommitteeMembersInput> AddCommitteeMembersInputs
        {
            // The property has only a getter, so callers cannot replace the set. The first read
            // builds it, and every later read on this context instance returns the stored object.
            get
            {
                // A null field means this set has not yet been read on this context. The check and
                // the assignment are not synchronized, so, like ObjectContext itself, an instance
                // is used from one thread at a time.
                if ((_AddCommitteeMembersInputs == null))
                {
                    // CreateObjectSet resolves the unqualified name against the default container
                    // given in the constructors. It throws if the container has no entity set of
                    // that exact name, or if that set's element type is not
                    // AddCommitteeMembersInput.
                    _AddCommitteeMembersInputs = base.CreateObjectSet<AddCommitteeMembersInput>("AddCommitteeMembersInputs");
                }
                // Example: the first read finds the field null, creates the set and stores it. A
                // second read skips the branch and returns that same reference, so the two results
                // compare equal by reference.
                return _AddCommitteeMembersInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddCommitteeMembersOutput> AddCommitteeMembersOutputs
        {
            get
            {
                // Input and output types are separate entity sets, each with its own field.
                // Reading AddCommitteeMembersInputs therefore never creates this set, and the
                // reverse also holds.
                if ((_AddCommitteeMembersOutputs == null))
                {
                    // If the quoted name differs from the model's entity set name even by one
                    // letter, no error appears at compile time. It surfaces only when this getter
                    // first runs.
                    _AddCommitteeMembersOutputs = base.CreateObjectSet<AddCommitteeMembersOutput>("AddCommitteeMembersOutputs");
                }
                return _AddCommitteeMembersOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddListOfProductsToCartInput> AddListOfProductsToCartInputs
        {
            get
            {
                // No query runs here. ObjectSet is an IQueryable root, and a database round trip
                // happens only when a LINQ query built on it is enumerated, for example by ToList
                // or a foreach.
                if ((_AddListOfProductsToCartInputs == null))
                {
                    _AddListOfProductsToCartInputs = base.CreateObjectSet<AddListOfProductsToCartInput>("AddListOfProductsToCartInputs");
                }
                // Every caller on this context shares the cached instance, so options set on it
                // persist for later reads of this property. For example, a MergeOption assigned to
                // the set still applies the next time the property is read.
                return _AddListOfProductsToCartInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddListOfProductsToCartOutput> AddListOfProductsToCartOutputs
        {
            get
            {
                if ((_AddListOfProductsToCartOutputs == null))
                {
                    // AddObject on the returned set queues an insert for an
                    // AddListOfProductsToCartOutput. The row is written only when SaveChanges is
                    // called on this same context.
                    _AddListOfProductsToCartOutputs = base.CreateObjectSet<AddListOfProductsToCartOutput>("AddListOfProductsToCartOutputs");
                }
                // The set exists only as long as this context. Using it after the context is
                // disposed throws rather than opening a new connection.
                return _AddListOfProductsToCartOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationContactInput> AddMemberApplicationContactInputs
        {
            get
            {
                if ((_AddMemberApplicationContactInputs == null))
                {
                    // As with the other sets, the element type passed as the generic argument must
                    // be the type the model maps to this entity set, or creation fails on the
                    // first read.
                    _AddMemberApplicationContactInputs = base.CreateObjectSet<AddMemberApplicationContactInput>("AddMemberApplicationContactInputs");
                }
                // Entities read through this set are tracked by the whole context, not by the set.
                // Under the default AppendOnly merge option, a second query returning the same key
                // yields the instance already in memory, and later database values do not
                // overwrite it.
                return _AddMemberApplicationContactInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationContactOutput> AddMemberApplicationContactOutputs
        {
            get
            {
                if ((_AddMemberApplicationContactOutputs == null))
                {
                    // Output sets are created in the same way as input sets. The getter adds no
                    // filtering, so a query on this set sees every row the mapping exposes.
                    _AddMemberApplicationContactOutputs = base.CreateObjectSet<AddMemberApplicationContactOutput>("AddMemberApplicationContactOutputs");
                }
                return _AddMemberApplicationContactOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationCustomerInput> AddMemberApplicationCustomerInputs
        {
            get
            {
                // Lazy creation means a context that never touches member-application data never
                // builds this set. A short-lived context therefore pays only for the sets it
                // actually reads.
                if ((_AddMemberApplicationCustomerInputs == null))
                {
                    _AddMemberApplicationCustomerInputs = base.CreateObjectSet<AddMemberApplicationCustomerInput>("AddMemberApplicationCustomerInputs");
                }
                // Returning the field, rather than calling CreateObjectSet on every read, avoids
                // building a new ObjectSet for each access and keeps one query root per set for
                // this context.
                return _AddMemberApplicationCustomerInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationCustomerOutput> AddMemberApplicationCustomerOutputs
        {
            get
            {
                if ((_AddMemberApplicationCustomerOutputs == null))
                {
                    // DeleteObject on the returned set marks a tracked
                    // AddMemberApplicationCustomerOutput as deleted. The delete is sent to the
                    // store at the next SaveChanges on this context.
                    _AddMemberApplicationCustomerOutputs = base.CreateObjectSet<AddMemberApplicationCustomerOutput>("AddMemberApplicationCustomerOutputs");
                }
                return _AddMemberApplicationCustomerOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationSignatureInput> AddMemberApplicationSignatureInputs
        {
            get
            {
                // The string literal, not the property name, ties this getter to the model.
                // Renaming the property is harmless, but the literal must keep matching the entity
                // set name.
                if ((_AddMemberApplicationSignatureInputs == null))
                {
                    _AddMemberApplicationSignatureInputs = base.CreateObjectSet<AddMemberApplicationSignatureInput>("AddMemberApplicationSignatureInputs");
                }
                return _AddMemberApplicationSignatureInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationSignatureOutput> AddMemberApplicationSignatureOutputs
        {
            get
            {
                if ((_AddMemberApplicationSignatureOutputs == null))
                {
                    // As in the other getters, this branch runs at most once per context instance.
                    // After the first read the field is non-null and the branch is skipped.
                    _AddMemberApplicationSignatureOutputs = base.CreateObjectSet<AddMemberApplicationSignatureOutput>("AddMemberApplicationSignatureOutputs");
                }
                return _AddMemberApplicationSignatureOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationUnionInput> AddMemberApplicationUnionInputs
        {
            get
            {
                if ((_AddMemberApplicationUnionInputs == null))
                {
                    // Include on a query over this set loads the named related entities in the
                    // same round trip. This avoids the one-query-per-navigation pattern that the
                    // lazy loading switched on in the constructors would otherwise cause.
                    _AddMemberApplicationUnionInputs = base.CreateObjectSet<AddMemberApplicationUnionInput>("AddMemberApplicationUnionInputs");
                }
                return _AddMemberApplicationUnionInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddMemberApplicationUnionOutput> AddMemberApplicationUnionOutputs
        {
            get
            {
                if ((_AddMemberApplicationUnionOutputs == null))
                {
                    // The element type and the entity set name follow the same Input/Output
                    // pairing as the sets above. Each name is still resolved on its own, so a
                    // missing set fails only its own getter.
                    _AddMemberApplicationUnionOutputs = base.CreateObjectSet<AddMemberApplicationUnionOutput>("AddMemberApplicationUnionOutputs");
                }
                return _AddMemberApplicationUnionOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddressInfo> AddressInfos
        {
            get
            {
                if ((_AddressInfos == null))
                {
                    // Example: reading AddressInfos twice and Countries once on one context
                    // creates exactly two ObjectSet instances, one per distinct property read.
                    _AddressInfos = base.CreateObjectSet<AddressInfo>("AddressInfos");
                }
                // Callers may compose Where, OrderBy and similar operators onto the returned set.
                // Each composition produces a new query and leaves this cached root unchanged.
                return _AddressInfos;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddShoppingCartItemAndQuestionnaireInput> AddShoppingCartItemAndQuestionnaireInputs
        {
            get
            {
                if ((_AddShoppingCartItemAndQuestionnaireInputs == null))
                {
                    // The long entity set name is repeated verbatim from the model.
                    // CreateObjectSet compares it exactly, so a typo here surfaces only when this
                    // getter first runs.
                    _AddShoppingCartItemAndQuestionnaireInputs = base.CreateObjectSet<AddShoppingCartItemAndQuestionnaireInput>("AddShoppingCartItemAndQuestionnaireInputs");
                }
                return _AddShoppingCartItemAndQuestionnaireInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddShoppingCartItemAndQuestionnaireOutput> AddShoppingCartItemAndQuestionnaireOutputs
        {
            get
            {
                if ((_AddShoppingCartItemAndQuestionnaireOutputs == null))
                {
                    // This getter behaves the same on every constructor path. The container name
                    // fixed in all three constructors is what lets the short name be used without
                    // a container prefix.
                    _AddShoppingCartItemAndQuestionnaireOutputs = base.CreateObjectSet<AddShoppingCartItemAndQuestionnaireOutput>("AddShoppingCartItemAndQuestionnaireOutputs");
                }
                return _AddShoppingCartItemAndQuestionnaireOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddUpdateSocialEngagementDataInput> AddUpdateSocialEngagementDataInputs
        {
            get
            {
                if ((_AddUpdateSocialEngagementDataInputs == null))
                {
                    // Attach on the returned set adds an existing
                    // AddUpdateSocialEngagementDataInput to tracking in the Unchanged state. An
                    // update is sent only for properties changed after attaching, when SaveChanges
                    // runs.
                    _AddUpdateSocialEngagementDataInputs = base.CreateObjectSet<AddUpdateSocialEngagementDataInput>("AddUpdateSocialEngagementDataInputs");
                }
                return _AddUpdateSocialEngagementDataInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AddWebShoppingCartItemOutput> AddWebShoppingCartItemOutputs
        {
            get
            {
                if ((_AddWebShoppingCartItemOutputs == null))
                {
                    // The set is typed, so LINQ queries on it are checked against
                    // AddWebShoppingCartItemOutput members at compile time. Only the entity set
                    // name is checked at run time.
                    _AddWebShoppingCartItemOutputs = base.CreateObjectSet<AddWebShoppingCartItemOutput>("AddWebShoppingCartItemOutputs");
                }
                return _AddWebShoppingCartItemOutputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AffiliateRoster> AffiliateRosters
        {
            get
            {
                if ((_AffiliateRosters == null))
                {
                    // Related AffiliateRoster navigation properties, if the model defines any,
                    // load lazily because of the constructor setting. Enumerating many results and
                    // touching such a property on each can issue one query per entity.
                    _AffiliateRosters = base.CreateObjectSet<AffiliateRoster>("AffiliateRosters");
                }
                return _AffiliateRosters;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AffiliateRosterInput> AffiliateRosterInputs
        {
            get
            {
                if ((_AffiliateRosterInputs == null))
                {
                    // The roster and its input type use distinct entity sets and distinct fields.
                    // Caching one never affects whether the other has been created.
                    _AffiliateRosterInputs = base.CreateObjectSet<AffiliateRosterInput>("AffiliateRosterInputs");
                }
                return _AffiliateRosterInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationCode> ApplicationCodes
        {
            get
            {
                if ((_ApplicationCodes == null))
                {
                    // The first read of any property may also make the context load its metadata
                    // workspace, so that first read can take longer than later ones. Subsequent
                    // reads only return the field.
                    _ApplicationCodes = base.CreateObjectSet<ApplicationCode>("ApplicationCodes");
                }
                return _ApplicationCodes;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationCurrency> ApplicationCurrencies
        {
            get
            {
                if ((_ApplicationCurrencies == null))
                {
                    // The plural form here follows English rules ('Currency' to 'Currencies').
                    // Such irregular names are exactly where the literal has to be copied from the
                    // model and not derived from the type name.
                    _ApplicationCurrencies = base.CreateObjectSet<ApplicationCurrency>("ApplicationCurrencies");
                }
                return _ApplicationCurrencies;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationExchangeRate> ApplicationExchangeRates
        {
            get
            {
                if ((_ApplicationExchangeRates == null))
                {
                    // Queries on this set respect the context's CommandTimeout. Changing that
                    // timeout on the context affects queries built from this cached set as well.
                    _ApplicationExchangeRates = base.CreateObjectSet<ApplicationExchangeRate>("ApplicationExchangeRates");
                }
                return _ApplicationExchangeRates;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationOrganization> ApplicationOrganizations
        {
            get
            {
                if ((_ApplicationOrganizations == null))
                {
                    // Because the context tracks everything it loads, a long-lived context that
                    // reads large result sets through getters such as this one keeps every
                    // returned entity in memory until it is disposed or the entities are detached.
                    _ApplicationOrganizations = base.CreateObjectSet<ApplicationOrganization>("ApplicationOrganizations");
                }
                return _ApplicationOrganizations;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationProductQuestion> ApplicationProductQuestions
        {
            get
            {
                if ((_ApplicationProductQuestions == null))
                {
                    // CreateObjectSet fixes the set's element type to ApplicationProductQuestion.
                    // Queries for derived types, if the model has any, go through OfType on this
                    // same set.
                    _ApplicationProductQuestions = base.CreateObjectSet<ApplicationProductQuestion>("ApplicationProductQuestions");
                }
                return _ApplicationProductQuestions;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationQuestionAnswer> ApplicationQuestionAnswers
        {
            get
            {
                if ((_ApplicationQuestionAnswers == null))
                {
                    _ApplicationQuestionAnswers = base.CreateObjectSet<ApplicationQuestionAnswer>("ApplicationQuestionAnswers");
                }
                // As in every getter here, a null field is the only signal that the set is
                // unbuilt. Nothing resets it, so the set stays for the context's lifetime.
                return _ApplicationQuestionAnswers;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationSubcode> ApplicationSubcodes
        {
            get
            {
                if ((_ApplicationSubcodes == null))
                {
                    // Subcodes and codes are independent sets with independent fields. Reading one
                    // does not build the other.
                    _ApplicationSubcodes = base.CreateObjectSet<ApplicationSubcode>("ApplicationSubcodes");
                }
                return _ApplicationSubcodes;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ApplicationType> ApplicationTypes
        {
            get
            {
                if ((_ApplicationTypes == null))
                {
                    // The name 'ApplicationTypes' is resolved within the default container only. A
                    // set of the same name in another container of the metadata would not be used.
                    _ApplicationTypes = base.CreateObjectSet<ApplicationType>("ApplicationTypes");
                }
                return _ApplicationTypes;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AuthorizeMilerelUserInput> AuthorizeMilerelUserInputs
        {
            get
            {
                if ((_AuthorizeMilerelUserInputs == null))
                {
                    // Input rows added here are inserted by SaveChanges together with every other
                    // pending change on this context, in one call.
                    _AuthorizeMilerelUserInputs = base.CreateObjectSet<AuthorizeMilerelUserInput>("AuthorizeMilerelUserInputs");
                }
                return _AuthorizeMilerelUserInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AuthorizeMilerelUserOutput> AuthorizeMilerelUserOutputs
        {
            get
            {
                if ((_AuthorizeMilerelUserOutputs == null))
                {
                    // This output set, like the others, offers no setter and no reset. Code that
                    // needs a fresh query root composes a new query on the returned set.
                    _AuthorizeMilerelUserOutputs = base.CreateObjectSet<AuthorizeMilerelUserOutput>("AuthorizeMilerelUserOutputs");
                }
                return _AuthorizeMilerelUserOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardCustomerActivities> AwardCustomerActivitiesList
        {
            get
            {
                if ((_AwardCustomerActivitiesList == null))
                {
                    // This entity set name ends in 'List' rather than a plural suffix, and the
                    // field mirrors it. The literal must match the model exactly, whatever the
                    // property is called.
                    _AwardCustomerActivitiesList = base.CreateObjectSet<AwardCustomerActivities>("AwardCustomerActivitiesList");
                }
                return _AwardCustomerActivitiesList;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardNominationReviewer> AwardNominationReviewers
        {
            get
            {
                if ((_AwardNominationReviewers == null))
                {
                    // The reviewer set and the reviewer view set below are separate entity sets.
                    // Tracking an entity in one has no effect on entities of the other.
                    _AwardNominationReviewers = base.CreateObjectSet<AwardNominationReviewer>("AwardNominationReviewers");
                }
                return _AwardNominationReviewers;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardNominationReviewerView> AwardNominationReviewerViews
        {
            get
            {
                if ((_AwardNominationReviewerViews == null))
                {
                    // Entity types ending in View are exposed by the same getter pattern as the
                    // others. This getter treats them no differently from any other set.
                    _AwardNominationReviewerViews = base.CreateObjectSet<AwardNominationReviewerView>("AwardNominationReviewerViews");
                }
                return _AwardNominationReviewerViews;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardNomineeDocument> AwardNomineeDocuments
        {
            get
            {
                if ((_AwardNomineeDocuments == null))
                {
                    // The getter returns the same instance regardless of which constructor created
                    // the context, because the container name and entity set name are fixed
                    // strings.
                    _AwardNomineeDocuments = base.CreateObjectSet<AwardNomineeDocument>("AwardNomineeDocuments");
                }
                return _AwardNomineeDocuments;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardProgramCondition> AwardProgramConditions
        {
            get
            {
                if ((_AwardProgramConditions == null))
                {
                    // Queries through this set use the context's default MergeOption unless one is
                    // set on the set. Once set, that choice persists because the set is cached.
                    _AwardProgramConditions = base.CreateObjectSet<AwardProgramCondition>("AwardProgramConditions");
                }
                return _AwardProgramConditions;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardProgramDocument> AwardProgramDocuments
        {
            get
            {
                if ((_AwardProgramDocuments == null))
                {
                    // Creating the set does not check that the underlying table or view exists. A
                    // mapping or store mismatch appears only when a query on the set is executed.
                    _AwardProgramDocuments = base.CreateObjectSet<AwardProgramDocument>("AwardProgramDocuments");
                }
                return _AwardProgramDocuments;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardProgramSponsor> AwardProgramSponsors
        {
            get
            {
                if ((_AwardProgramSponsors == null))
                {
                    // The element type AwardProgramSponsor and the name 'AwardProgramSponsors'
                    // must stay paired. Changing one without the other makes the first read throw.
                    _AwardProgramSponsors = base.CreateObjectSet<AwardProgramSponsor>("AwardProgramSponsors");
                }
                return _AwardProgramSponsors;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardReview> AwardReviews
        {
            get
            {
                if ((_AwardReviews == null))
                {
                    // Reviews and review views follow the same base-versus-View naming as the
                    // nominee reviewer sets above. Each has its own entity set and field.
                    _AwardReviews = base.CreateObjectSet<AwardReview>("AwardReviews");
                }
                return _AwardReviews;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardReviewView> AwardReviewViews
        {
            get
            {
                if ((_AwardReviewViews == null))
                {
                    // Reading this view set when it has not been read before triggers creation
                    // just as for table-backed sets. The field then caches it.
                    _AwardReviewViews = base.CreateObjectSet<AwardReviewView>("AwardReviewViews");
                }
                return _AwardReviewViews;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardScoringAnswer> AwardScoringAnswers
        {
            get
            {
                if ((_AwardScoringAnswers == null))
                {
                    // Answers and questions are separate sets. A query on one does not load the
                    // other unless Include is used or a lazy navigation is read.
                    _AwardScoringAnswers = base.CreateObjectSet<AwardScoringAnswer>("AwardScoringAnswers");
                }
                return _AwardScoringAnswers;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardScoringQuestion> AwardScoringQuestions
        {
            get
            {
                if ((_AwardScoringQuestions == null))
                {
                    // Each distinct entity set name yields exactly one cached set per context, so
                    // a large model only costs for the sets a given context actually reads.
                    _AwardScoringQuestions = base.CreateObjectSet<AwardScoringQuestion>("AwardScoringQuestions");
                }
                return _AwardScoringQuestions;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardsProgramConditionItem> AwardsProgramConditionItems
        {
            get
            {
                if ((_AwardsProgramConditionItems == null))
                {
                    // The 'Awards' prefix here differs from the 'Award' prefix of the sets above.
                    // Both spellings are literal entity set names and must be kept as the model
                    // defines them.
                    _AwardsProgramConditionItems = base.CreateObjectSet<AwardsProgramConditionItem>("AwardsProgramConditionItems");
                }
                return _AwardsProgramConditionItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardsProgramListingItem> AwardsProgramListingItems
        {
            get
            {
                if ((_AwardsProgramListingItems == null))
                {
                    // Listing items are reached only through this getter. Any filtering or paging
                    // is composed onto the returned set by the caller.
                    _AwardsProgramListingItems = base.CreateObjectSet<AwardsProgramListingItem>("AwardsProgramListingItems");
                }
                return _AwardsProgramListingItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardsProgramNavigationItem> AwardsProgramNavigationItems
        {
            get
            {
                if ((_AwardsProgramNavigationItems == null))
                {
                    // Navigation items follow the same lazy creation rule. The first read on a
                    // context builds the set, and later reads return the field.
                    _AwardsProgramNavigationItems = base.CreateObjectSet<AwardsProgramNavigationItem>("AwardsProgramNavigationItems");
                }
                return _AwardsProgramNavigationItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardsProgramRelatedFileItem> AwardsProgramRelatedFileItems
        {
            get
            {
                if ((_AwardsProgramRelatedFileItems == null))
                {
                    // File items and link items below are separate sets with separate fields.
                    // Building one never builds the other.
                    _AwardsProgramRelatedFileItems = base.CreateObjectSet<AwardsProgramRelatedFileItem>("AwardsProgramRelatedFileItems");
                }
                return _AwardsProgramRelatedFileItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardsProgramRelatedLinkItem> AwardsProgramRelatedLinkItems
        {
            get
            {
                if ((_AwardsProgramRelatedLinkItems == null))
                {
                    // A failure in CreateObjectSet leaves the field null, so the next read retries
                    // creation rather than returning a half-built set.
                    _AwardsProgramRelatedLinkItems = base.CreateObjectSet<AwardsProgramRelatedLinkItem>("AwardsProgramRelatedLinkItems");
                }
                return _AwardsProgramRelatedLinkItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<AwardsProgramSponsorItem> AwardsProgramSponsorItems
        {
            get
            {
                if ((_AwardsProgramSponsorItems == null))
                {
                    // This getter shares the context's connection with every other set. Queries
                    // from different sets on one context run over that single EntityConnection.
                    _AwardsProgramSponsorItems = base.CreateObjectSet<AwardsProgramSponsorItem>("AwardsProgramSponsorItems");
                }
                return _AwardsProgramSponsorItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<BadgeConfigDetail> BadgeConfigDetails
        {
            get
            {
                if ((_BadgeConfigDetails == null))
                {
                    // Detail and master sets are independent here. Any relation between
                    // BadgeConfigDetail and BadgeConfigMaster comes from the model, and lazy
                    // loading follows it on demand.
                    _BadgeConfigDetails = base.CreateObjectSet<BadgeConfigDetail>("BadgeConfigDetails");
                }
                return _BadgeConfigDetails;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<BadgeConfigMaster> BadgeConfigMasters
        {
            get
            {
                if ((_BadgeConfigMasters == null))
                {
                    // BadgeConfigMasters is built only when first read. A context that reads only
                    // BadgeConfigDetails never creates it.
                    _BadgeConfigMasters = base.CreateObjectSet<BadgeConfigMaster>("BadgeConfigMasters");
                }
                return _BadgeConfigMasters;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<BoothItem> BoothItems
        {
            get
            {
                if ((_BoothItems == null))
                {
                    // The plural 'BoothItems' is a plain added 's'. Renaming the type would
                    // require the model's entity set and this literal to change together.
                    _BoothItems = base.CreateObjectSet<BoothItem>("BoothItems");
                }
                return _BoothItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CacheKey> CacheKeys
        {
            get
            {
                if ((_CacheKeys == null))
                {
                    // Entities added to this set are held in the context's state manager until
                    // SaveChanges. Discarding the context without saving drops them.
                    _CacheKeys = base.CreateObjectSet<CacheKey>("CacheKeys");
                }
                return _CacheKeys;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CalculateShippingAndTaxForCartInput> CalculateShippingAndTaxForCartInputs
        {
            get
            {
                if ((_CalculateShippingAndTaxForCartInputs == null))
                {
                    // Input and output shipping-and-tax sets use separate fields, so reading
                    // either one leaves the other unbuilt.
                    _CalculateShippingAndTaxForCartInputs = base.CreateObjectSet<CalculateShippingAndTaxForCartInput>("CalculateShippingAndTaxForCartInputs");
                }
                return _CalculateShippingAndTaxForCartInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CalculateShippingAndTaxForCartOutput> CalculateShippingAndTaxForCartOutputs
        {
            get
            {
                if ((_CalculateShippingAndTaxForCartOutputs == null))
                {
                    // The set is created from the default container like all others. A container
                    // mismatch from the EntityConnection constructor shows up here as an exception
                    // on first read.
                    _CalculateShippingAndTaxForCartOutputs = base.CreateObjectSet<CalculateShippingAndTaxForCartOutput>("CalculateShippingAndTaxForCartOutputs");
                }
                return _CalculateShippingAndTaxForCartOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CalendarResultItem> CalendarResultItems
        {
            get
            {
                if ((_CalendarResultItems == null))
                {
                    // Enumerating the returned set directly, without filters, reads every
                    // CalendarResultItem row that the mapping exposes.
                    _CalendarResultItems = base.CreateObjectSet<CalendarResultItem>("CalendarResultItems");
                }
                return _CalendarResultItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CancelOrderInput> CancelOrderInputs
        {
            get
            {
                if ((_CancelOrderInputs == null))
                {
                    // As with other Input types, adding a CancelOrderInput only queues it. Nothing
                    // reaches the store until SaveChanges.
                    _CancelOrderInputs = base.CreateObjectSet<CancelOrderInput>("CancelOrderInputs");
                }
                return _CancelOrderInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CancelOrderOutput> CancelOrderOutputs
        {
            get
            {
                if ((_CancelOrderOutputs == null))
                {
                    // The output set is independent of the input set above, with its own field and
                    // its own first-read creation.
                    _CancelOrderOutputs = base.CreateObjectSet<CancelOrderOutput>("CancelOrderOutputs");
                }
                return _CancelOrderOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CartItemData> CartItemDatas
        {
            get
            {
                if ((_CartItemDatas == null))
                {
                    // 'CartItemDatas' is the entity set name as the model defines it. Adding an
                    // 's' to 'Data' is part of that name and must be kept.
                    _CartItemDatas = base.CreateObjectSet<CartItemData>("CartItemDatas");
                }
                return _CartItemDatas;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CartItemMeetingBadges> CartItemMeetingBadgess
        {
            get
            {
                if ((_CartItemMeetingBadgess == null))
                {
                    // The doubled trailing 's' belongs to the entity set name, since the type name
                    // already ends in 's'. Changing the literal to the more natural spelling would
                    // make CreateObjectSet throw on first read.
                    _CartItemMeetingBadgess = base.CreateObjectSet<CartItemMeetingBadges>("CartItemMeetingBadgess");
                }
                return _CartItemMeetingBadgess;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CartItemProduct> CartItemProducts
        {
            get
            {
                if ((_CartItemProducts == null))
                {
                    // The product set for cart items is cached separately from the badge and
                    // questionnaire sets around it. Each is built only on its own first read.
                    _CartItemProducts = base.CreateObjectSet<CartItemProduct>("CartItemProducts");
                }
                return _CartItemProducts;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CartItemQuestionnaire> CartItemQuestionnaires
        {
            get
            {
                if ((_CartItemQuestionnaires == null))
                {
                    // Questionnaire rows read here are tracked like any other entity. Changing a
                    // property on one marks it modified for the next SaveChanges.
                    _CartItemQuestionnaires = base.CreateObjectSet<CartItemQuestionnaire>("CartItemQuestionnaires");
                }
                return _CartItemQuestionnaires;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CartItemSubProducts> CartItemSubProductss
        {
            get
            {
                if ((_CartItemSubProductss == null))
                {
                    // As with CartItemMeetingBadgess, the doubled 's' is part of the entity set
                    // name and the field name mirrors it. Both must keep matching the model.
                    _CartItemSubProductss = base.CreateObjectSet<CartItemSubProducts>("CartItemSubProductss");
                }
                return _CartItemSubProductss;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CensusContact> CensusContacts
        {
            get
            {
                if ((_CensusContacts == null))
                {
                    // Census contacts are queried through this set only. The getter applies no
                    // default filter or ordering.
                    _CensusContacts = base.CreateObjectSet<CensusContact>("CensusContacts");
                }
                return _CensusContacts;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ChapterBenefitCartItem> ChapterBenefitCartItems
        {
            get
            {
                if ((_ChapterBenefitCartItems == null))
                {
                    // The benefit cart item set is created on demand like the cart item sets
                    // above, with no shared state beyond the context itself.
                    _ChapterBenefitCartItems = base.CreateObjectSet<ChapterBenefitCartItem>("ChapterBenefitCartItems");
                }
                return _ChapterBenefitCartItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CodeAndDescription> CodeAndDescriptions
        {
            get
            {
                if ((_CodeAndDescriptions == null))
                {
                    // CodeAndDescription is exposed as its own entity set. Whether other sets
                    // relate to it depends entirely on the model.
                    _CodeAndDescriptions = base.CreateObjectSet<CodeAndDescription>("CodeAndDescriptions");
                }
                return _CodeAndDescriptions;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ComCommittee> ComCommittees
        {
            get
            {
                if ((_ComCommittees == null))
                {
                    // The 'Com' prefix is kept as it stands in the model. The literal
                    // 'ComCommittees' must match it exactly.
                    _ComCommittees = base.CreateObjectSet<ComCommittee>("ComCommittees");
                }
                return _ComCommittees;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CommitteeMember> CommitteeMembers
        {
            get
            {
                if ((_CommitteeMembers == null))
                {
                    // CommitteeMembers and CommitteeMemberRWs below are distinct entity sets with
                    // distinct element types. An entity tracked through one is not visible through
                    // the other.
                    _CommitteeMembers = base.CreateObjectSet<CommitteeMember>("CommitteeMembers");
                }
                return _CommitteeMembers;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CommitteeMemberRW> CommitteeMemberRWs
        {
            get
            {
                if ((_CommitteeMemberRWs == null))
                {
                    // The name is used exactly as the model defines it. The getter behaves like
                    // every other one, creating the set on first read.
                    _CommitteeMemberRWs = base.CreateObjectSet<CommitteeMemberRW>("CommitteeMemberRWs");
                }
                return _CommitteeMemberRWs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CommitteeRepresentingSearch> CommitteeRepresentingSearches
        {
            get
            {
                if ((_CommitteeRepresentingSearches == null))
                {
                    // 'Search' becomes 'Searches' in the set name, another irregular plural where
                    // the literal must be taken from the model rather than built from the type
                    // name.
                    _CommitteeRepresentingSearches = base.CreateObjectSet<CommitteeRepresentingSearch>("CommitteeRepresentingSearches");
                }
                return _CommitteeRepresentingSearches;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CommitteeRoster> CommitteeRosters
        {
            get
            {
                if ((_CommitteeRosters == null))
                {
                    // Rosters, roster inputs and roster items each have their own set. Reading
                    // CommitteeRosters does not create the other two.
                    _CommitteeRosters = base.CreateObjectSet<CommitteeRoster>("CommitteeRosters");
                }
                return _CommitteeRosters;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CommitteeRosterInput> CommitteeRosterInputs
        {
            get
            {
                if ((_CommitteeRosterInputs == null))
                {
                    // Roster input rows added here share the context's pending changes. One
                    // SaveChanges writes them together with any other queued change.
                    _CommitteeRosterInputs = base.CreateObjectSet<CommitteeRosterInput>("CommitteeRosterInputs");
                }
                return _CommitteeRosterInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CommitteeRosterItem> CommitteeRosterItems
        {
            get
            {
                if ((_CommitteeRosterItems == null))
                {
                    // Item rows are enumerated lazily. The query runs only when the caller
                    // iterates the set or a query built on it.
                    _CommitteeRosterItems = base.CreateObjectSet<CommitteeRosterItem>("CommitteeRosterItems");
                }
                return _CommitteeRosterItems;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CommitteeStructure> CommitteeStructures
        {
            get
            {
                if ((_CommitteeStructures == null))
                {
                    // The structure set is cached after first creation. Setting MergeOption on it
                    // affects all later queries through this property on the same context.
                    _CommitteeStructures = base.CreateObjectSet<CommitteeStructure>("CommitteeStructures");
                }
                return _CommitteeStructures;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ConvertCurrencyAmountInput> ConvertCurrencyAmountInputs
        {
            get
            {
                if ((_ConvertCurrencyAmountInputs == null))
                {
                    // Single-amount and list conversion sets are separate entity sets, so each
                    // input and output type has its own field and its own creation.
                    _ConvertCurrencyAmountInputs = base.CreateObjectSet<ConvertCurrencyAmountInput>("ConvertCurrencyAmountInputs");
                }
                return _ConvertCurrencyAmountInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ConvertCurrencyAmountListInput> ConvertCurrencyAmountListInputs
        {
            get
            {
                if ((_ConvertCurrencyAmountListInputs == null))
                {
                    // The list input set is built independently of the single-amount input set
                    // above it.
                    _ConvertCurrencyAmountListInputs = base.CreateObjectSet<ConvertCurrencyAmountListInput>("ConvertCurrencyAmountListInputs");
                }
                return _ConvertCurrencyAmountListInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ConvertCurrencyAmountListOutput> ConvertCurrencyAmountListOutputs
        {
            get
            {
                if ((_ConvertCurrencyAmountListOutputs == null))
                {
                    // Output sets for conversion are created the same way as their inputs, and
                    // reading an output never builds its input counterpart.
                    _ConvertCurrencyAmountListOutputs = base.CreateObjectSet<ConvertCurrencyAmountListOutput>("ConvertCurrencyAmountListOutputs");
                }
                return _ConvertCurrencyAmountListOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ConvertCurrencyAmountOutput> ConvertCurrencyAmountOutputs
        {
            get
            {
                if ((_ConvertCurrencyAmountOutputs == null))
                {
                    // As with every getter here, the returned reference stays stable for the life
                    // of the context.
                    _ConvertCurrencyAmountOutputs = base.CreateObjectSet<ConvertCurrencyAmountOutput>("ConvertCurrencyAmountOutputs");
                }
                return _ConvertCurrencyAmountOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Country> Countries
        {
            get
            {
                if ((_Countries == null))
                {
                    // 'Country' becomes 'Countries' here, so the literal cannot be derived by
                    // appending 's'. It must match the model's entity set name as written.
                    _Countries = base.CreateObjectSet<Country>("Countries");
                }
                return _Countries;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CouponDetail> CouponDetails
        {
            get
            {
                if ((_CouponDetails == null))
                {
                    // CouponDetail rows loaded through this set are identity-resolved by key
                    // within the context. Two queries returning the same coupon key yield the same
                    // object.
                    _CouponDetails = base.CreateObjectSet<CouponDetail>("CouponDetails");
                }
                return _CouponDetails;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateAndSaveOrderForSimpleProductsInput> CreateAndSaveOrderForSimpleProductsInputs
        {
            get
            {
                if ((_CreateAndSaveOrderForSimpleProductsInputs == null))
                {
                    // The long set name is passed unchanged. It must match the model's entity set
                    // name exactly for the first read to succeed.
                    _CreateAndSaveOrderForSimpleProductsInputs = base.CreateObjectSet<CreateAndSaveOrderForSimpleProductsInput>("CreateAndSaveOrderForSimpleProductsInputs");
                }
                return _CreateAndSaveOrderForSimpleProductsInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateOrderInput> CreateOrderInputs
        {
            get
            {
                if ((_CreateOrderInputs == null))
                {
                    // Order, order line and sub-order line inputs each have a separate entity set.
                    // Adding rows to all three still saves them in one SaveChanges call on this
                    // context.
                    _CreateOrderInputs = base.CreateObjectSet<CreateOrderInput>("CreateOrderInputs");
                }
                return _CreateOrderInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateOrderLineInput> CreateOrderLineInputs
        {
            get
            {
                if ((_CreateOrderLineInputs == null))
                {
                    // Line inputs are tracked separately from the order inputs above, in their own
                    // set and field.
                    _CreateOrderLineInputs = base.CreateObjectSet<CreateOrderLineInput>("CreateOrderLineInputs");
                }
                return _CreateOrderLineInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateOrderOutput> CreateOrderOutputs
        {
            get
            {
                if ((_CreateOrderOutputs == null))
                {
                    // Order outputs are exposed by the same lazy getter, with no link to the order
                    // input set beyond what the model defines.
                    _CreateOrderOutputs = base.CreateObjectSet<CreateOrderOutput>("CreateOrderOutputs");
                }
                return _CreateOrderOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateShoppingCartOrderInput> CreateShoppingCartOrderInputs
        {
            get
            {
                if ((_CreateShoppingCartOrderInputs == null))
                {
                    // The shopping cart order input set is created only when read. A context that
                    // never creates cart orders never builds it.
                    _CreateShoppingCartOrderInputs = base.CreateObjectSet<CreateShoppingCartOrderInput>("CreateShoppingCartOrderInputs");
                }
                return _CreateShoppingCartOrderInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateSubOrderLineInput> CreateSubOrderLineInputs
        {
            get
            {
                if ((_CreateSubOrderLineInputs == null))
                {
                    // Sub-order line inputs are independent of order line inputs, each with its
                    // own cached set.
                    _CreateSubOrderLineInputs = base.CreateObjectSet<CreateSubOrderLineInput>("CreateSubOrderLineInputs");
                }
                return _CreateSubOrderLineInputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateWebRequestAddressInput> CreateWebRequestAddressInputs
        {
            get
            {
                if ((_CreateWebRequestAddressInputs == null))
                {
                    // Address and email web-request inputs below are separate sets. Reading this
                    // one leaves the email set unbuilt.
                    _CreateWebRequestAddressInputs = base.CreateObjectSet<CreateWebRequestAddressInput>("CreateWebRequestAddressInputs");
                }
                return _CreateWebRequestAddressInputs;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateWebRequestAddressOutput> CreateWebRequestAddressOutputs
        {
            get
            {
                if ((_CreateWebRequestAddressOutputs == null))
                {
                    // The output set for web-request addresses is cached in its own field,
                    // independent of the input set above it.
                    _CreateWebRequestAddressOutputs = base.CreateObjectSet<CreateWebRequestAddressOutput>("CreateWebRequestAddressOutputs");
                }
                return _CreateWebRequestAddressOutputs;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CreateWebRequestEmailInput> CreateWebRequestEmailInputs
        {
            get
            {
                if ((_CreateWebRequestEmailInputs == null))
                {
                    // This last getter follows the same rule as every other one: it creates the
                    // set from the literal name on first read, stores it, and returns the stored
                    // instance from then on.
                    _CreateWebRequestEmailInputs = base.CreateObjectSet<CreateWebRequestEmailInput>("CreateWebRequestEmailInputs");
                }
                return _CreateWebRequestEmailInputs;
            }
        }

        #endregion
    }
}

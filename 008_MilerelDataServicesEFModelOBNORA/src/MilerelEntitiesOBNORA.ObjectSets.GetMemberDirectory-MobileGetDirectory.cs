/*
 * Gives code working with the MilerelEntitiesOBNORA object context a typed query and tracking
 * entry point for each of a run of its entity sets, from the member directory search types through
 * the mobile directory listing types. Every getter has the same shape: it tests its backing field,
 * and if that is still null it asks the base ObjectContext for the set named by a string literal,
 * stores the result and returns the field. All of these sets belong to one context, so they share
 * its connection, metadata and object state manager, and one SaveChanges on that context writes
 * out the adds, edits and deletes made through any of them. No property depends on another, so
 * they can be read in any order.
 */
using System.Data.Objects;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    public partial class MilerelEntitiesOBNORA : ObjectContext
    {
        #region ObjectSet Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberDirectorySearchParam> GetMemberDirectorySearchParams
        {
            // Each set is built on first read and then kept in its backing field, so every later
            // read on this context instance returns the same ObjectSet. All the properties below
            // follow this same pattern.
            get
            {
                // A null field means this set has not been read yet on this context. After the
                // first read the field is never reset, so the check only passes once per instance.
                if ((_GetMemberDirectorySearchParams == null))
                {
                    // The string must match the entity set name in the model's container exactly,
                    // including case and plural form. A mismatch only surfaces when this property
                    // is first read, not when the context is built.
                    _GetMemberDirectorySearchParams = base.CreateObjectSet<GetMemberDirectorySearchParam>("GetMemberDirectorySearchParams");
                }
                // The stored field is returned rather than a new CreateObjectSet result, so two
                // reads give reference-equal objects. For example,
                // ReferenceEquals(ctx.GetMemberDirectorySearchParams,
                // ctx.GetMemberDirectorySearchParams) is true, and a setting changed on that
                // object carries over to every later read on the same context.
                return _GetMemberDirectorySearchParams;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberDirectorySearchResult> GetMemberDirectorySearchResults
        {
            // The property has no setter, so outside code cannot replace the cached set. The only
            // way to get a different set object is to use a new context instance, whose fields
            // begin unset.
            get
            {
                // If CreateObjectSet throws, the assignment never runs and the field stays null.
                // The next read then repeats the lookup and throws again, so a half-built set is
                // never handed out.
                if ((_GetMemberDirectorySearchResults == null))
                {
                    // The entity set name is passed as a literal that mirrors the property name.
                    // Renaming the property alone leaves the model lookup unchanged.
                    _GetMemberDirectorySearchResults = base.CreateObjectSet<GetMemberDirectorySearchResult>("GetMemberDirectorySearchResults");
                }
                return _GetMemberDirectorySearchResults;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberDirectorySearchRow> GetMemberDirectorySearchRows
        {
            // ObjectSet<T> derives from ObjectQuery<T>, so the returned set is itself an
            // IQueryable<T> over the whole entity set. Adding a LINQ Where or OrderBy builds a new
            // query object and leaves this cached set unfiltered for the next caller.
            get
            {
                if ((_GetMemberDirectorySearchRows == null))
                {
                    // The name has no container prefix, so it is resolved against the context's
                    // DefaultContainerName. If the context had no default container set, this call
                    // would throw unless the name were written in qualified form.
                    _GetMemberDirectorySearchRows = base.CreateObjectSet<GetMemberDirectorySearchRow>("GetMemberDirectorySearchRows");
                }
                return _GetMemberDirectorySearchRows;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberDirectoryStructureField> GetMemberDirectoryStructureFields
        {
            get
            {
                if ((_GetMemberDirectoryStructureFields == null))
                {
                    // The generic argument must be the CLR type that the model maps to this entity
                    // set. If a set is found by name but its element type differs from
                    // GetMemberDirectoryStructureField, CreateObjectSet throws, just as it does
                    // for an unknown name.
                    _GetMemberDirectoryStructureFields = base.CreateObjectSet<GetMemberDirectoryStructureField>("GetMemberDirectoryStructureFields");
                }
                return _GetMemberDirectoryStructureFields;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberDirectoryStructureInput> GetMemberDirectoryStructureInputs
        {
            // Entities that queries on this set return are tracked by the context under their
            // entity keys. When two queries return the same key, both give back the same object
            // instance rather than two copies.
            get
            {
                if ((_GetMemberDirectoryStructureInputs == null))
                {
                    _GetMemberDirectoryStructureInputs = base.CreateObjectSet<GetMemberDirectoryStructureInput>("GetMemberDirectoryStructureInputs");
                }
                return _GetMemberDirectoryStructureInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberDirectoryStructureOption> GetMemberDirectoryStructureOptions
        {
            // Queries run through a set use its MergeOption, which is AppendOnly by default. When
            // a returned row's key is already tracked, the tracked object comes back with its
            // current values, and the database values are not copied over it. For example, if a
            // tracked entity's number was edited in memory from 3 to 5 and the row still holds 3,
            // a new query returns that object showing 5.
            get
            {
                if ((_GetMemberDirectoryStructureOptions == null))
                {
                    _GetMemberDirectoryStructureOptions = base.CreateObjectSet<GetMemberDirectoryStructureOption>("GetMemberDirectoryStructureOptions");
                }
                return _GetMemberDirectoryStructureOptions;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberDirectoryStructureOutput> GetMemberDirectoryStructureOutputs
        {
            get
            {
                if ((_GetMemberDirectoryStructureOutputs == null))
                {
                    // Because the cached set is shared, changing its MergeOption, for instance to
                    // OverwriteChanges, affects every later query started from this property on
                    // this context, not just the query at hand.
                    _GetMemberDirectoryStructureOutputs = base.CreateObjectSet<GetMemberDirectoryStructureOutput>("GetMemberDirectoryStructureOutputs");
                }
                return _GetMemberDirectoryStructureOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMembershipOrderPreviewInput> GetMembershipOrderPreviewInputs
        {
            get
            {
                if ((_GetMembershipOrderPreviewInputs == null))
                {
                    // Input and output types for the same operation get separate sets. Each set is
                    // looked up by its own name string, so renaming one does not rename the other.
                    _GetMembershipOrderPreviewInputs = base.CreateObjectSet<GetMembershipOrderPreviewInput>("GetMembershipOrderPreviewInputs");
                }
                // A set is tied to the context that created it. After that context is disposed,
                // running a query through a cached set throws ObjectDisposedException.
                return _GetMembershipOrderPreviewInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMembershipOrderPreviewOutput> GetMembershipOrderPreviewOutputs
        {
            get
            {
                if ((_GetMembershipOrderPreviewOutputs == null))
                {
                    // AddObject on this set puts the entity into the Added state in the context's
                    // state manager. Nothing reaches the database until SaveChanges runs on the
                    // same context.
                    _GetMembershipOrderPreviewOutputs = base.CreateObjectSet<GetMembershipOrderPreviewOutput>("GetMembershipOrderPreviewOutputs");
                }
                return _GetMembershipOrderPreviewOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMembershipOrderPreviewSubInput> GetMembershipOrderPreviewSubInputs
        {
            get
            {
                if ((_GetMembershipOrderPreviewSubInputs == null))
                {
                    // AddObject takes in the whole graph reachable through navigation properties.
                    // For example, adding a Country whose State collection holds untracked State
                    // objects marks those State objects Added as well.
                    _GetMembershipOrderPreviewSubInputs = base.CreateObjectSet<GetMembershipOrderPreviewSubInput>("GetMembershipOrderPreviewSubInputs");
                }
                return _GetMembershipOrderPreviewSubInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberSubProductsInput> GetMemberSubProductsInputs
        {
            get
            {
                if ((_GetMemberSubProductsInputs == null))
                {
                    // DeleteObject through a set only marks an entity that this context already
                    // tracks as Deleted. Passing an object the context does not track makes the
                    // call throw, so that object must be attached first.
                    _GetMemberSubProductsInputs = base.CreateObjectSet<GetMemberSubProductsInput>("GetMemberSubProductsInputs");
                }
                return _GetMemberSubProductsInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberSubProductsOutput> GetMemberSubProductsOutputs
        {
            get
            {
                if ((_GetMemberSubProductsOutputs == null))
                {
                    // Attach on this set adds an entity in the Unchanged state, keyed by its
                    // current key values. Attaching a second object whose key is already tracked
                    // throws, because the state manager holds one object per key.
                    _GetMemberSubProductsOutputs = base.CreateObjectSet<GetMemberSubProductsOutput>("GetMemberSubProductsOutputs");
                }
                return _GetMemberSubProductsOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetMemberSubProductsOutputList> GetMemberSubProductsOutputLists
        {
            get
            {
                if ((_GetMemberSubProductsOutputLists == null))
                {
                    // Sets ending in OutputList are distinct entity sets with their own names, not
                    // collections nested inside the matching Output set.
                    _GetMemberSubProductsOutputLists = base.CreateObjectSet<GetMemberSubProductsOutputList>("GetMemberSubProductsOutputLists");
                }
                // Callers may keep the returned set for the life of the context. The set refers to
                // its context, so holding it longer also keeps the context and its tracked objects
                // reachable.
                return _GetMemberSubProductsOutputLists;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetOnlineReportGenerateUrlInput> GetOnlineReportGenerateUrlInputs
        {
            get
            {
                if ((_GetOnlineReportGenerateUrlInputs == null))
                {
                    // ApplyCurrentValues on a set copies the scalar values of a detached object
                    // onto the tracked entity with the same key and leaves navigation properties
                    // alone. It throws when no entity with that key is tracked.
                    _GetOnlineReportGenerateUrlInputs = base.CreateObjectSet<GetOnlineReportGenerateUrlInput>("GetOnlineReportGenerateUrlInputs");
                }
                return _GetOnlineReportGenerateUrlInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetOnlineReportGenerateUrlOutput> GetOnlineReportGenerateUrlOutputs
        {
            get
            {
                if ((_GetOnlineReportGenerateUrlOutputs == null))
                {
                    // Detach on a set removes an entity from the context's tracking. Later changes
                    // to that object are not seen by SaveChanges until it is attached or added
                    // again.
                    _GetOnlineReportGenerateUrlOutputs = base.CreateObjectSet<GetOnlineReportGenerateUrlOutput>("GetOnlineReportGenerateUrlOutputs");
                }
                return _GetOnlineReportGenerateUrlOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetOnlineReportGenerateUrlParam> GetOnlineReportGenerateUrlParams
        {
            get
            {
                if ((_GetOnlineReportGenerateUrlParams == null))
                {
                    _GetOnlineReportGenerateUrlParams = base.CreateObjectSet<GetOnlineReportGenerateUrlParam>("GetOnlineReportGenerateUrlParams");
                }
                return _GetOnlineReportGenerateUrlParams;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetPageContentSuggestedInput> GetPageContentSuggestedInputs
        {
            get
            {
                if ((_GetPageContentSuggestedInputs == null))
                {
                    // Each CreateObjectSet call builds a new ObjectSet object, so the stored field
                    // is what makes this property hand out one shared instance. Two calls for the
                    // same name would give two separate query roots over the same tracked
                    // entities.
                    _GetPageContentSuggestedInputs = base.CreateObjectSet<GetPageContentSuggestedInput>("GetPageContentSuggestedInputs");
                }
                return _GetPageContentSuggestedInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetPaymentAmountOutput> GetPaymentAmountOutputs
        {
            get
            {
                if ((_GetPaymentAmountOutputs == null))
                {
                    // Reading this property does not open the database connection. The context
                    // opens it when a query through the set is executed or when SaveChanges runs.
                    _GetPaymentAmountOutputs = base.CreateObjectSet<GetPaymentAmountOutput>("GetPaymentAmountOutputs");
                }
                return _GetPaymentAmountOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetPaymentTypeInput> GetPaymentTypeInputs
        {
            get
            {
                if ((_GetPaymentTypeInputs == null))
                {
                    // Execute on a set takes a MergeOption for one run without changing the set's
                    // stored option. For example, Execute(MergeOption.NoTracking) returns objects
                    // that are not put into the state manager, so SaveChanges does not save them,
                    // and the ObjectResult it returns can be enumerated only once.
                    _GetPaymentTypeInputs = base.CreateObjectSet<GetPaymentTypeInput>("GetPaymentTypeInputs");
                }
                return _GetPaymentTypeInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetPaymentTypeOutput> GetPaymentTypeOutputs
        {
            get
            {
                if ((_GetPaymentTypeOutputs == null))
                {
                    // Include on a set returns a new ObjectQuery that loads the named navigation
                    // paths along with the results. The cached set itself keeps no include paths.
                    _GetPaymentTypeOutputs = base.CreateObjectSet<GetPaymentTypeOutput>("GetPaymentTypeOutputs");
                }
                return _GetPaymentTypeOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetPayPalServerCredentialsInput> GetPayPalServerCredentialsInputs
        {
            get
            {
                if ((_GetPayPalServerCredentialsInputs == null))
                {
                    // Reading this property only creates the query set. No rows are fetched until
                    // the set is enumerated or queried.
                    _GetPayPalServerCredentialsInputs = base.CreateObjectSet<GetPayPalServerCredentialsInput>("GetPayPalServerCredentialsInputs");
                }
                // The set's EntitySet property exposes the model metadata that the literal
                // resolved to. Here EntitySet.Name reads GetPayPalServerCredentialsInputs, and
                // EntitySet.ElementType describes the mapped entity type.
                return _GetPayPalServerCredentialsInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetProductRelatedFilesInput> GetProductRelatedFilesInputs
        {
            get
            {
                if ((_GetProductRelatedFilesInputs == null))
                {
                    // SaveChanges writes the changes from every set of this context together,
                    // inside one transaction when none is already open. A failure on any row rolls
                    // back the rows written for the other sets in that call as well.
                    _GetProductRelatedFilesInputs = base.CreateObjectSet<GetProductRelatedFilesInput>("GetProductRelatedFilesInputs");
                }
                return _GetProductRelatedFilesInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetProductRelatedFilesOutput> GetProductRelatedFilesOutputs
        {
            get
            {
                if ((_GetProductRelatedFilesOutputs == null))
                {
                    // ToTraceString on the set, or on an ObjectQuery built from it, returns the
                    // store command text that query would run. This shows what a query against
                    // this entity set becomes without executing it.
                    _GetProductRelatedFilesOutputs = base.CreateObjectSet<GetProductRelatedFilesOutput>("GetProductRelatedFilesOutputs");
                }
                return _GetProductRelatedFilesOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetProductRelatedLinksInput> GetProductRelatedLinksInputs
        {
            get
            {
                if ((_GetProductRelatedLinksInputs == null))
                {
                    // ObjectSet<T> implements IObjectSet<T>, so code written against
                    // IObjectSet<GetProductRelatedLinksInput> can be given this property's value.
                    _GetProductRelatedLinksInputs = base.CreateObjectSet<GetProductRelatedLinksInput>("GetProductRelatedLinksInputs");
                }
                return _GetProductRelatedLinksInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetProductRelatedLinksOutput> GetProductRelatedLinksOutputs
        {
            get
            {
                if ((_GetProductRelatedLinksOutputs == null))
                {
                    _GetProductRelatedLinksOutputs = base.CreateObjectSet<GetProductRelatedLinksOutput>("GetProductRelatedLinksOutputs");
                }
                return _GetProductRelatedLinksOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetProductsByIDInput> GetProductsByIDInputs
        {
            get
            {
                if ((_GetProductsByIDInputs == null))
                {
                    _GetProductsByIDInputs = base.CreateObjectSet<GetProductsByIDInput>("GetProductsByIDInputs");
                }
                return _GetProductsByIDInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetProfileSuggestedInput> GetProfileSuggestedInputs
        {
            get
            {
                if ((_GetProfileSuggestedInputs == null))
                {
                    // CreateQuery on the context would build a fresh ObjectQuery from Entity SQL
                    // on each call. This property instead hands out one long-lived ObjectSet,
                    // which also carries the AddObject, Attach and DeleteObject operations that a
                    // plain ObjectQuery lacks.
                    _GetProfileSuggestedInputs = base.CreateObjectSet<GetProfileSuggestedInput>("GetProfileSuggestedInputs");
                }
                return _GetProfileSuggestedInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetReceiptOrdersSummaryInput> GetReceiptOrdersSummaryInputs
        {
            get
            {
                if ((_GetReceiptOrdersSummaryInputs == null))
                {
                    _GetReceiptOrdersSummaryInputs = base.CreateObjectSet<GetReceiptOrdersSummaryInput>("GetReceiptOrdersSummaryInputs");
                }
                return _GetReceiptOrdersSummaryInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetReceiptOrdersSummaryOutput> GetReceiptOrdersSummaryOutputs
        {
            get
            {
                if ((_GetReceiptOrdersSummaryOutputs == null))
                {
                    // Objects made with new and never passed to AddObject or Attach on a set are
                    // unknown to the context, and SaveChanges ignores them.
                    _GetReceiptOrdersSummaryOutputs = base.CreateObjectSet<GetReceiptOrdersSummaryOutput>("GetReceiptOrdersSummaryOutputs");
                }
                return _GetReceiptOrdersSummaryOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetReportURLInput> GetReportURLInputs
        {
            get
            {
                if ((_GetReportURLInputs == null))
                {
                    _GetReportURLInputs = base.CreateObjectSet<GetReportURLInput>("GetReportURLInputs");
                }
                return _GetReportURLInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetReportURLOutput> GetReportURLOutputs
        {
            get
            {
                if ((_GetReportURLOutputs == null))
                {
                    _GetReportURLOutputs = base.CreateObjectSet<GetReportURLOutput>("GetReportURLOutputs");
                }
                return _GetReportURLOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetShoppingCartOrderInput> GetShoppingCartOrderInputs
        {
            get
            {
                if ((_GetShoppingCartOrderInputs == null))
                {
                    _GetShoppingCartOrderInputs = base.CreateObjectSet<GetShoppingCartOrderInput>("GetShoppingCartOrderInputs");
                }
                return _GetShoppingCartOrderInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetSSOCustomerByTokenInput> GetSSOCustomerByTokenInputs
        {
            get
            {
                if ((_GetSSOCustomerByTokenInputs == null))
                {
                    // Each context instance has its own field, so two contexts each create their
                    // own GetSSOCustomerByTokenInputs set. Objects tracked through one context are
                    // not in the other's state manager, even though both read the same store.
                    _GetSSOCustomerByTokenInputs = base.CreateObjectSet<GetSSOCustomerByTokenInput>("GetSSOCustomerByTokenInputs");
                }
                return _GetSSOCustomerByTokenInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetSSOCustomerByTokenOutput> GetSSOCustomerByTokenOutputs
        {
            get
            {
                if ((_GetSSOCustomerByTokenOutputs == null))
                {
                    _GetSSOCustomerByTokenOutputs = base.CreateObjectSet<GetSSOCustomerByTokenOutput>("GetSSOCustomerByTokenOutputs");
                }
                return _GetSSOCustomerByTokenOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetZipLinkedChaptersInput> GetZipLinkedChaptersInputs
        {
            get
            {
                if ((_GetZipLinkedChaptersInputs == null))
                {
                    _GetZipLinkedChaptersInputs = base.CreateObjectSet<GetZipLinkedChaptersInput>("GetZipLinkedChaptersInputs");
                }
                return _GetZipLinkedChaptersInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetZipLinkedChaptersOutput> GetZipLinkedChaptersOutputs
        {
            get
            {
                if ((_GetZipLinkedChaptersOutputs == null))
                {
                    // The set does not keep query results. Enumerating the set, or a query built
                    // on it, twice sends the store query twice; only the materialized entities
                    // stay tracked between runs.
                    _GetZipLinkedChaptersOutputs = base.CreateObjectSet<GetZipLinkedChaptersOutput>("GetZipLinkedChaptersOutputs");
                }
                return _GetZipLinkedChaptersOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetZipLinkedChaptersOutputList> GetZipLinkedChaptersOutputLists
        {
            get
            {
                if ((_GetZipLinkedChaptersOutputLists == null))
                {
                    _GetZipLinkedChaptersOutputLists = base.CreateObjectSet<GetZipLinkedChaptersOutputList>("GetZipLinkedChaptersOutputLists");
                }
                return _GetZipLinkedChaptersOutputLists;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GroupCustomerList> GroupCustomerLists
        {
            get
            {
                if ((_GroupCustomerLists == null))
                {
                    _GroupCustomerLists = base.CreateObjectSet<GroupCustomerList>("GroupCustomerLists");
                }
                // On an empty set, Count() returns 0, FirstOrDefault() returns null and First()
                // throws InvalidOperationException, following the usual LINQ rules.
                return _GroupCustomerLists;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GroupPurchaseCustomerProductList> GroupPurchaseCustomerProductLists
        {
            get
            {
                if ((_GroupPurchaseCustomerProductLists == null))
                {
                    _GroupPurchaseCustomerProductLists = base.CreateObjectSet<GroupPurchaseCustomerProductList>("GroupPurchaseCustomerProductLists");
                }
                return _GroupPurchaseCustomerProductLists;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ImageItem> ImageItems
        {
            get
            {
                if ((_ImageItems == null))
                {
                    // The literal is an entity set name, not a table name. The model's mapping
                    // decides which store table or view the set reads, so the literal can stay the
                    // same when only the store side changes.
                    _ImageItems = base.CreateObjectSet<ImageItem>("ImageItems");
                }
                return _ImageItems;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<InvalidateCacheInput> InvalidateCacheInputs
        {
            get
            {
                if ((_InvalidateCacheInputs == null))
                {
                    _InvalidateCacheInputs = base.CreateObjectSet<InvalidateCacheInput>("InvalidateCacheInputs");
                }
                return _InvalidateCacheInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<InvalidateCacheOutput> InvalidateCacheOutputs
        {
            get
            {
                if ((_InvalidateCacheOutputs == null))
                {
                    // A set's Context property returns the MilerelEntitiesOBNORA instance that
                    // created it, so code handed only a set can still reach SaveChanges and the
                    // state manager.
                    _InvalidateCacheOutputs = base.CreateObjectSet<InvalidateCacheOutput>("InvalidateCacheOutputs");
                }
                return _InvalidateCacheOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MarketingList> MarketingLists
        {
            get
            {
                if ((_MarketingLists == null))
                {
                    _MarketingLists = base.CreateObjectSet<MarketingList>("MarketingLists");
                }
                return _MarketingLists;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MarketingListDetail> MarketingListDetails
        {
            get
            {
                if ((_MarketingListDetails == null))
                {
                    // For entity classes built like Country and CouponDetail, whose setters skip
                    // equal values before calling ReportPropertyChanging, assigning an unchanged
                    // value to an entity read through a set leaves it Unchanged. Only setters that
                    // ran with a different value mark the entity Modified.
                    _MarketingListDetails = base.CreateObjectSet<MarketingListDetail>("MarketingListDetails");
                }
                return _MarketingListDetails;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MeetingProduct> MeetingProducts
        {
            get
            {
                if ((_MeetingProducts == null))
                {
                    _MeetingProducts = base.CreateObjectSet<MeetingProduct>("MeetingProducts");
                }
                return _MeetingProducts;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MeetingRates> MeetingRatess
        {
            get
            {
                if ((_MeetingRatess == null))
                {
                    // The doubled trailing s is part of the entity set name the model expects.
                    // Changing it here without changing the model breaks the lookup on first read.
                    _MeetingRatess = base.CreateObjectSet<MeetingRates>("MeetingRatess");
                }
                return _MeetingRatess;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MeetingRegistrationInput> MeetingRegistrationInputs
        {
            get
            {
                if ((_MeetingRegistrationInputs == null))
                {
                    // For entities whose key setter calls ReportPropertyChanging, as CountryCode
                    // and InternalKey do, changing the key of an entity tracked as Unchanged or
                    // Modified throws, because the state manager refuses key edits on tracked
                    // entities. A different key needs a new entity instead.
                    _MeetingRegistrationInputs = base.CreateObjectSet<MeetingRegistrationInput>("MeetingRegistrationInputs");
                }
                return _MeetingRegistrationInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MeetingRegistrationOutput> MeetingRegistrationOutputs
        {
            get
            {
                if ((_MeetingRegistrationOutputs == null))
                {
                    _MeetingRegistrationOutputs = base.CreateObjectSet<MeetingRegistrationOutput>("MeetingRegistrationOutputs");
                }
                return _MeetingRegistrationOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MeetingSessionDates> MeetingSessionDatess
        {
            get
            {
                if ((_MeetingSessionDatess == null))
                {
                    // The doubled trailing s here must match the model's entity set name exactly,
                    // as with the other doubled names.
                    _MeetingSessionDatess = base.CreateObjectSet<MeetingSessionDates>("MeetingSessionDatess");
                }
                return _MeetingSessionDatess;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MeetingSessionTracks> MeetingSessionTrackss
        {
            get
            {
                if ((_MeetingSessionTrackss == null))
                {
                    _MeetingSessionTrackss = base.CreateObjectSet<MeetingSessionTracks>("MeetingSessionTrackss");
                }
                return _MeetingSessionTrackss;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MembershipInfo> MembershipInfos
        {
            get
            {
                if ((_MembershipInfos == null))
                {
                    _MembershipInfos = base.CreateObjectSet<MembershipInfo>("MembershipInfos");
                }
                return _MembershipInfos;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileAddNewContactRecordOutput> MobileAddNewContactRecordOutputs
        {
            get
            {
                if ((_MobileAddNewContactRecordOutputs == null))
                {
                    // Each getter writes only its own field, so reading this property after other
                    // sets have been created leaves their cached instances unchanged.
                    _MobileAddNewContactRecordOutputs = base.CreateObjectSet<MobileAddNewContactRecordOutput>("MobileAddNewContactRecordOutputs");
                }
                return _MobileAddNewContactRecordOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileAddToCartInput> MobileAddToCartInputs
        {
            get
            {
                if ((_MobileAddToCartInputs == null))
                {
                    _MobileAddToCartInputs = base.CreateObjectSet<MobileAddToCartInput>("MobileAddToCartInputs");
                }
                return _MobileAddToCartInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileAddToCartOutput> MobileAddToCartOutputs
        {
            get
            {
                if ((_MobileAddToCartOutputs == null))
                {
                    _MobileAddToCartOutputs = base.CreateObjectSet<MobileAddToCartOutput>("MobileAddToCartOutputs");
                }
                return _MobileAddToCartOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileApplyPaymentAndSaveOrderInput> MobileApplyPaymentAndSaveOrderInputs
        {
            get
            {
                if ((_MobileApplyPaymentAndSaveOrderInputs == null))
                {
                    _MobileApplyPaymentAndSaveOrderInputs = base.CreateObjectSet<MobileApplyPaymentAndSaveOrderInput>("MobileApplyPaymentAndSaveOrderInputs");
                }
                return _MobileApplyPaymentAndSaveOrderInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileApplyPaymentAndSaveOrderOutput> MobileApplyPaymentAndSaveOrderOutputs
        {
            get
            {
                if ((_MobileApplyPaymentAndSaveOrderOutputs == null))
                {
                    // After a successful SaveChanges with default options, the context accepts all
                    // changes: Added and Modified entities become Unchanged, and Deleted entities
                    // are removed from tracking.
                    _MobileApplyPaymentAndSaveOrderOutputs = base.CreateObjectSet<MobileApplyPaymentAndSaveOrderOutput>("MobileApplyPaymentAndSaveOrderOutputs");
                }
                return _MobileApplyPaymentAndSaveOrderOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileBaseProfile> MobileBaseProfiles
        {
            get
            {
                if ((_MobileBaseProfiles == null))
                {
                    _MobileBaseProfiles = base.CreateObjectSet<MobileBaseProfile>("MobileBaseProfiles");
                }
                return _MobileBaseProfiles;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileCallSubject> MobileCallSubjects
        {
            get
            {
                if ((_MobileCallSubjects == null))
                {
                    _MobileCallSubjects = base.CreateObjectSet<MobileCallSubject>("MobileCallSubjects");
                }
                return _MobileCallSubjects;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileCallTopic> MobileCallTopics
        {
            get
            {
                if ((_MobileCallTopics == null))
                {
                    _MobileCallTopics = base.CreateObjectSet<MobileCallTopic>("MobileCallTopics");
                }
                return _MobileCallTopics;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileCallType> MobileCallTypes
        {
            get
            {
                if ((_MobileCallTypes == null))
                {
                    // Refresh on the context with RefreshMode.StoreWins re-reads tracked entities
                    // from this set's store rows and replaces their in-memory edits. ClientWins
                    // keeps the edits and marks them for the next save.
                    _MobileCallTypes = base.CreateObjectSet<MobileCallType>("MobileCallTypes");
                }
                return _MobileCallTypes;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileCommittee> MobileCommittees
        {
            get
            {
                if ((_MobileCommittees == null))
                {
                    _MobileCommittees = base.CreateObjectSet<MobileCommittee>("MobileCommittees");
                }
                return _MobileCommittees;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileCompanyContact> MobileCompanyContacts
        {
            get
            {
                if ((_MobileCompanyContacts == null))
                {
                    // Whether related objects of entities read from this set load on first access
                    // depends on the context's ContextOptions.LazyLoadingEnabled. With it off, a
                    // related collection such as Country.State stays empty until Load or Include
                    // is used.
                    _MobileCompanyContacts = base.CreateObjectSet<MobileCompanyContact>("MobileCompanyContacts");
                }
                return _MobileCompanyContacts;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileContactActivity> MobileContactActivities
        {
            get
            {
                if ((_MobileContactActivities == null))
                {
                    // This set name is not the type name plus s. The name string must follow the
                    // model's entity set, not the type name.
                    _MobileContactActivities = base.CreateObjectSet<MobileContactActivity>("MobileContactActivities");
                }
                return _MobileContactActivities;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileContactActivityDetail> MobileContactActivityDetails
        {
            get
            {
                if ((_MobileContactActivityDetails == null))
                {
                    _MobileContactActivityDetails = base.CreateObjectSet<MobileContactActivityDetail>("MobileContactActivityDetails");
                }
                return _MobileContactActivityDetails;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileCoords> MobileCoordss
        {
            get
            {
                if ((_MobileCoordss == null))
                {
                    // The doubled trailing s is part of the name string the model is matched
                    // against.
                    _MobileCoordss = base.CreateObjectSet<MobileCoords>("MobileCoordss");
                }
                return _MobileCoordss;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileDeleteAddressInput> MobileDeleteAddressInputs
        {
            get
            {
                if ((_MobileDeleteAddressInputs == null))
                {
                    _MobileDeleteAddressInputs = base.CreateObjectSet<MobileDeleteAddressInput>("MobileDeleteAddressInputs");
                }
                return _MobileDeleteAddressInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileDeleteCommunicationInput> MobileDeleteCommunicationInputs
        {
            get
            {
                if ((_MobileDeleteCommunicationInputs == null))
                {
                    _MobileDeleteCommunicationInputs = base.CreateObjectSet<MobileDeleteCommunicationInput>("MobileDeleteCommunicationInputs");
                }
                return _MobileDeleteCommunicationInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileDirectoryResults> MobileDirectoryResultss
        {
            get
            {
                if ((_MobileDirectoryResultss == null))
                {
                    // The doubled trailing s must stay in step with the model's entity set name.
                    _MobileDirectoryResultss = base.CreateObjectSet<MobileDirectoryResults>("MobileDirectoryResultss");
                }
                return _MobileDirectoryResultss;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileEventFormat> MobileEventFormats
        {
            get
            {
                if ((_MobileEventFormats == null))
                {
                    _MobileEventFormats = base.CreateObjectSet<MobileEventFormat>("MobileEventFormats");
                }
                return _MobileEventFormats;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileExhibitorListing> MobileExhibitorListings
        {
            get
            {
                if ((_MobileExhibitorListings == null))
                {
                    _MobileExhibitorListings = base.CreateObjectSet<MobileExhibitorListing>("MobileExhibitorListings");
                }
                return _MobileExhibitorListings;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileFloorPlan> MobileFloorPlans
        {
            get
            {
                if ((_MobileFloorPlans == null))
                {
                    _MobileFloorPlans = base.CreateObjectSet<MobileFloorPlan>("MobileFloorPlans");
                }
                return _MobileFloorPlans;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileFullProfile> MobileFullProfiles
        {
            get
            {
                if ((_MobileFullProfiles == null))
                {
                    // GetObjectByKey on the context returns the tracked object for an EntityKey or
                    // queries the store for it, and TryGetObjectByKey returns false instead of
                    // throwing when nothing matches. The key's qualified set name must use the
                    // same set name as the literal here.
                    _MobileFullProfiles = base.CreateObjectSet<MobileFullProfile>("MobileFullProfiles");
                }
                return _MobileFullProfiles;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetAutheBusinessURLInput> MobileGetAutheBusinessURLInputs
        {
            get
            {
                if ((_MobileGetAutheBusinessURLInputs == null))
                {
                    _MobileGetAutheBusinessURLInputs = base.CreateObjectSet<MobileGetAutheBusinessURLInput>("MobileGetAutheBusinessURLInputs");
                }
                return _MobileGetAutheBusinessURLInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetAutheBusinessURLOutput> MobileGetAutheBusinessURLOutputs
        {
            get
            {
                if ((_MobileGetAutheBusinessURLOutputs == null))
                {
                    // CreateObject on a set returns a new instance of its entity type without
                    // adding it. The instance still has to go through AddObject before SaveChanges
                    // will insert it.
                    _MobileGetAutheBusinessURLOutputs = base.CreateObjectSet<MobileGetAutheBusinessURLOutput>("MobileGetAutheBusinessURLOutputs");
                }
                return _MobileGetAutheBusinessURLOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetContactItemDetailInput> MobileGetContactItemDetailInputs
        {
            get
            {
                if ((_MobileGetContactItemDetailInputs == null))
                {
                    _MobileGetContactItemDetailInputs = base.CreateObjectSet<MobileGetContactItemDetailInput>("MobileGetContactItemDetailInputs");
                }
                return _MobileGetContactItemDetailInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetContactItemDetailOutput> MobileGetContactItemDetailOutputs
        {
            get
            {
                if ((_MobileGetContactItemDetailOutputs == null))
                {
                    _MobileGetContactItemDetailOutputs = base.CreateObjectSet<MobileGetContactItemDetailOutput>("MobileGetContactItemDetailOutputs");
                }
                return _MobileGetContactItemDetailOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetContactListingInput> MobileGetContactListingInputs
        {
            get
            {
                if ((_MobileGetContactListingInputs == null))
                {
                    // ObjectStateManager.GetObjectStateEntries(EntityState.Modified) lists the
                    // entities, from any of these sets, that the next SaveChanges will update.
                    _MobileGetContactListingInputs = base.CreateObjectSet<MobileGetContactListingInput>("MobileGetContactListingInputs");
                }
                return _MobileGetContactListingInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetContactListingOutput> MobileGetContactListingOutputs
        {
            get
            {
                if ((_MobileGetContactListingOutputs == null))
                {
                    _MobileGetContactListingOutputs = base.CreateObjectSet<MobileGetContactListingOutput>("MobileGetContactListingOutputs");
                }
                return _MobileGetContactListingOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetCustomerPreferencesInput> MobileGetCustomerPreferencesInputs
        {
            get
            {
                if ((_MobileGetCustomerPreferencesInputs == null))
                {
                    _MobileGetCustomerPreferencesInputs = base.CreateObjectSet<MobileGetCustomerPreferencesInput>("MobileGetCustomerPreferencesInputs");
                }
                return _MobileGetCustomerPreferencesInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetCustomerPreferencesOutput> MobileGetCustomerPreferencesOutputs
        {
            get
            {
                if ((_MobileGetCustomerPreferencesOutputs == null))
                {
                    _MobileGetCustomerPreferencesOutputs = base.CreateObjectSet<MobileGetCustomerPreferencesOutput>("MobileGetCustomerPreferencesOutputs");
                }
                return _MobileGetCustomerPreferencesOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetCustomerPreferencesOutputList> MobileGetCustomerPreferencesOutputLists
        {
            get
            {
                if ((_MobileGetCustomerPreferencesOutputLists == null))
                {
                    // A fresh context starts with all these fields null. Sets that are never read
                    // are never created.
                    _MobileGetCustomerPreferencesOutputLists = base.CreateObjectSet<MobileGetCustomerPreferencesOutputList>("MobileGetCustomerPreferencesOutputLists");
                }
                return _MobileGetCustomerPreferencesOutputLists;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetDirectoryListingInput> MobileGetDirectoryListingInputs
        {
            get
            {
                if ((_MobileGetDirectoryListingInputs == null))
                {
                    _MobileGetDirectoryListingInputs = base.CreateObjectSet<MobileGetDirectoryListingInput>("MobileGetDirectoryListingInputs");
                }
                return _MobileGetDirectoryListingInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<MobileGetDirectoryListingOutput> MobileGetDirectoryListingOutputs
        {
            get
            {
                if ((_MobileGetDirectoryListingOutputs == null))
                {
                    // The set holds no entities of its own. Tracked objects live in the context's
                    // ObjectStateManager and are reached through queries on the set or through the
                    // state entries.
                    _MobileGetDirectoryListingOutputs = base.CreateObjectSet<MobileGetDirectoryListingOutput>("MobileGetDirectoryListingOutputs");
                }
                // The same cached instance is returned on each read, as in every getter above.
                return _MobileGetDirectoryListingOutputs;
            }
        }

        #endregion
    }

    #endregion

}

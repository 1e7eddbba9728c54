/*
 * Gives the MilerelEntitiesOBNORA object context one ObjectSet property per entity set, each built
 * lazily with ObjectContext.CreateObjectSet from the entity set name written as a string literal,
 * then cached in a backing field. The first read of a property creates the set and stores it.
 * Later reads on the same context return that same instance, so settings made on it, such as
 * MergeOption, last for the context's lifetime. Creating a set sends no query to the database;
 * LINQ built over it runs only when enumerated or executed. Entities added or attached through a
 * set are tracked by this context and saved by its SaveChanges.
 */
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;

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
        public ObjectSet<CreateWebRequestEmailOutput> CreateWebRequestEmailOutputs
        {
            // The property is read-only, so callers get the cached set but cannot replace it;
            // every query on this context starts from the one instance held in the backing field.
            get
            {
                if ((_CreateWebRequestEmailOutputs == null))
                {
                    // The literal is looked up in the context's default container. If no entity
                    // set has that name, CreateObjectSet throws InvalidOperationException here, on
                    // the first read, not when the context is constructed.
                    _CreateWebRequestEmailOutputs = base.CreateObjectSet<CreateWebRequestEmailOutput>("CreateWebRequestEmailOutputs");
                }
                return _CreateWebRequestEmailOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CrtCusCertificationInfo> CrtCusCertificationInfos
        {
            get
            {
                // The backing field starts null and nothing here resets it, so this creation
                // branch runs once for each context instance, as long as the first call succeeds.
                if ((_CrtCusCertificationInfos == null))
                {
                    _CrtCusCertificationInfos = base.CreateObjectSet<CrtCusCertificationInfo>("CrtCusCertificationInfos");
                }
                return _CrtCusCertificationInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CrtCusRequirementDetailInfo> CrtCusRequirementDetailInfos
        {
            get
            {
                if ((_CrtCusRequirementDetailInfos == null))
                {
                    // The generic argument must match the element type of the named set. If the
                    // set "CrtCusRequirementDetailInfos" holds some type other than
                    // CrtCusRequirementDetailInfo, this call throws instead of returning a set.
                    _CrtCusRequirementDetailInfos = base.CreateObjectSet<CrtCusRequirementDetailInfo>("CrtCusRequirementDetailInfos");
                }
                return _CrtCusRequirementDetailInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CrtCusRequirementInfo> CrtCusRequirementInfos
        {
            get
            {
                if ((_CrtCusRequirementInfos == null))
                {
                    _CrtCusRequirementInfos = base.CreateObjectSet<CrtCusRequirementInfo>("CrtCusRequirementInfos");
                }
                // Returning the stored field means repeated reads give the identical object: for
                // one context, CrtCusRequirementInfos == CrtCusRequirementInfos is true.
                return _CrtCusRequirementInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusActivity> CusActivities
        {
            get
            {
                // Trace: on the first read the field is null, so the set named "CusActivities" is
                // created, stored and returned. On the second read the field is non-null, so
                // control goes straight to the return with no further CreateObjectSet call.
                if ((_CusActivities == null))
                {
                    _CusActivities = base.CreateObjectSet<CusActivity>("CusActivities");
                }
                return _CusActivities;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusActivityLookup> CusActivityLookups
        {
            // This getter never touches the database. A query such as
            // CusActivityLookups.Where(...) reaches the store only when it is enumerated or
            // executed.
            get
            {
                if ((_CusActivityLookups == null))
                {
                    _CusActivityLookups = base.CreateObjectSet<CusActivityLookup>("CusActivityLookups");
                }
                return _CusActivityLookups;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusAddressInfo> CusAddressInfos
        {
            get
            {
                if ((_CusAddressInfos == null))
                {
                    // Renaming the property leaves this string, and so the binding, unchanged.
                    // Editing the string changes which entity set is bound, so it must keep
                    // matching the set name in the model.
                    _CusAddressInfos = base.CreateObjectSet<CusAddressInfo>("CusAddressInfos");
                }
                return _CusAddressInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusAlias> CusAliass
        {
            get
            {
                if ((_CusAliass == null))
                {
                    // "CusAliass" is looked up exactly as written. Changing it to a more usual
                    // plural would point CreateObjectSet at a different name, which may not exist,
                    // and the call would then throw.
                    _CusAliass = base.CreateObjectSet<CusAlias>("CusAliass");
                }
                return _CusAliass;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusBalanceInfo> CusBalanceInfos
        {
            // The check and the assignment run without a lock. An ObjectContext is meant for one
            // thread at a time, and this lazy creation relies on that.
            get
            {
                if ((_CusBalanceInfos == null))
                {
                    _CusBalanceInfos = base.CreateObjectSet<CusBalanceInfo>("CusBalanceInfos");
                }
                return _CusBalanceInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusBasisHistory> CusBasisHistories
        {
            get
            {
                if ((_CusBasisHistories == null))
                {
                    // Only the set object is cached, never results. Each enumeration of a query
                    // built on CusBasisHistories runs a fresh store query.
                    _CusBasisHistories = base.CreateObjectSet<CusBasisHistory>("CusBasisHistories");
                }
                return _CusBasisHistories;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusBiography> CusBiographies
        {
            get
            {
                if ((_CusBiographies == null))
                {
                    _CusBiographies = base.CreateObjectSet<CusBiography>("CusBiographies");
                }
                // Entities materialized through this set follow its MergeOption, which is
                // AppendOnly unless changed. Re-querying a row already tracked returns the tracked
                // object with its local edits kept, rather than overwriting them.
                return _CusBiographies;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusCommunication> CusCommunications
        {
            get
            {
                // Because the set is cached, a MergeOption assigned once on CusCommunications
                // stays in force for every later read of this property on the same context.
                if ((_CusCommunications == null))
                {
                    _CusCommunications = base.CreateObjectSet<CusCommunication>("CusCommunications");
                }
                return _CusCommunications;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusCommunicationEmergencyContact> CusCommunicationEmergencyContacts
        {
            get
            {
                if ((_CusCommunicationEmergencyContacts == null))
                {
                    // The set is bound to this context, so an object passed to its AddObject
                    // enters this context's ObjectStateManager as Added and is inserted when this
                    // context's SaveChanges runs.
                    _CusCommunicationEmergencyContacts = base.CreateObjectSet<CusCommunicationEmergencyContact>("CusCommunicationEmergencyContacts");
                }
                return _CusCommunicationEmergencyContacts;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusCommunicationInput> CusCommunicationInputs
        {
            // Each new MilerelEntitiesOBNORA instance starts with an empty backing field, so this
            // property never shares sets, or the entities they track, between two contexts.
            get
            {
                if ((_CusCommunicationInputs == null))
                {
                    _CusCommunicationInputs = base.CreateObjectSet<CusCommunicationInput>("CusCommunicationInputs");
                }
                return _CusCommunicationInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusCommunicationLookup> CusCommunicationLookups
        {
            get
            {
                // If CreateObjectSet throws, the assignment never happens and the field stays
                // null. The next read tries the creation again, and throws again while the name
                // still does not resolve.
                if ((_CusCommunicationLookups == null))
                {
                    _CusCommunicationLookups = base.CreateObjectSet<CusCommunicationLookup>("CusCommunicationLookups");
                }
                return _CusCommunicationLookups;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusCommunicationMethodInfo> CusCommunicationMethodInfos
        {
            get
            {
                if ((_CusCommunicationMethodInfos == null))
                {
                    // An unqualified name like this one is resolved in the container named by the
                    // context's DefaultContainerName, so the result depends on the container this
                    // context was built for.
                    _CusCommunicationMethodInfos = base.CreateObjectSet<CusCommunicationMethodInfo>("CusCommunicationMethodInfos");
                }
                return _CusCommunicationMethodInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusCommunicationPreference> CusCommunicationPreferences
        {
            get
            {
                if ((_CusCommunicationPreferences == null))
                {
                    _CusCommunicationPreferences = base.CreateObjectSet<CusCommunicationPreference>("CusCommunicationPreferences");
                }
                // The returned set is an IQueryable, so operators such as Where, OrderBy and
                // Select applied to it compose into a single store query instead of running in
                // memory.
                return _CusCommunicationPreferences;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusDemographicList> CusDemographicLists
        {
            // Disposing the context does not clear the cached field. A query run through the
            // returned set after disposal fails, because the set still belongs to the disposed
            // context.
            get
            {
                if ((_CusDemographicLists == null))
                {
                    _CusDemographicLists = base.CreateObjectSet<CusDemographicList>("CusDemographicLists");
                }
                return _CusDemographicLists;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusEducation> CusEducations
        {
            get
            {
                if ((_CusEducations == null))
                {
                    // AddObject on this set puts a CusEducation into this context in the Added
                    // state. The row is written only when SaveChanges runs.
                    _CusEducations = base.CreateObjectSet<CusEducation>("CusEducations");
                }
                return _CusEducations;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusEmergencyContact> CusEmergencyContacts
        {
            get
            {
                // Once the field holds a set it never returns to null here, so this test is true
                // only until the first successful read on a given context.
                if ((_CusEmergencyContacts == null))
                {
                    _CusEmergencyContacts = base.CreateObjectSet<CusEmergencyContact>("CusEmergencyContacts");
                }
                return _CusEmergencyContacts;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusInvolvementInfo> CusInvolvementInfos
        {
            // After the first read, this property costs only a null comparison and a field load.
            get
            {
                if ((_CusInvolvementInfos == null))
                {
                    _CusInvolvementInfos = base.CreateObjectSet<CusInvolvementInfo>("CusInvolvementInfos");
                }
                return _CusInvolvementInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusInvolvementInfoInput> CusInvolvementInfoInputs
        {
            get
            {
                if ((_CusInvolvementInfoInputs == null))
                {
                    // The literal must name the set that holds CusInvolvementInfoInput. Pasting
                    // the neighbouring "CusInvolvementInfos" here by mistake would fail the
                    // element-type check when this line runs.
                    _CusInvolvementInfoInputs = base.CreateObjectSet<CusInvolvementInfoInput>("CusInvolvementInfoInputs");
                }
                return _CusInvolvementInfoInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusInvolvements> CusInvolvementss
        {
            get
            {
                if ((_CusInvolvementss == null))
                {
                    // The doubled s in "CusInvolvementss" is part of the name used for the lookup.
                    // The element type is CusInvolvements, and both must refer to the same set.
                    _CusInvolvementss = base.CreateObjectSet<CusInvolvements>("CusInvolvementss");
                }
                return _CusInvolvementss;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusMeetingInfo> CusMeetingInfos
        {
            get
            {
                if ((_CusMeetingInfos == null))
                {
                    _CusMeetingInfos = base.CreateObjectSet<CusMeetingInfo>("CusMeetingInfos");
                }
                // A caller that keeps the returned reference goes on using the same set even after
                // reading the property again, because no later read replaces it.
                return _CusMeetingInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusNameDemographic> CusNameDemographics
        {
            // Attach on this set starts tracking an existing CusNameDemographic as Unchanged. The
            // set and this context share one ObjectStateManager, so the context sees the attached
            // object too.
            get
            {
                if ((_CusNameDemographics == null))
                {
                    _CusNameDemographics = base.CreateObjectSet<CusNameDemographic>("CusNameDemographics");
                }
                return _CusNameDemographics;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusOptInOption> CusOptInOptions
        {
            get
            {
                if ((_CusOptInOptions == null))
                {
                    // The property name and the literal happen to agree here, but only the literal
                    // decides which set CreateObjectSet returns.
                    _CusOptInOptions = base.CreateObjectSet<CusOptInOption>("CusOptInOptions");
                }
                return _CusOptInOptions;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusProspect> CusProspects
        {
            get
            {
                // The assignment must come before the return; if it did not, the very first read
                // would hand null to the caller.
                if ((_CusProspects == null))
                {
                    _CusProspects = base.CreateObjectSet<CusProspect>("CusProspects");
                }
                return _CusProspects;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusRelatedDocument> CusRelatedDocuments
        {
            get
            {
                if ((_CusRelatedDocuments == null))
                {
                    // DeleteObject on this set marks a tracked CusRelatedDocument as Deleted. The
                    // row is removed only by a later SaveChanges on this context.
                    _CusRelatedDocuments = base.CreateObjectSet<CusRelatedDocument>("CusRelatedDocuments");
                }
                return _CusRelatedDocuments;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusRelationship> CusRelationships
        {
            // Include(path) called on the returned set yields a new query. It does not change the
            // cached set, so later reads of CusRelationships carry no include paths.
            get
            {
                if ((_CusRelationships == null))
                {
                    _CusRelationships = base.CreateObjectSet<CusRelationship>("CusRelationships");
                }
                return _CusRelationships;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusSegmentControl> CusSegmentControls
        {
            get
            {
                if ((_CusSegmentControls == null))
                {
                    _CusSegmentControls = base.CreateObjectSet<CusSegmentControl>("CusSegmentControls");
                }
                // The caller gets the stored reference itself, so any change made to the set
                // object is seen by every later reader of CusSegmentControls on this context.
                return _CusSegmentControls;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusSegmentMember> CusSegmentMembers
        {
            get
            {
                if ((_CusSegmentMembers == null))
                {
                    // An empty table is not an error. The set is still created, and queries over
                    // it simply yield no CusSegmentMember items.
                    _CusSegmentMembers = base.CreateObjectSet<CusSegmentMember>("CusSegmentMembers");
                }
                return _CusSegmentMembers;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusSpecialNeed> CusSpecialNeeds
        {
            // Reading this property only to fill the cache has no effect beyond setting the
            // backing field, and it issues no SQL.
            get
            {
                if ((_CusSpecialNeeds == null))
                {
                    _CusSpecialNeeds = base.CreateObjectSet<CusSpecialNeed>("CusSpecialNeeds");
                }
                return _CusSpecialNeeds;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusSpecialty> CusSpecialties
        {
            get
            {
                if ((_CusSpecialties == null))
                {
                    // The property and the literal use the plural CusSpecialties, while the
                    // element type stays the singular CusSpecialty; the literal is what the lookup
                    // uses.
                    _CusSpecialties = base.CreateObjectSet<CusSpecialty>("CusSpecialties");
                }
                return _CusSpecialties;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusSubscriptionInfo> CusSubscriptionInfos
        {
            get
            {
                // The test is a plain reference comparison with null. It never looks at the set's
                // contents or at whether the underlying table has rows.
                if ((_CusSubscriptionInfos == null))
                {
                    _CusSubscriptionInfos = base.CreateObjectSet<CusSubscriptionInfo>("CusSubscriptionInfos");
                }
                return _CusSubscriptionInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerAddressDetailStructure> CustomerAddressDetailStructures
        {
            // CreateObject on the returned set builds a new CustomerAddressDetailStructure, but
            // the object is not tracked until it is passed to AddObject or Attach.
            get
            {
                if ((_CustomerAddressDetailStructures == null))
                {
                    _CustomerAddressDetailStructures = base.CreateObjectSet<CustomerAddressDetailStructure>("CustomerAddressDetailStructures");
                }
                return _CustomerAddressDetailStructures;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerAddressesInput> CustomerAddressesInputs
        {
            get
            {
                if ((_CustomerAddressesInputs == null))
                {
                    // The compiler cannot check this string against CustomerAddressesInput. A
                    // mismatch between the two shows up only at run time, on the first read of the
                    // property.
                    _CustomerAddressesInputs = base.CreateObjectSet<CustomerAddressesInput>("CustomerAddressesInputs");
                }
                return _CustomerAddressesInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerAddressStructure> CustomerAddressStructures
        {
            get
            {
                if ((_CustomerAddressStructures == null))
                {
                    _CustomerAddressStructures = base.CreateObjectSet<CustomerAddressStructure>("CustomerAddressStructures");
                }
                // A query that matches no rows returns an empty sequence. Single on it throws
                // InvalidOperationException, while FirstOrDefault returns null.
                return _CustomerAddressStructures;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerCreditCard> CustomerCreditCards
        {
            get
            {
                // A lazy check per property means reading CustomerCreditCards creates only this
                // set; none of the other sets are touched until they are read themselves.
                if ((_CustomerCreditCards == null))
                {
                    _CustomerCreditCards = base.CreateObjectSet<CustomerCreditCard>("CustomerCreditCards");
                }
                return _CustomerCreditCards;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerCreditCardInput> CustomerCreditCardInputs
        {
            get
            {
                if ((_CustomerCreditCardInputs == null))
                {
                    // The EntitySet metadata of the set created here names the set that was
                    // resolved, so its Name equals "CustomerCreditCardInputs".
                    _CustomerCreditCardInputs = base.CreateObjectSet<CustomerCreditCardInput>("CustomerCreditCardInputs");
                }
                return _CustomerCreditCardInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerCreditCardOutput> CustomerCreditCardOutputs
        {
            get
            {
                if ((_CustomerCreditCardOutputs == null))
                {
                    _CustomerCreditCardOutputs = base.CreateObjectSet<CustomerCreditCardOutput>("CustomerCreditCardOutputs");
                }
                // Count() on the returned set runs a COUNT query in the store rather than loading
                // the CustomerCreditCardOutput entities.
                return _CustomerCreditCardOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerInfo> CustomerInfos
        {
            get
            {
                // After the first read this branch is skipped for good, so changing the literal
                // below has no effect on a context that has already created the set.
                if ((_CustomerInfos == null))
                {
                    _CustomerInfos = base.CreateObjectSet<CustomerInfo>("CustomerInfos");
                }
                return _CustomerInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerInfo540> CustomerInfo540s
        {
            get
            {
                if ((_CustomerInfo540s == null))
                {
                    // The digits are part of the set name. "CustomerInfo540s" is looked up exactly
                    // as written, and CustomerInfo540 is the matching element type.
                    _CustomerInfo540s = base.CreateObjectSet<CustomerInfo540>("CustomerInfo540s");
                }
                return _CustomerInfo540s;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerInfoLookUpEntityInput> CustomerInfoLookUpEntityInputs
        {
            get
            {
                // For a new context this check is true, so the first caller pays for the metadata
                // lookup; callers after that pay nothing.
                if ((_CustomerInfoLookUpEntityInputs == null))
                {
                    _CustomerInfoLookUpEntityInputs = base.CreateObjectSet<CustomerInfoLookUpEntityInput>("CustomerInfoLookUpEntityInputs");
                }
                return _CustomerInfoLookUpEntityInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerInfoLookUpEntityOutput> CustomerInfoLookUpEntityOutputs
        {
            get
            {
                if ((_CustomerInfoLookUpEntityOutputs == null))
                {
                    // The set is created from the model metadata alone, so a wrong connection
                    // string is not detected here; it surfaces when a query on the set first runs.
                    _CustomerInfoLookUpEntityOutputs = base.CreateObjectSet<CustomerInfoLookUpEntityOutput>("CustomerInfoLookUpEntityOutputs");
                }
                return _CustomerInfoLookUpEntityOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerMeetingAgenda> CustomerMeetingAgendas
        {
            // Operators placed after AsEnumerable() on a query from this set run in memory on rows
            // already fetched, not in the store.
            get
            {
                if ((_CustomerMeetingAgendas == null))
                {
                    _CustomerMeetingAgendas = base.CreateObjectSet<CustomerMeetingAgenda>("CustomerMeetingAgendas");
                }
                return _CustomerMeetingAgendas;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerNominationItem> CustomerNominationItems
        {
            get
            {
                if ((_CustomerNominationItems == null))
                {
                    // CustomerNominationItem must be the entity type mapped to
                    // "CustomerNominationItems"; a type mapped to a different set makes this line
                    // throw.
                    _CustomerNominationItems = base.CreateObjectSet<CustomerNominationItem>("CustomerNominationItems");
                }
                return _CustomerNominationItems;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerOrderBatchCreditCardView> CustomerOrderBatchCreditCardViews
        {
            get
            {
                if ((_CustomerOrderBatchCreditCardViews == null))
                {
                    _CustomerOrderBatchCreditCardViews = base.CreateObjectSet<CustomerOrderBatchCreditCardView>("CustomerOrderBatchCreditCardViews");
                }
                // A query executed with Execute(MergeOption.NoTracking) on this set returns
                // objects the context does not track, so SaveChanges ignores any changes made to
                // them.
                return _CustomerOrderBatchCreditCardViews;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerOrderCreditCardView> CustomerOrderCreditCardViews
        {
            get
            {
                // Two queries through this set that return the same key give back one object
                // instance under AppendOnly, because the context resolves identity by key.
                if ((_CustomerOrderCreditCardViews == null))
                {
                    _CustomerOrderCreditCardViews = base.CreateObjectSet<CustomerOrderCreditCardView>("CustomerOrderCreditCardViews");
                }
                return _CustomerOrderCreditCardViews;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerPhoneStructure> CustomerPhoneStructures
        {
            // Reads of this property before and after SaveChanges return the same set; saving
            // changes entity states, not the sets themselves.
            get
            {
                if ((_CustomerPhoneStructures == null))
                {
                    _CustomerPhoneStructures = base.CreateObjectSet<CustomerPhoneStructure>("CustomerPhoneStructures");
                }
                return _CustomerPhoneStructures;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerPrimaryAddress> CustomerPrimaryAddresss
        {
            get
            {
                if ((_CustomerPrimaryAddresss == null))
                {
                    // "CustomerPrimaryAddresss" has three trailing s characters, and the lookup
                    // needs that exact string, with CustomerPrimaryAddress as its element type.
                    _CustomerPrimaryAddresss = base.CreateObjectSet<CustomerPrimaryAddress>("CustomerPrimaryAddresss");
                }
                return _CustomerPrimaryAddresss;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerPrimaryAddressesInput> CustomerPrimaryAddressesInputs
        {
            get
            {
                if ((_CustomerPrimaryAddressesInputs == null))
                {
                    // The literal must be the exact set name; a missing character, such as
                    // dropping the final s from "CustomerPrimaryAddressesInputs", makes
                    // CreateObjectSet throw on the first read.
                    _CustomerPrimaryAddressesInputs = base.CreateObjectSet<CustomerPrimaryAddressesInput>("CustomerPrimaryAddressesInputs");
                }
                return _CustomerPrimaryAddressesInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerPrimaryAddressesOutput> CustomerPrimaryAddressesOutputs
        {
            get
            {
                if ((_CustomerPrimaryAddressesOutputs == null))
                {
                    _CustomerPrimaryAddressesOutputs = base.CreateObjectSet<CustomerPrimaryAddressesOutput>("CustomerPrimaryAddressesOutputs");
                }
                // ToTraceString on a query built from this set shows the store command it would
                // run, without running it.
                return _CustomerPrimaryAddressesOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerRelationshipCode> CustomerRelationshipCodes
        {
            get
            {
                // The field is private to the context, so this getter is the single path through
                // which the CustomerRelationshipCodes set is created.
                if ((_CustomerRelationshipCodes == null))
                {
                    _CustomerRelationshipCodes = base.CreateObjectSet<CustomerRelationshipCode>("CustomerRelationshipCodes");
                }
                return _CustomerRelationshipCodes;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CustomerReviewItem> CustomerReviewItems
        {
            get
            {
                if ((_CustomerReviewItems == null))
                {
                    // Calling Detach on this set stops tracking a CustomerReviewItem, and later
                    // SaveChanges calls leave that object's row untouched.
                    _CustomerReviewItems = base.CreateObjectSet<CustomerReviewItem>("CustomerReviewItems");
                }
                return _CustomerReviewItems;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<CusTranscript> CusTranscripts
        {
            // Only the name prefix of CusTranscripts differs from the Customer... sets above; the
            // lookup works on the literal and takes no account of naming conventions.
            get
            {
                if ((_CusTranscripts == null))
                {
                    _CusTranscripts = base.CreateObjectSet<CusTranscript>("CusTranscripts");
                }
                return _CusTranscripts;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DailyProductList> DailyProductLists
        {
            get
            {
                if ((_DailyProductLists == null))
                {
                    // CreateObjectSet resolves the entity type and the set together, so a type
                    // such as DailyProductList that is missing from the loaded metadata makes this
                    // line throw.
                    _DailyProductLists = base.CreateObjectSet<DailyProductList>("DailyProductLists");
                }
                return _DailyProductLists;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DcdDownloadLog> DcdDownloadLogs
        {
            get
            {
                if ((_DcdDownloadLogs == null))
                {
                    _DcdDownloadLogs = base.CreateObjectSet<DcdDownloadLog>("DcdDownloadLogs");
                }
                // The set comes back ready for querying; no enumeration happens here, so the table
                // may be empty or large without affecting this getter.
                return _DcdDownloadLogs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DcdFileInfo> DcdFileInfos
        {
            get
            {
                // Once non-null, the field is returned unchanged for the life of the context, even
                // if the model metadata were reloaded in another context.
                if ((_DcdFileInfos == null))
                {
                    _DcdFileInfos = base.CreateObjectSet<DcdFileInfo>("DcdFileInfos");
                }
                return _DcdFileInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteCusImageInput> DeleteCusImageInputs
        {
            get
            {
                if ((_DeleteCusImageInputs == null))
                {
                    // Each distinct literal yields its own set. DeleteCusImageInputs and
                    // DeleteCusImageOutputs below are separate objects with separate element
                    // types.
                    _DeleteCusImageInputs = base.CreateObjectSet<DeleteCusImageInput>("DeleteCusImageInputs");
                }
                return _DeleteCusImageInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteCusImageOutput> DeleteCusImageOutputs
        {
            get
            {
                if ((_DeleteCusImageOutputs == null))
                {
                    _DeleteCusImageOutputs = base.CreateObjectSet<DeleteCusImageOutput>("DeleteCusImageOutputs");
                }
                // The stored set is handed back directly, with no wrapping, so callers can use
                // every ObjectSet member on it.
                return _DeleteCusImageOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteCusRelatedDocumentInput> DeleteCusRelatedDocumentInputs
        {
            get
            {
                // The null check is the only guard. Beyond what CreateObjectSet itself enforces,
                // the getter does not validate the set name or the type.
                if ((_DeleteCusRelatedDocumentInputs == null))
                {
                    _DeleteCusRelatedDocumentInputs = base.CreateObjectSet<DeleteCusRelatedDocumentInput>("DeleteCusRelatedDocumentInputs");
                }
                return _DeleteCusRelatedDocumentInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteCusRelatedDocumentOutput> DeleteCusRelatedDocumentOutputs
        {
            get
            {
                if ((_DeleteCusRelatedDocumentOutputs == null))
                {
                    // DeleteCusRelatedDocumentOutput must be exactly the element type the model
                    // gives this set, or the call fails at run time.
                    _DeleteCusRelatedDocumentOutputs = base.CreateObjectSet<DeleteCusRelatedDocumentOutput>("DeleteCusRelatedDocumentOutputs");
                }
                return _DeleteCusRelatedDocumentOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteCustomerCreditCardInput> DeleteCustomerCreditCardInputs
        {
            // The property exposes the set for both querying and changes, through AddObject,
            // Attach and DeleteObject, all tracked by this context.
            get
            {
                if ((_DeleteCustomerCreditCardInputs == null))
                {
                    _DeleteCustomerCreditCardInputs = base.CreateObjectSet<DeleteCustomerCreditCardInput>("DeleteCustomerCreditCardInputs");
                }
                return _DeleteCustomerCreditCardInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteNominationAttachmentInput> DeleteNominationAttachmentInputs
        {
            get
            {
                if ((_DeleteNominationAttachmentInputs == null))
                {
                    // Had the literal named another set, such as "DeleteNominationInputs", the
                    // element-type check would fail as soon as this line ran.
                    _DeleteNominationAttachmentInputs = base.CreateObjectSet<DeleteNominationAttachmentInput>("DeleteNominationAttachmentInputs");
                }
                return _DeleteNominationAttachmentInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteNominationInput> DeleteNominationInputs
        {
            get
            {
                if ((_DeleteNominationInputs == null))
                {
                    _DeleteNominationInputs = base.CreateObjectSet<DeleteNominationInput>("DeleteNominationInputs");
                }
                // The cached set keeps a reference to this context, so holding the set keeps the
                // whole context, and everything it tracks, reachable.
                return _DeleteNominationInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteWebShoppingCartItemInput> DeleteWebShoppingCartItemInputs
        {
            get
            {
                // The singular "DeleteWebShoppingCartItemInputs" and the plural-item
                // "DeleteWebShoppingCartItemsInputs" below are separate names, each bound only by
                // its own literal.
                if ((_DeleteWebShoppingCartItemInputs == null))
                {
                    _DeleteWebShoppingCartItemInputs = base.CreateObjectSet<DeleteWebShoppingCartItemInput>("DeleteWebShoppingCartItemInputs");
                }
                return _DeleteWebShoppingCartItemInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteWebShoppingCartItemsInput> DeleteWebShoppingCartItemsInputs
        {
            get
            {
                if ((_DeleteWebShoppingCartItemsInputs == null))
                {
                    // The literal differs from the previous one only by the s after Item, so
                    // mixing up the two would bind the wrong set or fail the type check.
                    _DeleteWebShoppingCartItemsInputs = base.CreateObjectSet<DeleteWebShoppingCartItemsInput>("DeleteWebShoppingCartItemsInputs");
                }
                return _DeleteWebShoppingCartItemsInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DeleteWebShoppingCartItemsOutput> DeleteWebShoppingCartItemsOutputs
        {
            get
            {
                if ((_DeleteWebShoppingCartItemsOutputs == null))
                {
                    _DeleteWebShoppingCartItemsOutputs = base.CreateObjectSet<DeleteWebShoppingCartItemsOutput>("DeleteWebShoppingCartItemsOutputs");
                }
                // Repeated reads cost nothing extra because the stored instance is returned as it
                // is.
                return _DeleteWebShoppingCartItemsOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DonationHistoryOrderDetail> DonationHistoryOrderDetails
        {
            // Queries through DonationHistoryOrderDetails see the store's contents at the moment
            // they run, merged with whatever this context already tracks.
            get
            {
                if ((_DonationHistoryOrderDetails == null))
                {
                    _DonationHistoryOrderDetails = base.CreateObjectSet<DonationHistoryOrderDetail>("DonationHistoryOrderDetails");
                }
                return _DonationHistoryOrderDetails;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DonationOrderSummaryOutput> DonationOrderSummaryOutputs
        {
            get
            {
                if ((_DonationOrderSummaryOutputs == null))
                {
                    // This line runs only on the first read; its exceptions therefore appear on
                    // the first access and again on any retry after a failure.
                    _DonationOrderSummaryOutputs = base.CreateObjectSet<DonationOrderSummaryOutput>("DonationOrderSummaryOutputs");
                }
                return _DonationOrderSummaryOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DonationsListingItem> DonationsListingItems
        {
            get
            {
                if ((_DonationsListingItems == null))
                {
                    // Element type DonationsListingItem and set "DonationsListingItems" must
                    // belong together in the model, because CreateObjectSet checks them as a pair.
                    _DonationsListingItems = base.CreateObjectSet<DonationsListingItem>("DonationsListingItems");
                }
                return _DonationsListingItems;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DonationTributeCardInfo> DonationTributeCardInfos
        {
            get
            {
                // Entities already tracked for this set stay tracked across reads of the property,
                // because the context, not the set object, holds the tracking state.
                if ((_DonationTributeCardInfos == null))
                {
                    _DonationTributeCardInfos = base.CreateObjectSet<DonationTributeCardInfo>("DonationTributeCardInfos");
                }
                return _DonationTributeCardInfos;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DownloadFileName> DownloadFileNames
        {
            get
            {
                if ((_DownloadFileNames == null))
                {
                    // Every read after the first skips this line, so the set is created once for
                    // each context.
                    _DownloadFileNames = base.CreateObjectSet<DownloadFileName>("DownloadFileNames");
                }
                return _DownloadFileNames;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<DownloadFolderInput> DownloadFolderInputs
        {
            // A LINQ method with no store translation, applied to this set, throws
            // NotSupportedException when the query runs, not when it is written.
            get
            {
                if ((_DownloadFolderInputs == null))
                {
                    _DownloadFolderInputs = base.CreateObjectSet<DownloadFolderInput>("DownloadFolderInputs");
                }
                return _DownloadFolderInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<EcPlaceOrderInput> EcPlaceOrderInputs
        {
            get
            {
                if ((_EcPlaceOrderInputs == null))
                {
                    // "EcPlaceOrderInputs" starts with "Ec" while the next two sets start with
                    // "EC"; each literal is looked up exactly as it stands.
                    _EcPlaceOrderInputs = base.CreateObjectSet<EcPlaceOrderInput>("EcPlaceOrderInputs");
                }
                return _EcPlaceOrderInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ECPlaceOrderLineDetail> ECPlaceOrderLineDetails
        {
            get
            {
                if ((_ECPlaceOrderLineDetails == null))
                {
                    // ECPlaceOrderLineDetail and "ECPlaceOrderLineDetails" share the "EC"
                    // spelling, and both must match the model entries for this set.
                    _ECPlaceOrderLineDetails = base.CreateObjectSet<ECPlaceOrderLineDetail>("ECPlaceOrderLineDetails");
                }
                return _ECPlaceOrderLineDetails;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<ECPlaceOrderOutput> ECPlaceOrderOutputs
        {
            get
            {
                if ((_ECPlaceOrderOutputs == null))
                {
                    _ECPlaceOrderOutputs = base.CreateObjectSet<ECPlaceOrderOutput>("ECPlaceOrderOutputs");
                }
                // Callers get the same ECPlaceOrderOutputs object every time, so anything they
                // configure on it affects later users on this context.
                return _ECPlaceOrderOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<EmailInput> EmailInputs
        {
            get
            {
                // A null field here means the set has never been created successfully on this
                // context; it does not mean the set is empty.
                if ((_EmailInputs == null))
                {
                    _EmailInputs = base.CreateObjectSet<EmailInput>("EmailInputs");
                }
                return _EmailInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<EmployerDetail> EmployerDetails
        {
            get
            {
                // ApplyCurrentValues on this set copies scalar values from a detached
                // EmployerDetail onto the tracked one with the same key.
                if ((_EmployerDetails == null))
                {
                    _EmployerDetails = base.CreateObjectSet<EmployerDetail>("EmployerDetails");
                }
                return _EmployerDetails;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<EventItem> EventItems
        {
            get
            {
                if ((_EventItems == null))
                {
                    // Creating "EventItems" needs only metadata, so this line works before any
                    // connection to the store has been opened.
                    _EventItems = base.CreateObjectSet<EventItem>("EventItems");
                }
                return _EventItems;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GDPRConsentData> GDPRConsentDatas
        {
            get
            {
                // The literal "GDPRConsentDatas" keeps the s added to Data and must be matched
                // exactly for the lookup to succeed.
                if ((_GDPRConsentDatas == null))
                {
                    _GDPRConsentDatas = base.CreateObjectSet<GDPRConsentData>("GDPRConsentDatas");
                }
                return _GDPRConsentDatas;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GDPRConsentInput> GDPRConsentInputs
        {
            get
            {
                // The first read on a new context takes this branch; every read after that on the
                // same context goes straight to the return.
                if ((_GDPRConsentInputs == null))
                {
                    _GDPRConsentInputs = base.CreateObjectSet<GDPRConsentInput>("GDPRConsentInputs");
                }
                return _GDPRConsentInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GDPRConsentOptInOptOut> GDPRConsentOptInOptOuts
        {
            get
            {
                if ((_GDPRConsentOptInOptOuts == null))
                {
                    // GDPRConsentOptInOptOut and "GDPRConsentOptInOptOuts" must agree as element
                    // type and set, or this call throws.
                    _GDPRConsentOptInOptOuts = base.CreateObjectSet<GDPRConsentOptInOptOut>("GDPRConsentOptInOptOuts");
                }
                return _GDPRConsentOptInOptOuts;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GDPRConsentOutput> GDPRConsentOutputs
        {
            get
            {
                if ((_GDPRConsentOutputs == null))
                {
                    _GDPRConsentOutputs = base.CreateObjectSet<GDPRConsentOutput>("GDPRConsentOutputs");
                }
                // The set returned here is separate from the GDPRConsentInputs set above, even
                // though their names share a prefix.
                return _GDPRConsentOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GeneralBlankInput> GeneralBlankInputs
        {
            get
            {
                if ((_GeneralBlankInputs == null))
                {
                    // CreateObjectSet needs no data from the store, so it succeeds on a
                    // well-formed model even when the set has no rows.
                    _GeneralBlankInputs = base.CreateObjectSet<GeneralBlankInput>("GeneralBlankInputs");
                }
                return _GeneralBlankInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GeneralBooleanOutput> GeneralBooleanOutputs
        {
            get
            {
                if ((_GeneralBooleanOutputs == null))
                {
                    _GeneralBooleanOutputs = base.CreateObjectSet<GeneralBooleanOutput>("GeneralBooleanOutputs");
                }
                // Later changes to the set, such as a new MergeOption, apply to every query
                // started from GeneralBooleanOutputs on this context.
                return _GeneralBooleanOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GeneralStringOutput> GeneralStringOutputs
        {
            get
            {
                // A null field means this is the first read on this context, or that an earlier
                // attempt threw.
                if ((_GeneralStringOutputs == null))
                {
                    _GeneralStringOutputs = base.CreateObjectSet<GeneralStringOutput>("GeneralStringOutputs");
                }
                return _GeneralStringOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetAwardsProgramListingInput> GetAwardsProgramListingInputs
        {
            get
            {
                if ((_GetAwardsProgramListingInputs == null))
                {
                    // The string literal, not the property name, is what CreateObjectSet resolves;
                    // the two are kept equal here.
                    _GetAwardsProgramListingInputs = base.CreateObjectSet<GetAwardsProgramListingInput>("GetAwardsProgramListingInputs");
                }
                return _GetAwardsProgramListingInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetAwardsProgramListingOutput> GetAwardsProgramListingOutputs
        {
            get
            {
                if ((_GetAwardsProgramListingOutputs == null))
                {
                    _GetAwardsProgramListingOutputs = base.CreateObjectSet<GetAwardsProgramListingOutput>("GetAwardsProgramListingOutputs");
                }
                // Queries composed on this set stay deferred until enumerated, so returning it
                // costs nothing beyond the field read.
                return _GetAwardsProgramListingOutputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetAwardsProgramNavigationBarInput> GetAwardsProgramNavigationBarInputs
        {
            get
            {
                // As with every property here, this test runs without synchronization and assumes
                // the context is used from one thread at a time.
                if ((_GetAwardsProgramNavigationBarInputs == null))
                {
                    _GetAwardsProgramNavigationBarInputs = base.CreateObjectSet<GetAwardsProgramNavigationBarInput>("GetAwardsProgramNavigationBarInputs");
                }
                return _GetAwardsProgramNavigationBarInputs;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<GetAwardsProgramNavigationBarOutput> GetAwardsProgramNavigationBarOutputs
        {
            get
            {
                if ((_GetAwardsProgramNavigationBarOutputs == null))
                {
                    // GetAwardsProgramNavigationBarOutput must be the element type of
                    // "GetAwardsProgramNavigationBarOutputs"; a mismatch makes this line throw on
                    // the first read.
                    _GetAwardsProgramNavigationBarOutputs = base.CreateObjectSet<GetAwardsProgramNavigationBarOutput>("GetAwardsProgramNavigationBarOutputs");
                }
                return _GetAwardsProgramNavigationBarOutputs;
            }
        }

        #endregion
    }

    #endregion
}

/*
 * Gives this part of the MilerelEntitiesOBNORA object context one typed ObjectSet property per
 * entity set, running from SendEmailInputs through ProductYourPriceInfos, plus AddTo methods that
 * queue new entities for insertion. Every property uses the same lazy pattern. On first read it
 * calls CreateObjectSet with a literal entity set name and stores the result in a backing field,
 * and later reads return that stored set. The AddTo methods skip those cached sets and pass their
 * entity set name straight to AddObject. Both paths depend on the string names matching entity
 * sets in the context's default container, and nothing reaches the database until a set is
 * enumerated or SaveChanges runs.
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
        public ObjectSet<Model.OBNORA.DataModel.SendEmailInput> SendEmailInputs
        {
            // The getter creates its ObjectSet only on the first read and reuses it afterwards, so
            // every read of SendEmailInputs on one context instance returns the same set object.
            get
            {
                // A null field means the set has not been created yet for this context instance.
                // Once it is assigned, this check is false on every later read and CreateObjectSet
                // is not called again.
                if ((_SendEmailInputs == null))
                {
                    // The unqualified name "SendEmailInputs" is resolved against the context's
                    // DefaultContainerName and must name an entity set whose type matches
                    // SendEmailInput. If it does not, CreateObjectSet throws before the
                    // assignment, so the field stays null and the next read tries again.
                    _SendEmailInputs = base.CreateObjectSet<Model.OBNORA.DataModel.SendEmailInput>("SendEmailInputs");
                }
                // Returning the set runs no database query. SQL is issued only when the returned
                // IQueryable is enumerated, for example by foreach, ToList or First.
                return _SendEmailInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.SendEmailOutput> SendEmailOutputs
        {
            // Worked trace for the first two reads. On read one, _SendEmailOutputs is null,
            // CreateObjectSet("SendEmailOutputs") runs, and the result is stored and returned. On
            // read two, the field is non-null, so the stored set comes back with no second
            // CreateObjectSet call.
            get
            {
                if ((_SendEmailOutputs == null))
                {
                    // Because the set belongs to this context, entities queried or added through
                    // SendEmailOutputs are tracked by this same context and are written only when
                    // SaveChanges is called on it.
                    _SendEmailOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.SendEmailOutput>("SendEmailOutputs");
                }
                return _SendEmailOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.SessionDateList> SessionDateLists
        {
            get
            {
                // The guard is checked separately for each property, so reading SessionDateLists
                // creates only its own set and leaves every other backing field untouched.
                if ((_SessionDateLists == null))
                {
                    // The set stays bound to the context that created it. After that context is
                    // disposed, enumerating the cached set can no longer run a query.
                    _SessionDateLists = base.CreateObjectSet<Model.OBNORA.DataModel.SessionDateList>("SessionDateLists");
                }
                return _SessionDateLists;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.SetOrderDetailLineRenewCCStatusInput> SetOrderDetailLineRenewCCStatusInputs
        {
            get
            {
                // Reading this property twice in a row gives one CreateObjectSet call in total,
                // because the second read finds the field already filled.
                if ((_SetOrderDetailLineRenewCCStatusInputs == null))
                {
                    // The entity set name is a plain string and the compiler does not check it.
                    // Renaming the entity set in the model without updating this literal makes the
                    // first read of the property throw.
                    _SetOrderDetailLineRenewCCStatusInputs = base.CreateObjectSet<Model.OBNORA.DataModel.SetOrderDetailLineRenewCCStatusInput>("SetOrderDetailLineRenewCCStatusInputs");
                }
                return _SetOrderDetailLineRenewCCStatusInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderComponent> ShoppingCartOrderComponents
        {
            get
            {
                // Calling ShoppingCartOrderComponents.Add(x) puts x in the Added state under this
                // set's name, which has the same effect as adding through AddObject with the same
                // set name.
                if ((_ShoppingCartOrderComponents == null))
                {
                    // CreateObjectSet also throws if the type argument does not match the entity
                    // type of the named set, so the generic argument and the string have to be
                    // kept in step.
                    _ShoppingCartOrderComponents = base.CreateObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderComponent>("ShoppingCartOrderComponents");
                }
                return _ShoppingCartOrderComponents;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderDCDFile> Entity1s
        {
            // The property and entity set are both named Entity1s, while the element type is
            // ShoppingCartOrderDCDFile. Code and Entity SQL must use Entity1s to reach these rows.
            get
            {
                if ((_Entity1s == null))
                {
                    // The literal "Entity1s" is the set name itself and is not derived from the
                    // type name. Changing it to a name based on ShoppingCartOrderDCDFile would
                    // make this lookup fail unless the model's set were renamed too.
                    _Entity1s = base.CreateObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderDCDFile>("Entity1s");
                }
                return _Entity1s;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderDetail> ShoppingCartOrderDetails
        {
            get
            {
                // Caching the set does not cache query results. Filtering ShoppingCartOrderDetails
                // and enumerating the query twice runs two separate database queries.
                if ((_ShoppingCartOrderDetails == null))
                {
                    // LINQ operators applied to the returned set are translated into SQL by LINQ
                    // to Entities, so a Where on ShoppingCartOrderDetails filters on the server
                    // rather than in memory.
                    _ShoppingCartOrderDetails = base.CreateObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderDetail>("ShoppingCartOrderDetails");
                }
                return _ShoppingCartOrderDetails;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput> ShoppingCartOrderSummaryOutputs
        {
            get
            {
                // A set created by CreateObjectSet starts with the AppendOnly merge option. Rows
                // already tracked by the context keep their in-memory values when the same rows
                // are queried again.
                if ((_ShoppingCartOrderSummaryOutputs == null))
                {
                    // The set name passed here is the same as the property name
                    // ShoppingCartOrderSummaryOutputs, and the lookup depends on that exact
                    // string.
                    _ShoppingCartOrderSummaryOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("ShoppingCartOrderSummaryOutputs");
                }
                return _ShoppingCartOrderSummaryOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptCheckboxStatus> ShptCheckboxStatuss
        {
            get
            {
                // The doubled "s" is part of the name and must be kept. A string spelled
                // "ShptCheckboxStatus" would not match the set, and the first read would throw.
                if ((_ShptCheckboxStatuss == null))
                {
                    // The generic argument is ShptCheckboxStatus while the set name ends in "ss".
                    // The type and the set name are separate identifiers and only have to agree
                    // through the model.
                    _ShptCheckboxStatuss = base.CreateObjectSet<Model.OBNORA.DataModel.ShptCheckboxStatus>("ShptCheckboxStatuss");
                }
                return _ShptCheckboxStatuss;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptCustomerInformation> ShptCustomerInformations
        {
            get
            {
                // A failed first read leaves _ShptCustomerInformations null, so an exception from
                // CreateObjectSet recurs on each later read instead of being remembered.
                if ((_ShptCustomerInformations == null))
                {
                    // The set holds ShptCustomerInformation entities. Queries through it return
                    // objects that this context tracks under the ShptCustomerInformations set
                    // name.
                    _ShptCustomerInformations = base.CreateObjectSet<Model.OBNORA.DataModel.ShptCustomerInformation>("ShptCustomerInformations");
                }
                return _ShptCustomerInformations;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptGetQuickLinks> ShptGetQuickLinkss
        {
            get
            {
                // As with ShptCheckboxStatuss, the property name, field name and set name all end
                // in "kss". The element type ShptGetQuickLinks already ends in "s", and the extra
                // "s" is part of each name.
                if ((_ShptGetQuickLinkss == null))
                {
                    // Renaming the ShptGetQuickLinks type without changing this type argument
                    // breaks compilation. Renaming only the set breaks this lookup at run time
                    // instead.
                    _ShptGetQuickLinkss = base.CreateObjectSet<Model.OBNORA.DataModel.ShptGetQuickLinks>("ShptGetQuickLinkss");
                }
                return _ShptGetQuickLinkss;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptMemberSearchInput> ShptMemberSearchInputs
        {
            get
            {
                // ShptMemberSearchInputs and ShptMemberSearchOutputs have separate fields. Reading
                // the input set leaves _ShptMemberSearchOutputs null until its own property is
                // read.
                if ((_ShptMemberSearchInputs == null))
                {
                    // The unqualified set name depends on DefaultContainerName being set on the
                    // context. Without it, the name "ShptMemberSearchInputs" cannot be resolved.
                    _ShptMemberSearchInputs = base.CreateObjectSet<Model.OBNORA.DataModel.ShptMemberSearchInput>("ShptMemberSearchInputs");
                }
                return _ShptMemberSearchInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptMemberSearchOutput> ShptMemberSearchOutputs
        {
            get
            {
                if ((_ShptMemberSearchOutputs == null))
                {
                    // Creating the output set here has no effect on the input set, and the two
                    // sets share no state beyond the owning context.
                    _ShptMemberSearchOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.ShptMemberSearchOutput>("ShptMemberSearchOutputs");
                }
                return _ShptMemberSearchOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptMyMember> ShptMyMembers
        {
            get
            {
                // The ShptMyMembers set exposes the usual ObjectSet operations. DeleteObject marks
                // a tracked entity for removal, and the delete is applied at the next SaveChanges.
                if ((_ShptMyMembers == null))
                {
                    // The same ObjectSet instance is handed out for the whole life of the context,
                    // so any MergeOption set on it carries over to every later read of
                    // ShptMyMembers.
                    _ShptMyMembers = base.CreateObjectSet<Model.OBNORA.DataModel.ShptMyMember>("ShptMyMembers");
                }
                return _ShptMyMembers;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptQuickLinkChangeInput> ShptQuickLinkChangeInputs
        {
            get
            {
                // A second read of ShptQuickLinkChangeInputs skips this block entirely and returns
                // the set already stored.
                if ((_ShptQuickLinkChangeInputs == null))
                {
                    // The string must match the set for ShptQuickLinkChangeInput exactly. Any typo
                    // shows up only when the property is first read at run time.
                    _ShptQuickLinkChangeInputs = base.CreateObjectSet<Model.OBNORA.DataModel.ShptQuickLinkChangeInput>("ShptQuickLinkChangeInputs");
                }
                return _ShptQuickLinkChangeInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptQuickLinkChangeOutput> ShptQuickLinkChangeOutputs
        {
            get
            {
                if ((_ShptQuickLinkChangeOutputs == null))
                {
                    // This output set is created independently of ShptQuickLinkChangeInputs, and
                    // reading one property never fills the other's field.
                    _ShptQuickLinkChangeOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.ShptQuickLinkChangeOutput>("ShptQuickLinkChangeOutputs");
                }
                return _ShptQuickLinkChangeOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptSubDefaultChangeInput> ShptSubDefaultChangeInputs
        {
            get
            {
                // On a fresh context, this field is null until the ShptSubDefaultChangeInputs
                // property is read for the first time.
                if ((_ShptSubDefaultChangeInputs == null))
                {
                    // CreateObjectSet returns an ObjectSet bound to this context and this entity
                    // set name, and the getter keeps it for later reads.
                    _ShptSubDefaultChangeInputs = base.CreateObjectSet<Model.OBNORA.DataModel.ShptSubDefaultChangeInput>("ShptSubDefaultChangeInputs");
                }
                return _ShptSubDefaultChangeInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ShptSubDefaultChangeOutput> ShptSubDefaultChangeOutputs
        {
            get
            {
                if ((_ShptSubDefaultChangeOutputs == null))
                {
                    // Like the other output sets, ShptSubDefaultChangeOutputs is created only when
                    // its property is read, so unused sets cost nothing.
                    _ShptSubDefaultChangeOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.ShptSubDefaultChangeOutput>("ShptSubDefaultChangeOutputs");
                }
                return _ShptSubDefaultChangeOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.State> States
        {
            get
            {
                // Worked example: context.States.Where(...).ToList() reads the property, creates
                // the set on first use, and then runs one SQL query when ToList enumerates it.
                if ((_States == null))
                {
                    // The set name "States" is the plain plural of State and is used verbatim as
                    // the entity set lookup key.
                    _States = base.CreateObjectSet<Model.OBNORA.DataModel.State>("States");
                }
                return _States;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.StoredProcedureOutput> StoredProcedureOutputs
        {
            get
            {
                // StoredProcedureOutputs, StoredProcedureParameters and StoredProcedureRequests
                // each keep their own field, so creating any one of them leaves the other two
                // null.
                if ((_StoredProcedureOutputs == null))
                {
                    // If the model has no StoredProcedureOutputs set for StoredProcedureOutput,
                    // this call throws and the property never returns a value.
                    _StoredProcedureOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.StoredProcedureOutput>("StoredProcedureOutputs");
                }
                return _StoredProcedureOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.StoredProcedureParameter> StoredProcedureParameters
        {
            get
            {
                if ((_StoredProcedureParameters == null))
                {
                    // Entities added through StoredProcedureParameters.Add are inserted only when
                    // SaveChanges runs on this context, not at the time of the Add call.
                    _StoredProcedureParameters = base.CreateObjectSet<Model.OBNORA.DataModel.StoredProcedureParameter>("StoredProcedureParameters");
                }
                return _StoredProcedureParameters;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.StoredProcedureRequest> StoredProcedureRequests
        {
            get
            {
                if ((_StoredProcedureRequests == null))
                {
                    // The returned set can be enumerated many times, and each enumeration runs a
                    // new query against the StoredProcedureRequests set.
                    _StoredProcedureRequests = base.CreateObjectSet<Model.OBNORA.DataModel.StoredProcedureRequest>("StoredProcedureRequests");
                }
                return _StoredProcedureRequests;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.SubgroupRoster> SubgroupRosters
        {
            get
            {
                if ((_SubgroupRosters == null))
                {
                    // The set name "SubgroupRosters" matches the property and field names, so the
                    // three identifiers must be renamed together.
                    _SubgroupRosters = base.CreateObjectSet<Model.OBNORA.DataModel.SubgroupRoster>("SubgroupRosters");
                }
                return _SubgroupRosters;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.SubgroupRosterInput> SubgroupRosterInputs
        {
            get
            {
                if ((_SubgroupRosterInputs == null))
                {
                    // SubgroupRosterInputs is created independently of SubgroupRosters and
                    // SubgroupRosterItems, even though their names share a prefix.
                    _SubgroupRosterInputs = base.CreateObjectSet<Model.OBNORA.DataModel.SubgroupRosterInput>("SubgroupRosterInputs");
                }
                return _SubgroupRosterInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.SubgroupRosterItem> SubgroupRosterItems
        {
            get
            {
                if ((_SubgroupRosterItems == null))
                {
                    // After the first read, SubgroupRosterItems always returns the same instance,
                    // so comparing two reads by reference gives true.
                    _SubgroupRosterItems = base.CreateObjectSet<Model.OBNORA.DataModel.SubgroupRosterItem>("SubgroupRosterItems");
                }
                return _SubgroupRosterItems;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.SubscriptionProduct> SubscriptionProducts
        {
            get
            {
                if ((_SubscriptionProducts == null))
                {
                    // The SubscriptionProducts set starts with the AppendOnly merge option, so
                    // rows already tracked keep their current values when queried again.
                    _SubscriptionProducts = base.CreateObjectSet<Model.OBNORA.DataModel.SubscriptionProduct>("SubscriptionProducts");
                }
                return _SubscriptionProducts;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.TestNew1> TestNew1s
        {
            get
            {
                if ((_TestNew1s == null))
                {
                    // The name "TestNew1s" is used exactly as it stands for both the property and
                    // the entity set string.
                    _TestNew1s = base.CreateObjectSet<Model.OBNORA.DataModel.TestNew1>("TestNew1s");
                }
                return _TestNew1s;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.TransferCartInput> TransferCartInputs
        {
            get
            {
                if ((_TransferCartInputs == null))
                {
                    // TransferCartInputs and TransferCartOutputs are created separately, and
                    // reading one leaves the other's field null.
                    _TransferCartInputs = base.CreateObjectSet<Model.OBNORA.DataModel.TransferCartInput>("TransferCartInputs");
                }
                return _TransferCartInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.TransferCartOutput> TransferCartOutputs
        {
            get
            {
                if ((_TransferCartOutputs == null))
                {
                    // This set is bound to the owning context, so queries through
                    // TransferCartOutputs share that context's connection and state manager.
                    _TransferCartOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.TransferCartOutput>("TransferCartOutputs");
                }
                return _TransferCartOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.TransferReceiptInput> TransferReceiptInputs
        {
            get
            {
                if ((_TransferReceiptInputs == null))
                {
                    // A first read that throws here leaves _TransferReceiptInputs null, and the
                    // next read repeats the CreateObjectSet call.
                    _TransferReceiptInputs = base.CreateObjectSet<Model.OBNORA.DataModel.TransferReceiptInput>("TransferReceiptInputs");
                }
                return _TransferReceiptInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.TransferReceiptOutput> TransferReceiptOutputs
        {
            get
            {
                if ((_TransferReceiptOutputs == null))
                {
                    // The set name "TransferReceiptOutputs" pairs with the TransferReceiptOutput
                    // type, and the two must keep matching for the lookup to succeed.
                    _TransferReceiptOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.TransferReceiptOutput>("TransferReceiptOutputs");
                }
                return _TransferReceiptOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.TributeCardInput> TributeCardInputs
        {
            get
            {
                if ((_TributeCardInputs == null))
                {
                    // Reading TributeCardInputs runs no query. Rows are fetched only when a query
                    // over the set is enumerated.
                    _TributeCardInputs = base.CreateObjectSet<Model.OBNORA.DataModel.TributeCardInput>("TributeCardInputs");
                }
                return _TributeCardInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateBoothInfoInput> UpdateBoothInfoInputs
        {
            get
            {
                if ((_UpdateBoothInfoInputs == null))
                {
                    // UpdateBoothInfoInputs is built lazily like every other set, so a context
                    // that never reads it never creates it.
                    _UpdateBoothInfoInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateBoothInfoInput>("UpdateBoothInfoInputs");
                }
                return _UpdateBoothInfoInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateBoothInfoOutput> UpdateBoothInfoOutputs
        {
            get
            {
                if ((_UpdateBoothInfoOutputs == null))
                {
                    // The output set for booth updates is independent of the input set above, and
                    // their fields are filled separately.
                    _UpdateBoothInfoOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateBoothInfoOutput>("UpdateBoothInfoOutputs");
                }
                return _UpdateBoothInfoOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateCustomerCreditCardInput> UpdateCustomerCreditCardInputs
        {
            get
            {
                if ((_UpdateCustomerCreditCardInputs == null))
                {
                    // Entities added through UpdateCustomerCreditCardInputs stay in memory in the
                    // Added state until SaveChanges writes them.
                    _UpdateCustomerCreditCardInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateCustomerCreditCardInput>("UpdateCustomerCreditCardInputs");
                }
                return _UpdateCustomerCreditCardInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateNameDemographicInput> UpdateNameDemographicInputs
        {
            get
            {
                if ((_UpdateNameDemographicInputs == null))
                {
                    // The literal must stay identical to the entity set name for
                    // UpdateNameDemographicInput, or the first read throws.
                    _UpdateNameDemographicInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateNameDemographicInput>("UpdateNameDemographicInputs");
                }
                return _UpdateNameDemographicInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateOrderInput> UpdateOrderInputs
        {
            get
            {
                if ((_UpdateOrderInputs == null))
                {
                    // The guard above ensures that CreateObjectSet runs at most once for
                    // UpdateOrderInputs, unless the first attempt threw.
                    _UpdateOrderInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateOrderInput>("UpdateOrderInputs");
                }
                return _UpdateOrderInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateRenewalAdditionalBenefit> UpdateRenewalAdditionalBenefits
        {
            get
            {
                if ((_UpdateRenewalAdditionalBenefits == null))
                {
                    // UpdateRenewalAdditionalBenefits, UpdateRenewalGifts and
                    // UpdateRenewalNationalMemberships each keep their own cached set.
                    _UpdateRenewalAdditionalBenefits = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateRenewalAdditionalBenefit>("UpdateRenewalAdditionalBenefits");
                }
                return _UpdateRenewalAdditionalBenefits;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateRenewalGift> UpdateRenewalGifts
        {
            get
            {
                if ((_UpdateRenewalGifts == null))
                {
                    // The set name "UpdateRenewalGifts" is resolved against DefaultContainerName,
                    // just as the other unqualified names in this class are.
                    _UpdateRenewalGifts = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateRenewalGift>("UpdateRenewalGifts");
                }
                return _UpdateRenewalGifts;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateRenewalNationalMembership> UpdateRenewalNationalMemberships
        {
            get
            {
                if ((_UpdateRenewalNationalMemberships == null))
                {
                    // This set holds UpdateRenewalNationalMembership entities, and queries through
                    // it return objects tracked by this context.
                    _UpdateRenewalNationalMemberships = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateRenewalNationalMembership>("UpdateRenewalNationalMemberships");
                }
                return _UpdateRenewalNationalMemberships;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateRenewalOrderInput> UpdateRenewalOrderInputs
        {
            get
            {
                if ((_UpdateRenewalOrderInputs == null))
                {
                    // UpdateRenewalOrderInputs and UpdateRenewalOrderOutputs are created
                    // independently, and each is created on first read only.
                    _UpdateRenewalOrderInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateRenewalOrderInput>("UpdateRenewalOrderInputs");
                }
                return _UpdateRenewalOrderInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateRenewalOrderOutput> UpdateRenewalOrderOutputs
        {
            get
            {
                if ((_UpdateRenewalOrderOutputs == null))
                {
                    // A query over UpdateRenewalOrderOutputs runs when it is enumerated, not when
                    // the property returns.
                    _UpdateRenewalOrderOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateRenewalOrderOutput>("UpdateRenewalOrderOutputs");
                }
                return _UpdateRenewalOrderOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateShoppingCartOrderInput> UpdateShoppingCartOrderInputs
        {
            get
            {
                if ((_UpdateShoppingCartOrderInputs == null))
                {
                    // The generic argument UpdateShoppingCartOrderInput must be the entity type of
                    // the named set, or CreateObjectSet throws.
                    _UpdateShoppingCartOrderInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateShoppingCartOrderInput>("UpdateShoppingCartOrderInputs");
                }
                return _UpdateShoppingCartOrderInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateSSOEmailInput> UpdateSSOEmailInputs
        {
            get
            {
                if ((_UpdateSSOEmailInputs == null))
                {
                    // The SSO email, password and username sets come in input/output pairs, and
                    // each of the six keeps its own field and is created on its own.
                    _UpdateSSOEmailInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateSSOEmailInput>("UpdateSSOEmailInputs");
                }
                return _UpdateSSOEmailInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateSSOEmailOutput> UpdateSSOEmailOutputs
        {
            get
            {
                if ((_UpdateSSOEmailOutputs == null))
                {
                    // After the first read, UpdateSSOEmailOutputs returns the stored set without
                    // calling CreateObjectSet again.
                    _UpdateSSOEmailOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateSSOEmailOutput>("UpdateSSOEmailOutputs");
                }
                return _UpdateSSOEmailOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateSSOPasswordInput> UpdateSSOPasswordInputs
        {
            get
            {
                if ((_UpdateSSOPasswordInputs == null))
                {
                    // Entities added to UpdateSSOPasswordInputs are held in the context's state
                    // manager and sent to the store only by SaveChanges.
                    _UpdateSSOPasswordInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateSSOPasswordInput>("UpdateSSOPasswordInputs");
                }
                return _UpdateSSOPasswordInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateSSOPasswordOutput> UpdateSSOPasswordOutputs
        {
            get
            {
                if ((_UpdateSSOPasswordOutputs == null))
                {
                    // This output set is filled independently of UpdateSSOPasswordInputs, and
                    // reading one has no effect on the other.
                    _UpdateSSOPasswordOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateSSOPasswordOutput>("UpdateSSOPasswordOutputs");
                }
                return _UpdateSSOPasswordOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateSSOUsernameInput> UpdateSSOUsernameInputs
        {
            get
            {
                if ((_UpdateSSOUsernameInputs == null))
                {
                    // The literal "UpdateSSOUsernameInputs" must match the set name exactly, and
                    // mismatches are detected only at run time.
                    _UpdateSSOUsernameInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateSSOUsernameInput>("UpdateSSOUsernameInputs");
                }
                return _UpdateSSOUsernameInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UpdateSSOUsernameOutput> UpdateSSOUsernameOutputs
        {
            get
            {
                if ((_UpdateSSOUsernameOutputs == null))
                {
                    // Disposing the context makes this cached set unusable as well, because the
                    // set is tied to the context that created it.
                    _UpdateSSOUsernameOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.UpdateSSOUsernameOutput>("UpdateSSOUsernameOutputs");
                }
                return _UpdateSSOUsernameOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UploadCusImageInput> UploadCusImageInputs
        {
            get
            {
                if ((_UploadCusImageInputs == null))
                {
                    // UploadCusImageInputs is created on first read and reused for the rest of the
                    // context's lifetime.
                    _UploadCusImageInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UploadCusImageInput>("UploadCusImageInputs");
                }
                return _UploadCusImageInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UploadCusImageOutput> UploadCusImageOutputs
        {
            get
            {
                if ((_UploadCusImageOutputs == null))
                {
                    // UploadCusImageOutputs follows the same lazy pattern, so its field is null
                    // until this getter first runs.
                    _UploadCusImageOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.UploadCusImageOutput>("UploadCusImageOutputs");
                }
                return _UploadCusImageOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UserDefinedObnoraCensusWebCustomerSegmentControlView1> UserDefinedObnoraCensusWebCustomerSegmentControlView1s
        {
            get
            {
                if ((_UserDefinedObnoraCensusWebCustomerSegmentControlView1s == null))
                {
                    // The long set name is repeated verbatim, and the property, field and string
                    // must all change together if the set is renamed.
                    _UserDefinedObnoraCensusWebCustomerSegmentControlView1s = base.CreateObjectSet<Model.OBNORA.DataModel.UserDefinedObnoraCensusWebCustomerSegmentControlView1>("UserDefinedObnoraCensusWebCustomerSegmentControlView1s");
                }
                return _UserDefinedObnoraCensusWebCustomerSegmentControlView1s;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UserDefinedWebRegion> UserDefinedWebRegions
        {
            get
            {
                if ((_UserDefinedWebRegions == null))
                {
                    // UserDefinedWebRegions returns an IQueryable over the set, and operators
                    // applied to it are translated to SQL when the query is enumerated.
                    _UserDefinedWebRegions = base.CreateObjectSet<Model.OBNORA.DataModel.UserDefinedWebRegion>("UserDefinedWebRegions");
                }
                return _UserDefinedWebRegions;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.UserIdInput> UserIdInputs
        {
            get
            {
                if ((_UserIdInputs == null))
                {
                    // The set name "UserIdInputs" is resolved against DefaultContainerName on
                    // first read.
                    _UserIdInputs = base.CreateObjectSet<Model.OBNORA.DataModel.UserIdInput>("UserIdInputs");
                }
                return _UserIdInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ValidationIssue> ValidationIssues
        {
            get
            {
                if ((_ValidationIssues == null))
                {
                    // ValidationIssues, ValidationIssueResponses and
                    // ValidationIssueResponseOptions each have a separate cached set, and creating
                    // one does not create the others.
                    _ValidationIssues = base.CreateObjectSet<Model.OBNORA.DataModel.ValidationIssue>("ValidationIssues");
                }
                return _ValidationIssues;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ValidationIssueResponse> ValidationIssueResponses
        {
            get
            {
                if ((_ValidationIssueResponses == null))
                {
                    // A read that finds _ValidationIssueResponses already set skips
                    // CreateObjectSet and returns the stored instance.
                    _ValidationIssueResponses = base.CreateObjectSet<Model.OBNORA.DataModel.ValidationIssueResponse>("ValidationIssueResponses");
                }
                return _ValidationIssueResponses;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ValidationIssueResponseOption> ValidationIssueResponseOptions
        {
            get
            {
                if ((_ValidationIssueResponseOptions == null))
                {
                    // This set holds ValidationIssueResponseOption entities, and the type argument
                    // must match the named set.
                    _ValidationIssueResponseOptions = base.CreateObjectSet<Model.OBNORA.DataModel.ValidationIssueResponseOption>("ValidationIssueResponseOptions");
                }
                return _ValidationIssueResponseOptions;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebApplicationContactType> WebApplicationContactTypes
        {
            get
            {
                if ((_WebApplicationContactTypes == null))
                {
                    // WebApplicationContactTypes is created only when first read, so contexts that
                    // never touch it pay no setup cost for it.
                    _WebApplicationContactTypes = base.CreateObjectSet<Model.OBNORA.DataModel.WebApplicationContactType>("WebApplicationContactTypes");
                }
                return _WebApplicationContactTypes;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCatalogCredit> WebCatalogCredits
        {
            get
            {
                if ((_WebCatalogCredits == null))
                {
                    // Queries against WebCatalogCredits use the AppendOnly merge option unless the
                    // caller changes MergeOption on the returned set.
                    _WebCatalogCredits = base.CreateObjectSet<Model.OBNORA.DataModel.WebCatalogCredit>("WebCatalogCredits");
                }
                return _WebCatalogCredits;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCatalogInstance> WebCatalogInstances
        {
            get
            {
                if ((_WebCatalogInstances == null))
                {
                    // The set name "WebCatalogInstances" matches the property name exactly and is
                    // the lookup key for the entity set.
                    _WebCatalogInstances = base.CreateObjectSet<Model.OBNORA.DataModel.WebCatalogInstance>("WebCatalogInstances");
                }
                return _WebCatalogInstances;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebContactUs> WebContactUss
        {
            get
            {
                if ((_WebContactUss == null))
                {
                    // The doubled "s" in "WebContactUss" comes from adding "s" to WebContactUs and
                    // must be kept in the string for the lookup to match.
                    _WebContactUss = base.CreateObjectSet<Model.OBNORA.DataModel.WebContactUs>("WebContactUss");
                }
                return _WebContactUss;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebControlParameter> WebControlParameters
        {
            get
            {
                if ((_WebControlParameters == null))
                {
                    // WebControlParameters is built lazily and cached, so every later read returns
                    // the same set instance.
                    _WebControlParameters = base.CreateObjectSet<Model.OBNORA.DataModel.WebControlParameter>("WebControlParameters");
                }
                return _WebControlParameters;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCreateCusRegionInput> WebCreateCusRegionInputs
        {
            get
            {
                if ((_WebCreateCusRegionInputs == null))
                {
                    // WebCreateCusRegionInputs and WebCreateCusRegionOutputs are separate sets
                    // with separate fields, each created on first read only.
                    _WebCreateCusRegionInputs = base.CreateObjectSet<Model.OBNORA.DataModel.WebCreateCusRegionInput>("WebCreateCusRegionInputs");
                }
                return _WebCreateCusRegionInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCreateCusRegionOutput> WebCreateCusRegionOutputs
        {
            get
            {
                if ((_WebCreateCusRegionOutputs == null))
                {
                    _WebCreateCusRegionOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.WebCreateCusRegionOutput>("WebCreateCusRegionOutputs");
                }
                return _WebCreateCusRegionOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCusRegion> WebCusRegions
        {
            get
            {
                if ((_WebCusRegions == null))
                {
                    // WebCusRegions holds WebCusRegion entities, and entities added to it are
                    // inserted at the next SaveChanges.
                    _WebCusRegions = base.CreateObjectSet<Model.OBNORA.DataModel.WebCusRegion>("WebCusRegions");
                }
                return _WebCusRegions;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCusSegControlsInput> WebCusSegControlsInputs
        {
            get
            {
                if ((_WebCusSegControlsInputs == null))
                {
                    // The string "WebCusSegControlsInputs" must match the entity set for
                    // WebCusSegControlsInput exactly.
                    _WebCusSegControlsInputs = base.CreateObjectSet<Model.OBNORA.DataModel.WebCusSegControlsInput>("WebCusSegControlsInputs");
                }
                return _WebCusSegControlsInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCusSegment> WebCusSegments
        {
            get
            {
                if ((_WebCusSegments == null))
                {
                    // The set WebCusSegments holds the singular type WebCusSegment. The type named
                    // WebCusSegments belongs to the separate set WebCusSegmentss below.
                    _WebCusSegments = base.CreateObjectSet<Model.OBNORA.DataModel.WebCusSegment>("WebCusSegments");
                }
                return _WebCusSegments;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCusSegments> WebCusSegmentss
        {
            get
            {
                if ((_WebCusSegmentss == null))
                {
                    // The set WebCusSegmentss holds the type WebCusSegments, so the doubled "s"
                    // tells the two similarly named sets apart. Swapping the strings between the
                    // two getters would make both lookups fail on type mismatch.
                    _WebCusSegmentss = base.CreateObjectSet<Model.OBNORA.DataModel.WebCusSegments>("WebCusSegmentss");
                }
                return _WebCusSegmentss;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCustomerSegmentControlView> WebCustomerSegmentControlViews
        {
            get
            {
                if ((_WebCustomerSegmentControlViews == null))
                {
                    // WebCustomerSegmentControlViews is cached after the first read, like every
                    // set here.
                    _WebCustomerSegmentControlViews = base.CreateObjectSet<Model.OBNORA.DataModel.WebCustomerSegmentControlView>("WebCustomerSegmentControlViews");
                }
                return _WebCustomerSegmentControlViews;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebCustomerSegmentEmployeeRosterView> WebCustomerSegmentEmployeeRosterViewList
        {
            get
            {
                if ((_WebCustomerSegmentEmployeeRosterViewList == null))
                {
                    // This set name ends in "List" rather than a plural "s", and the literal must
                    // keep that exact form to match the set.
                    _WebCustomerSegmentEmployeeRosterViewList = base.CreateObjectSet<Model.OBNORA.DataModel.WebCustomerSegmentEmployeeRosterView>("WebCustomerSegmentEmployeeRosterViewList");
                }
                return _WebCustomerSegmentEmployeeRosterViewList;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebDeleteCusRegionInput> WebDeleteCusRegionInputs
        {
            get
            {
                if ((_WebDeleteCusRegionInputs == null))
                {
                    // WebDeleteCusRegionInputs and its output set below are created separately,
                    // each when its own property is first read.
                    _WebDeleteCusRegionInputs = base.CreateObjectSet<Model.OBNORA.DataModel.WebDeleteCusRegionInput>("WebDeleteCusRegionInputs");
                }
                return _WebDeleteCusRegionInputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebDeleteCusRegionOutput> WebDeleteCusRegionOutputs
        {
            get
            {
                if ((_WebDeleteCusRegionOutputs == null))
                {
                    _WebDeleteCusRegionOutputs = base.CreateObjectSet<Model.OBNORA.DataModel.WebDeleteCusRegionOutput>("WebDeleteCusRegionOutputs");
                }
                return _WebDeleteCusRegionOutputs;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebMembershipJoinProduct> WebMembershipJoinProducts
        {
            get
            {
                if ((_WebMembershipJoinProducts == null))
                {
                    // Queries over WebMembershipJoinProducts run against the store only when they
                    // are enumerated.
                    _WebMembershipJoinProducts = base.CreateObjectSet<Model.OBNORA.DataModel.WebMembershipJoinProduct>("WebMembershipJoinProducts");
                }
                return _WebMembershipJoinProducts;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebMembershipRenewalOrderView> WebMembershipRenewalOrderViews
        {
            get
            {
                if ((_WebMembershipRenewalOrderViews == null))
                {
                    // The set name "WebMembershipRenewalOrderViews" is used verbatim and resolved
                    // against DefaultContainerName.
                    _WebMembershipRenewalOrderViews = base.CreateObjectSet<Model.OBNORA.DataModel.WebMembershipRenewalOrderView>("WebMembershipRenewalOrderViews");
                }
                return _WebMembershipRenewalOrderViews;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebOrderBalanceView> WebOrderBalanceViews
        {
            get
            {
                if ((_WebOrderBalanceViews == null))
                {
                    // After the first read, WebOrderBalanceViews returns the stored set without
                    // creating a new one.
                    _WebOrderBalanceViews = base.CreateObjectSet<Model.OBNORA.DataModel.WebOrderBalanceView>("WebOrderBalanceViews");
                }
                return _WebOrderBalanceViews;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebProductView> WebProductViews
        {
            get
            {
                if ((_WebProductViews == null))
                {
                    // Results from WebProductViews are tracked by this context under the
                    // AppendOnly merge option by default.
                    _WebProductViews = base.CreateObjectSet<Model.OBNORA.DataModel.WebProductView>("WebProductViews");
                }
                return _WebProductViews;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebShoppingCartItem> WebShoppingCartItems
        {
            get
            {
                if ((_WebShoppingCartItems == null))
                {
                    // WebShoppingCartItems and its Badge, Questionnaire and Workflow sets each
                    // have their own field and are created independently.
                    _WebShoppingCartItems = base.CreateObjectSet<Model.OBNORA.DataModel.WebShoppingCartItem>("WebShoppingCartItems");
                }
                return _WebShoppingCartItems;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebShoppingCartItemBadge> WebShoppingCartItemBadges
        {
            get
            {
                if ((_WebShoppingCartItemBadges == null))
                {
                    // The literal "WebShoppingCartItemBadges" must match the entity set for
                    // WebShoppingCartItemBadge, or the first read throws.
                    _WebShoppingCartItemBadges = base.CreateObjectSet<Model.OBNORA.DataModel.WebShoppingCartItemBadge>("WebShoppingCartItemBadges");
                }
                return _WebShoppingCartItemBadges;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebShoppingCartItemQuestionnaire> WebShoppingCartItemQuestionnaires
        {
            get
            {
                if ((_WebShoppingCartItemQuestionnaires == null))
                {
                    // WebShoppingCartItemQuestionnaires is created lazily and then reused for the
                    // rest of the context's lifetime.
                    _WebShoppingCartItemQuestionnaires = base.CreateObjectSet<Model.OBNORA.DataModel.WebShoppingCartItemQuestionnaire>("WebShoppingCartItemQuestionnaires");
                }
                return _WebShoppingCartItemQuestionnaires;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.WebShoppingCartItemWorkflow> WebShoppingCartItemWorkflows
        {
            get
            {
                if ((_WebShoppingCartItemWorkflows == null))
                {
                    // Entities added to WebShoppingCartItemWorkflows stay in the Added state until
                    // SaveChanges writes them.
                    _WebShoppingCartItemWorkflows = base.CreateObjectSet<Model.OBNORA.DataModel.WebShoppingCartItemWorkflow>("WebShoppingCartItemWorkflows");
                }
                return _WebShoppingCartItemWorkflows;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ProductPricingInfo> ProductPricingInfos
        {
            get
            {
                if ((_ProductPricingInfos == null))
                {
                    // ProductPricingInfos and ProductYourPriceInfos are independent sets, and
                    // reading one leaves the other's field null.
                    _ProductPricingInfos = base.CreateObjectSet<Model.OBNORA.DataModel.ProductPricingInfo>("ProductPricingInfos");
                }
                return _ProductPricingInfos;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public ObjectSet<Model.OBNORA.DataModel.ProductYourPriceInfo> ProductYourPriceInfos
        {
            get
            {
                if ((_ProductYourPriceInfos == null))
                {
                    // The set name "ProductYourPriceInfos" pairs with the ProductYourPriceInfo
                    // type, and both must keep matching the model for the lookup to succeed.
                    _ProductYourPriceInfos = base.CreateObjectSet<Model.OBNORA.DataModel.ProductYourPriceInfo>("ProductYourPriceInfos");
                }
                return _ProductYourPriceInfos;
            }
        }

        #endregion

        #region AddTo Methods

        /// <summary>
        /// Deprecated Method for adding a new object to the AddCommitteeMembersInputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddCommitteeMembersInputs(AddCommitteeMembersInput entity)
        {
            // AddObject resolves the unqualified set name against DefaultContainerName and marks
            // the entity as Added. The insert happens only when SaveChanges runs, and a null
            // entity makes AddObject throw.
            base.AddObject("AddCommitteeMembersInputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddCommitteeMembersOutputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddCommitteeMembersOutputs(AddCommitteeMembersOutput entity)
        {
            // This method passes the set name straight to AddObject and does not read any
            // ObjectSet property, so calling it creates no cached set.
            base.AddObject("AddCommitteeMembersOutputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddListOfProductsToCartInputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddListOfProductsToCartInputs(AddListOfProductsToCartInput entity)
        {
            // AddObject also adds any related objects reachable through the entity's navigation
            // properties that the context is not yet tracking, so one call can queue several
            // inserts.
            base.AddObject("AddListOfProductsToCartInputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddListOfProductsToCartOutputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddListOfProductsToCartOutputs(AddListOfProductsToCartOutput entity)
        {
            // Until SaveChanges succeeds, the added entity has a temporary key. If SaveChanges
            // throws, the entity stays in the Added state.
            base.AddObject("AddListOfProductsToCartOutputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationContactInputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationContactInputs(AddMemberApplicationContactInput entity)
        {
            // The set name is a literal checked only at run time, so a name that matches no set in
            // the container makes AddObject throw.
            base.AddObject("AddMemberApplicationContactInputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationContactOutputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationContactOutputs(AddMemberApplicationContactOutput entity)
        {
            // Worked example: calling this method and then SaveChanges sends one insert for the
            // entity, plus any untracked related objects reachable from it.
            base.AddObject("AddMemberApplicationContactOutputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationCustomerInputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationCustomerInputs(AddMemberApplicationCustomerInput entity)
        {
            // The entity is only queued here, and nothing is written until SaveChanges runs on
            // this same context.
            base.AddObject("AddMemberApplicationCustomerInputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationCustomerOutputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationCustomerOutputs(AddMemberApplicationCustomerOutput entity)
        {
            // Adding through this method and adding through the matching ObjectSet's Add method
            // both put the entity in the Added state under the same set.
            base.AddObject("AddMemberApplicationCustomerOutputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationSignatureInputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationSignatureInputs(AddMemberApplicationSignatureInput entity)
        {
            // AddObject uses the string "AddMemberApplicationSignatureInputs" to pick the target
            // set, so the argument type and the set must agree.
            base.AddObject("AddMemberApplicationSignatureInputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationSignatureOutputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationSignatureOutputs(AddMemberApplicationSignatureOutput entity)
        {
            // Like the other AddTo methods, this one returns nothing. Callers see failures only as
            // exceptions from AddObject or from a later SaveChanges.
            base.AddObject("AddMemberApplicationSignatureOutputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationUnionInputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationUnionInputs(AddMemberApplicationUnionInput entity)
        {
            // The entity set name passed here matches the method name's suffix exactly, and it is
            // the only link between this method and its set.
            base.AddObject("AddMemberApplicationUnionInputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddMemberApplicationUnionOutputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddMemberApplicationUnionOutputs(AddMemberApplicationUnionOutput entity)
        {
            // This call registers the entity with the context's state manager, so it is included
            // in the next SaveChanges on this context.
            base.AddObject("AddMemberApplicationUnionOutputs", entity);
        }
    
        /// <summary>
        /// Deprecated Method for adding a new object to the AddressInfos EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddressInfos(AddressInfo entity)
        {
            // Adding to "AddressInfos" queues the AddressInfo for insertion and also picks up any
            // untracked related objects in its graph.
            base.AddObject("AddressInfos", entity);
        }

        /// <summary>
        /// Deprecated Method for adding a new object to the AddShoppingCartItemAndQuestionnaireInputs EntitySet. Consider using the .Add method of the associated ObjectSet&lt;T&gt; property instead.
        /// </summary>
        public void AddToAddShoppingCartItemAndQuestionnaireInputs(AddShoppingCartItemAndQuestionnaireInput entity)
        {
            // The method passes the long set name verbatim to AddObject, so renaming the set in
            // the model requires changing this string as well.
            base.AddObject("AddShoppingCartItemAndQuestionnaireInputs", entity);
        }
        #endregion
    }

    #endregion
    
}

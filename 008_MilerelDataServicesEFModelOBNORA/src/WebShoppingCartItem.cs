/*
 * Defines an Entity Framework entity type with one non-nullable Int64 key and a long run of
 * nullable scalar properties, each stored in its own private backing field. The static factory
 * builds an instance by sending every argument through the public setters, so construction gets
 * the same validation and change notifications as later edits. Each setter compares the incoming
 * value with its field and returns early when they are equal; otherwise it raises the changing
 * notification, stores the value through StructuralObject.SetValidValue, then raises the changed
 * notification. Every property carries DataMember and the class is a reference-preserving data
 * contract, so a serialized graph keeps one shared copy of an instance that it reaches by several
 * paths. No property is computed from another: prices, totals, counts and flags hold exactly what
 * callers assign.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebShoppingCartItem")]
    public class WebShoppingCartItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new WebShoppingCartItem object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="webShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="addedOn">Initial value of the AddedOn property.</param>
        /// <param name="addToOrderFlag">Initial value of the AddToOrderFlag property.</param>
        /// <param name="alwaysRenewFlag">Initial value of the AlwaysRenewFlag property.</param>
        /// <param name="amount">Initial value of the Amount property.</param>
        /// <param name="anonymousUserId">Initial value of the AnonymousUserId property.</param>
        /// <param name="changedOn">Initial value of the ChangedOn property.</param>
        /// <param name="componentProductId">Initial value of the ComponentProductId property.</param>
        /// <param name="concurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="deliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
        /// <param name="hasValidScheduledPriceFlag">Initial value of the HasValidScheduledPriceFlag property.</param>
        /// <param name="labelName">Initial value of the LabelName property.</param>
        /// <param name="marketCode">Initial value of the MarketCode property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="optedOutFlag">Initial value of the OptedOutFlag property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="payFrequencyCode">Initial value of the PayFrequencyCode property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="qualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        /// <param name="quantity">Initial value of the Quantity property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="relatedWebShoppingCartItemId">Initial value of the RelatedWebShoppingCartItemId property.</param>
        /// <param name="segmentName">Initial value of the SegmentName property.</param>
        /// <param name="segmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="segmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="segmentRuleCode">Initial value of the SegmentRuleCode property.</param>
        /// <param name="shipLabelName">Initial value of the ShipLabelName property.</param>
        /// <param name="shipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="shipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="umbrellaOptionProductId">Initial value of the UmbrellaOptionProductId property.</param>
        /// <param name="wishListFlag">Initial value of the WishListFlag property.</param>
        /// <param name="parentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="memberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="listPrice">Initial value of the ListPrice property.</param>
        /// <param name="yourPrice">Initial value of the YourPrice property.</param>
        /// <param name="cECredits">Initial value of the CECredits property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="longName">Initial value of the LongName property.</param>
        /// <param name="shortName">Initial value of the ShortName property.</param>
        /// <param name="startDate">Initial value of the StartDate property.</param>
        /// <param name="endDate">Initial value of the EndDate property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="directPriceUpdateFlag">Initial value of the DirectPriceUpdateFlag property.</param>
        /// <param name="maxBadges">Initial value of the MaxBadges property.</param>
        /// <param name="maxTickets">Initial value of the MaxTickets property.</param>
        /// <param name="membersOnlyFlag">Initial value of the MembersOnlyFlag property.</param>
        /// <param name="currencyLockCode">Initial value of the CurrencyLockCode property.</param>
        /// <param name="productCode">Initial value of the ProductCode property.</param>
        /// <param name="productTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="dCDFileId">Initial value of the DCDFileId property.</param>
        /// <param name="dCDFileName">Initial value of the DCDFileName property.</param>
        /// <param name="dCDFileTitle">Initial value of the DCDFileTitle property.</param>
        /// <param name="invCountAvailable">Initial value of the InvCountAvailable property.</param>
        /// <param name="mTGAvailableCount">Initial value of the MTGAvailableCount property.</param>
        /// <param name="mTGWaitListAvailableCount">Initial value of the MTGWaitListAvailableCount property.</param>
        /// <param name="shoppingCartTag">Initial value of the ShoppingCartTag property.</param>
        /// <param name="rateCodeDescription">Initial value of the RateCodeDescription property.</param>
        /// <param name="rateStructureDescription">Initial value of the RateStructureDescription property.</param>
        /// <param name="cECreditType">Initial value of the CECreditType property.</param>
        /// <param name="umbrellaOption1">Initial value of the UmbrellaOption1 property.</param>
        /// <param name="umbrellaOption2">Initial value of the UmbrellaOption2 property.</param>
        /// <param name="totalOfYourPrice">Initial value of the TotalOfYourPrice property.</param>
        /// <param name="preferredCurrency">Initial value of the PreferredCurrency property.</param>
        /// <param name="preferredCurrencySymbol">Initial value of the PreferredCurrencySymbol property.</param>
        /// <param name="workflowId">Initial value of the WorkflowId property.</param>
        /// <param name="workflowName">Initial value of the WorkflowName property.</param>
        /// <param name="shippableFlag">Initial value of the ShippableFlag property.</param>
        /// <param name="faciltiyName">Initial value of the FaciltiyName property.</param>
        /// <param name="meetingBadgeConfigId">Initial value of the MeetingBadgeConfigId property.</param>
        /// <param name="sessionRoom">Initial value of the SessionRoom property.</param>
        /// <param name="mbrSubBenefitFlag">Initial value of the MbrSubBenefitFlag property.</param>
        /// <param name="productURL">Initial value of the ProductURL property.</param>
        /// <param name="awardNomineeNominationId">Initial value of the AwardNomineeNominationId property.</param>
        /// <param name="eligibleForFreeShipping">Initial value of the EligibleForFreeShipping property.</param>
        /// <param name="anonymousFlag">Initial value of the AnonymousFlag property.</param>
        /// <param name="appealCode">Initial value of the AppealCode property.</param>
        /// <param name="inTributeToDescription">Initial value of the InTributeToDescription property.</param>
        /// <param name="listDonorAs">Initial value of the ListDonorAs property.</param>
        /// <param name="matchingGiftCompanyName">Initial value of the MatchingGiftCompanyName property.</param>
        /// <param name="matchingGiftEmployeeName">Initial value of the MatchingGiftEmployeeName property.</param>
        /// <param name="pledgePeriods">Initial value of the PledgePeriods property.</param>
        /// <param name="recurringGiftFlag">Initial value of the RecurringGiftFlag property.</param>
        /// <param name="tributeTypeCode">Initial value of the TributeTypeCode property.</param>
        public static WebShoppingCartItem CreateWebShoppingCartItem(global::System.String entityGUID, global::System.Int64 webShoppingCartItemId, global::System.String addedBy, global::System.String changedBy, global::System.DateTime addedOn, global::System.Boolean addToOrderFlag, global::System.Boolean alwaysRenewFlag, global::System.Decimal amount, global::System.String anonymousUserId, global::System.DateTime changedOn, global::System.Int64 componentProductId, global::System.String concurrencyId, global::System.String deliveryMethodCode, global::System.Boolean hasValidScheduledPriceFlag, global::System.String labelName, global::System.String marketCode, global::System.String masterCustomerId, global::System.Boolean optedOutFlag, global::System.Int32 orderLineNumber, global::System.String orderNumber, global::System.String organizationId, global::System.String organizationUnitId, global::System.String payFrequencyCode, global::System.Int64 productId, global::System.String qualifiedRateStructures, global::System.Int32 quantity, global::System.String rateCode, global::System.String rateStructure, global::System.Int64 relatedWebShoppingCartItemId, global::System.String segmentName, global::System.String segmentQualifier1, global::System.String segmentQualifier2, global::System.String segmentRuleCode, global::System.String shipLabelName, global::System.String shipMasterCustomerId, global::System.Int32 shipSubCustomerId, global::System.Int32 subCustomerId, global::System.Int64 umbrellaOptionProductId, global::System.Boolean wishListFlag, global::System.String parentProduct, global::System.Decimal memberPrice, global::System.Decimal listPrice, global::System.Decimal yourPrice, global::System.Decimal cECredits, global::System.String subsystem, global::System.String longName, global::System.String shortName, global::System.DateTime startDate, global::System.DateTime endDate, global::System.String currencyCode, global::System.Boolean directPriceUpdateFlag, global::System.Int32 maxBadges, global::System.Int32 maxTickets, global::System.Boolean membersOnlyFlag, global::System.String currencyLockCode, global::System.String productCode, global::System.String productTypeCode, global::System.Int64 dCDFileId, global::System.String dCDFileName, global::System.String dCDFileTitle, global::System.Int32 invCountAvailable, global::System.Int32 mTGAvailableCount, global::System.Int32 mTGWaitListAvailableCount, global::System.String shoppingCartTag, global::System.String rateCodeDescription, global::System.String rateStructureDescription, global::System.String cECreditType, global::System.String umbrellaOption1, global::System.String umbrellaOption2, global::System.Decimal totalOfYourPrice, global::System.String preferredCurrency, global::System.String preferredCurrencySymbol, global::System.String workflowId, global::System.String workflowName, global::System.Boolean shippableFlag, global::System.String faciltiyName, global::System.Int64 meetingBadgeConfigId, global::System.String sessionRoom, global::System.Boolean mbrSubBenefitFlag, global::System.String productURL, global::System.Int64 awardNomineeNominationId, global::System.Boolean eligibleForFreeShipping, global::System.Boolean anonymousFlag, global::System.String appealCode, global::System.String inTributeToDescription, global::System.String listDonorAs, global::System.String matchingGiftCompanyName, global::System.String matchingGiftEmployeeName, global::System.Int32 pledgePeriods, global::System.Boolean recurringGiftFlag, global::System.String tributeTypeCode)
        {
            // The new instance starts with every backing field at its default: null for strings
            // and nullable types, 0 for the key. Each line below goes through a public setter, so
            // an argument equal to that default raises no notification. Passing 0 for
            // webShoppingCartItemId or null for addedBy leaves those fields untouched. Any
            // argument aimed at a nullable value-typed property differs from null, so it always
            // fires the changing and changed pair.
            WebShoppingCartItem webShoppingCartItem = new WebShoppingCartItem();
            // Assignments follow the parameter order, but no setter reads another property.
            // Reordering these lines therefore changes only the order in which notifications fire,
            // not the values the finished instance holds.
            webShoppingCartItem.EntityGUID = entityGUID;
            // The key is set like any other property and is the only argument whose target is
            // non-nullable. Nothing here checks that it is unique, positive or non-zero, so the
            // caller must supply a suitable value.
            webShoppingCartItem.WebShoppingCartItemId = webShoppingCartItemId;
            webShoppingCartItem.AddedBy = addedBy;
            webShoppingCartItem.ChangedBy = changedBy;
            // addedOn is a plain DateTime that converts implicitly to the nullable property type,
            // so an item built by this factory can never have a null AddedOn. A caller who needs
            // null must set the property after creation. The same holds for every bool, decimal,
            // Int32 and Int64 argument in this method.
            webShoppingCartItem.AddedOn = addedOn;
            webShoppingCartItem.AddToOrderFlag = addToOrderFlag;
            webShoppingCartItem.AlwaysRenewFlag = alwaysRenewFlag;
            // The decimal argument converts to decimal? without loss, and its scale travels with
            // it. An amount passed as 10.50 is stored with two decimal places, and 10.5 with one.
            webShoppingCartItem.Amount = amount;
            webShoppingCartItem.AnonymousUserId = anonymousUserId;
            webShoppingCartItem.ChangedOn = changedOn;
            webShoppingCartItem.ComponentProductId = componentProductId;
            webShoppingCartItem.ConcurrencyId = concurrencyId;
            webShoppingCartItem.DeliveryMethodCode = deliveryMethodCode;
            webShoppingCartItem.HasValidScheduledPriceFlag = hasValidScheduledPriceFlag;
            webShoppingCartItem.LabelName = labelName;
            webShoppingCartItem.MarketCode = marketCode;
            webShoppingCartItem.MasterCustomerId = masterCustomerId;
            webShoppingCartItem.OptedOutFlag = optedOutFlag;
            webShoppingCartItem.OrderLineNumber = orderLineNumber;
            webShoppingCartItem.OrderNumber = orderNumber;
            webShoppingCartItem.OrganizationId = organizationId;
            webShoppingCartItem.OrganizationUnitId = organizationUnitId;
            webShoppingCartItem.PayFrequencyCode = payFrequencyCode;
            webShoppingCartItem.ProductId = productId;
            webShoppingCartItem.QualifiedRateStructures = qualifiedRateStructures;
            // quantity arrives as a plain Int32, so this factory always gives Quantity a number.
            // Zero and negative values pass through unchanged, because neither the factory nor the
            // setter checks a range.
            webShoppingCartItem.Quantity = quantity;
            webShoppingCartItem.RateCode = rateCode;
            webShoppingCartItem.RateStructure = rateStructure;
            // The related item id is stored as a plain number. The factory does not look up, load
            // or attach the item that carries that id.
            webShoppingCartItem.RelatedWebShoppingCartItemId = relatedWebShoppingCartItemId;
            webShoppingCartItem.SegmentName = segmentName;
            webShoppingCartItem.SegmentQualifier1 = segmentQualifier1;
            webShoppingCartItem.SegmentQualifier2 = segmentQualifier2;
            webShoppingCartItem.SegmentRuleCode = segmentRuleCode;
            webShoppingCartItem.ShipLabelName = shipLabelName;
            webShoppingCartItem.ShipMasterCustomerId = shipMasterCustomerId;
            // The parameter list mixes string and numeric ids. The compiler catches a string
            // passed where an Int32 is expected, such as shipMasterCustomerId in place of
            // shipSubCustomerId. It cannot catch two same-typed neighbours such as
            // segmentQualifier1 and segmentQualifier2 placed in each other's slots.
            webShoppingCartItem.ShipSubCustomerId = shipSubCustomerId;
            webShoppingCartItem.SubCustomerId = subCustomerId;
            webShoppingCartItem.UmbrellaOptionProductId = umbrellaOptionProductId;
            webShoppingCartItem.WishListFlag = wishListFlag;
            webShoppingCartItem.ParentProduct = parentProduct;
            webShoppingCartItem.MemberPrice = memberPrice;
            webShoppingCartItem.ListPrice = listPrice;
            // memberPrice, listPrice and yourPrice are three independent arguments. The factory
            // does not compare them or choose one from the others.
            webShoppingCartItem.YourPrice = yourPrice;
            webShoppingCartItem.CECredits = cECredits;
            webShoppingCartItem.Subsystem = subsystem;
            webShoppingCartItem.LongName = longName;
            webShoppingCartItem.ShortName = shortName;
            // startDate and endDate are assigned independently, and no step checks that startDate
            // falls on or before endDate.
            webShoppingCartItem.StartDate = startDate;
            webShoppingCartItem.EndDate = endDate;
            webShoppingCartItem.CurrencyCode = currencyCode;
            webShoppingCartItem.DirectPriceUpdateFlag = directPriceUpdateFlag;
            webShoppingCartItem.MaxBadges = maxBadges;
            webShoppingCartItem.MaxTickets = maxTickets;
            webShoppingCartItem.MembersOnlyFlag = membersOnlyFlag;
            webShoppingCartItem.CurrencyLockCode = currencyLockCode;
            webShoppingCartItem.ProductCode = productCode;
            webShoppingCartItem.ProductTypeCode = productTypeCode;
            webShoppingCartItem.DCDFileId = dCDFileId;
            webShoppingCartItem.DCDFileName = dCDFileName;
            webShoppingCartItem.DCDFileTitle = dCDFileTitle;
            webShoppingCartItem.InvCountAvailable = invCountAvailable;
            webShoppingCartItem.MTGAvailableCount = mTGAvailableCount;
            webShoppingCartItem.MTGWaitListAvailableCount = mTGWaitListAvailableCount;
            webShoppingCartItem.ShoppingCartTag = shoppingCartTag;
            webShoppingCartItem.RateCodeDescription = rateCodeDescription;
            webShoppingCartItem.RateStructureDescription = rateStructureDescription;
            webShoppingCartItem.CECreditType = cECreditType;
            webShoppingCartItem.UmbrellaOption1 = umbrellaOption1;
            webShoppingCartItem.UmbrellaOption2 = umbrellaOption2;
            // totalOfYourPrice is stored as given. The factory does not compute it from yourPrice
            // and quantity, so the caller must keep the three consistent.
            webShoppingCartItem.TotalOfYourPrice = totalOfYourPrice;
            webShoppingCartItem.PreferredCurrency = preferredCurrency;
            webShoppingCartItem.PreferredCurrencySymbol = preferredCurrencySymbol;
            webShoppingCartItem.WorkflowId = workflowId;
            webShoppingCartItem.WorkflowName = workflowName;
            webShoppingCartItem.ShippableFlag = shippableFlag;
            // The parameter and property names are spelled faciltiyName and FaciltiyName. A caller
            // using named arguments must use that exact spelling.
            webShoppingCartItem.FaciltiyName = faciltiyName;
            webShoppingCartItem.MeetingBadgeConfigId = meetingBadgeConfigId;
            webShoppingCartItem.SessionRoom = sessionRoom;
            webShoppingCartItem.MbrSubBenefitFlag = mbrSubBenefitFlag;
            webShoppingCartItem.ProductURL = productURL;
            webShoppingCartItem.AwardNomineeNominationId = awardNomineeNominationId;
            webShoppingCartItem.EligibleForFreeShipping = eligibleForFreeShipping;
            webShoppingCartItem.AnonymousFlag = anonymousFlag;
            webShoppingCartItem.AppealCode = appealCode;
            webShoppingCartItem.InTributeToDescription = inTributeToDescription;
            webShoppingCartItem.ListDonorAs = listDonorAs;
            webShoppingCartItem.MatchingGiftCompanyName = matchingGiftCompanyName;
            webShoppingCartItem.MatchingGiftEmployeeName = matchingGiftEmployeeName;
            webShoppingCartItem.PledgePeriods = pledgePeriods;
            webShoppingCartItem.RecurringGiftFlag = recurringGiftFlag;
            webShoppingCartItem.TributeTypeCode = tributeTypeCode;
            // Returns the populated instance. The factory does not attach it to any context, so
            // adding it to a context and saving it are left to the caller.
            return webShoppingCartItem;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            // Notification order matters here. The changing notification must fire while the field
            // still holds the old value, and the changed notification after the new value is
            // stored, so listeners can see both states in turn.
            set
            {
                // String != is an ordinal, case-sensitive value comparison. Assigning "abc" over
                // "abc" returns early with no notification, while assigning "ABC" over "abc" fires
                // both. Null and the empty string count as different values.
                if (_EntityGUID != value)
                {
                    // The string passed must match the property name exactly, because it names the
                    // member that changed. If the property is renamed, this string and the one two
                    // lines below must change with it.
                    ReportPropertyChanging("EntityGUID");
                    // The second argument, true, lets SetValidValue accept null for this string.
                    // The overload rejects null only when that flag is false, and it accepts an
                    // empty string either way.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Within this class, only the setter above writes this field. Writing the field directly
        /// elsewhere would skip both change notifications.
        /// </summary>
        private global::System.String _EntityGUID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 WebShoppingCartItemId
        {
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                // Int64 comparison is exact. Setting the key to the value it already holds, such
                // as 42 over 42, returns without any notification.
                if (_WebShoppingCartItemId != value)
                {
                    // This is the only property marked as the entity key and the only one marked
                    // non-nullable, so it is the value the model uses to tell instances apart.
                    ReportPropertyChanging("WebShoppingCartItemId");
                    // The Int64 overload of SetValidValue takes no nullable flag, because a plain
                    // long cannot hold null.
                    _WebShoppingCartItemId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                }
            }
        }
        /// <summary>
        /// Holds 0 on a freshly constructed instance until the factory or a caller assigns a key.
        /// </summary>
        private global::System.Int64 _WebShoppingCartItemId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Uses the same ordinal comparison as the other strings, so trailing spaces count:
                // "user" and "user " are different values and fire notifications. Nothing here
                // trims or changes case.
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                // Nothing in this class updates ChangedBy or ChangedOn when other properties
                // change. Each holds only what a caller assigns.
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // Comparison on a nullable type is lifted: null against null is equal and returns
                // early, and null against any date is unequal. DateTime equality compares ticks
                // only, so a local and a UTC value with the same ticks count as equal, and the
                // stored Kind stays as it was.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // value has type DateTime?, so this call resolves to the nullable DateTime
                    // overload of SetValidValue, which accepts null.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        /// <summary>
        /// Null on a new instance, and it stays null only if the property is never assigned. The
        /// factory always assigns it.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _AddedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AddToOrderFlag
        {
            get
            {
                return _AddToOrderFlag;
            }
            set
            {
                // A nullable bool has three states. Moving from null to false fires both
                // notifications, even though false is the default of a plain bool.
                if (_AddToOrderFlag != value)
                {
                    ReportPropertyChanging("AddToOrderFlag");
                    _AddToOrderFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToOrderFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AddToOrderFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AlwaysRenewFlag
        {
            get
            {
                return _AlwaysRenewFlag;
            }
            set
            {
                // Going from true to null fires both notifications, because null and true are
                // unequal. Assigning null when the field is already null returns early.
                if (_AlwaysRenewFlag != value)
                {
                    ReportPropertyChanging("AlwaysRenewFlag");
                    _AlwaysRenewFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlwaysRenewFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AlwaysRenewFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> Amount
        {
            get
            {
                return _Amount;
            }
            set
            {
                // Decimal equality ignores scale. With 10.5 stored, assigning 10.50 compares
                // equal, so the setter returns early and the stored value keeps its single decimal
                // place.
                if (_Amount != value)
                {
                    ReportPropertyChanging("Amount");
                    // The nullable decimal overload stores the value as given. Negative amounts
                    // and zero are accepted, and no rounding is applied here.
                    _Amount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Amount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                // This class enforces no link between AnonymousUserId and MasterCustomerId: both
                // can be set, either one, or neither.
                if (_AnonymousUserId != value)
                {
                    ReportPropertyChanging("AnonymousUserId");
                    _AnonymousUserId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                }
            }
        }
        private global::System.String _AnonymousUserId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Independent of AddedOn. This setter does not check that ChangedOn falls on or
                // after AddedOn.
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ComponentProductId
        {
            get
            {
                return _ComponentProductId;
            }
            set
            {
                // A plain Int64? scalar. Zero and negative numbers are stored as given, and the
                // equality test treats null as distinct from 0.
                if (_ComponentProductId != value)
                {
                    ReportPropertyChanging("ComponentProductId");
                    _ComponentProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ComponentProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ComponentProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Stored and compared as an ordinary string. This class never reads the value
                // back, so any use of it happens outside the entity.
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private global::System.String _ConcurrencyId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DeliveryMethodCode
        {
            get
            {
                return _DeliveryMethodCode;
            }
            set
            {
                // Codes are compared ordinally, so "mail" and "MAIL" are different values and
                // switching between them fires notifications. Nothing here normalizes case.
                if (_DeliveryMethodCode != value)
                {
                    ReportPropertyChanging("DeliveryMethodCode");
                    _DeliveryMethodCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                }
            }
        }
        private global::System.String _DeliveryMethodCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> HasValidScheduledPriceFlag
        {
            get
            {
                return _HasValidScheduledPriceFlag;
            }
            set
            {
                // This flag is not derived from MemberPrice, ListPrice or YourPrice. No setter
                // here updates it when those prices change.
                if (_HasValidScheduledPriceFlag != value)
                {
                    ReportPropertyChanging("HasValidScheduledPriceFlag");
                    _HasValidScheduledPriceFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasValidScheduledPriceFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _HasValidScheduledPriceFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                // LabelName and ShipLabelName are separate fields. Setting one leaves the other as
                // it was.
                if (_LabelName != value)
                {
                    ReportPropertyChanging("LabelName");
                    _LabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                }
            }
        }
        private global::System.String _LabelName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                // Any string is accepted, including an empty one. An empty string differs from
                // null, so assigning "" over null fires both notifications.
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }
        private global::System.String _MarketCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // MasterCustomerId is a string, while SubCustomerId is an Int32?. A caller moving
                // an id between them must convert the type explicitly.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> OptedOutFlag
        {
            get
            {
                return _OptedOutFlag;
            }
            set
            {
                // Three states again: null, false and true are each distinct, so every transition
                // between two of them raises the notification pair.
                if (_OptedOutFlag != value)
                {
                    ReportPropertyChanging("OptedOutFlag");
                    _OptedOutFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOutFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _OptedOutFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // OrderLineNumber is an Int32?, while OrderNumber below is a string. The entity
                // does not check that a line number is present only when an order number is.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // Compared ordinally as text. "0001" and "1" are different order numbers here,
                // even though they read as the same integer.
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // OrganizationId and OrganizationUnitId are assigned independently, and neither
                // setter validates the other's value.
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Any string is stored as given, including one with leading or trailing spaces.
                // Those spaces take part in the equality test.
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PayFrequencyCode
        {
            get
            {
                return _PayFrequencyCode;
            }
            set
            {
                // Stored as a free-form code. Nothing here restricts it to a set of allowed
                // values.
                if (_PayFrequencyCode != value)
                {
                    ReportPropertyChanging("PayFrequencyCode");
                    _PayFrequencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayFrequencyCode");
                }
            }
        }
        private global::System.String _PayFrequencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // ProductId, ComponentProductId and UmbrellaOptionProductId are separate Int64?
                // fields. None of their setters reads or updates the others.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                // Held as a single string. The class does not split, parse or check it against
                // RateStructure.
                if (_QualifiedRateStructures != value)
                {
                    ReportPropertyChanging("QualifiedRateStructures");
                    _QualifiedRateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Int32? with no range check. A quantity of 0 or -1 is stored unchanged, and null
                // is distinct from 0, so going from null to 0 fires both notifications.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Quantity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                // RateCode and RateCodeDescription are stored separately. Changing the code does
                // not refresh its description, and the reverse holds too.
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // Like RateCode, this has a separate description property that its setter leaves
                // untouched.
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> RelatedWebShoppingCartItemId
        {
            get
            {
                return _RelatedWebShoppingCartItemId;
            }
            set
            {
                // A plain scalar, not a navigation property. Setting it loads no related entity,
                // and the class checks neither that the id exists nor that it differs from this
                // item's own key.
                if (_RelatedWebShoppingCartItemId != value)
                {
                    ReportPropertyChanging("RelatedWebShoppingCartItemId");
                    _RelatedWebShoppingCartItemId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedWebShoppingCartItemId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _RelatedWebShoppingCartItemId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentName
        {
            get
            {
                return _SegmentName;
            }
            set
            {
                // SegmentName, SegmentQualifier1, SegmentQualifier2 and SegmentRuleCode are four
                // independent strings. No setter keeps them consistent with one another.
                if (_SegmentName != value)
                {
                    ReportPropertyChanging("SegmentName");
                    _SegmentName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentName");
                }
            }
        }
        private global::System.String _SegmentName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                // Ordinal comparison applies, so a change in case alone still counts as a change
                // and raises notifications.
                if (_SegmentQualifier1 != value)
                {
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private global::System.String _SegmentQualifier1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                // Independent of SegmentQualifier1. Setting one never clears or copies into the
                // other.
                if (_SegmentQualifier2 != value)
                {
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                }
            }
        }
        private global::System.String _SegmentQualifier2;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentRuleCode
        {
            get
            {
                return _SegmentRuleCode;
            }
            set
            {
                // Stored as given. This class applies no rule based on the code.
                if (_SegmentRuleCode != value)
                {
                    ReportPropertyChanging("SegmentRuleCode");
                    _SegmentRuleCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentRuleCode");
                }
            }
        }
        private global::System.String _SegmentRuleCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipLabelName
        {
            get
            {
                return _ShipLabelName;
            }
            set
            {
                // An empty ShipLabelName is a real value and differs from null. Nothing here falls
                // back to LabelName when this one is empty.
                if (_ShipLabelName != value)
                {
                    ReportPropertyChanging("ShipLabelName");
                    _ShipLabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipLabelName");
                }
            }
        }
        private global::System.String _ShipLabelName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                // ShipMasterCustomerId is a string, paired with the Int32? ShipSubCustomerId
                // below. Neither setter requires the other to be set.
                if (_ShipMasterCustomerId != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // Int32? comparison: assigning 5 over 5 returns early, while assigning null over
                // 5, or 5 over null, fires both notifications.
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // No check ties this value to MasterCustomerId. Zero and negative numbers are
                // stored as given.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> UmbrellaOptionProductId
        {
            get
            {
                return _UmbrellaOptionProductId;
            }
            set
            {
                // Stored independently of UmbrellaOption1 and UmbrellaOption2. Setting the product
                // id does not fill in those text fields.
                if (_UmbrellaOptionProductId != value)
                {
                    ReportPropertyChanging("UmbrellaOptionProductId");
                    _UmbrellaOptionProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaOptionProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _UmbrellaOptionProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> WishListFlag
        {
            get
            {
                return _WishListFlag;
            }
            set
            {
                // WishListFlag and AddToOrderFlag are separate fields, so both can be true at
                // once. Nothing here makes them exclusive.
                if (_WishListFlag != value)
                {
                    ReportPropertyChanging("WishListFlag");
                    _WishListFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WishListFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _WishListFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ParentProduct
        {
            get
            {
                return _ParentProduct;
            }
            set
            {
                // ParentProduct is a string, while ProductId is an Int64?. The class does not
                // convert between them or check that they agree.
                if (_ParentProduct != value)
                {
                    ReportPropertyChanging("ParentProduct");
                    _ParentProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                }
            }
        }
        private global::System.String _ParentProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // MemberPrice, ListPrice and YourPrice are compared and stored independently.
                // Decimal equality again ignores scale, so 25.0 over 25.00 returns early.
                if (_MemberPrice != value)
                {
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _MemberPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Nothing requires ListPrice to be at least MemberPrice or YourPrice. Any decimal,
                // including a negative one, is stored.
                if (_ListPrice != value)
                {
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _ListPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // YourPrice does not update TotalOfYourPrice. A caller who changes this price must
                // set the total separately if the two should agree.
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _YourPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> CECredits
        {
            get
            {
                return _CECredits;
            }
            set
            {
                // A nullable decimal, so fractional values such as 1.5 are kept exactly. Null
                // differs from 0, so going from null to 0 fires notifications.
                if (_CECredits != value)
                {
                    ReportPropertyChanging("CECredits");
                    _CECredits = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CECredits");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _CECredits;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // Stored as free text and compared ordinally. No lookup against known values
                // happens here.
                if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LongName
        {
            get
            {
                return _LongName;
            }
            set
            {
                // LongName and ShortName are independent. Neither setter checks length or derives
                // one name from the other.
                if (_LongName != value)
                {
                    ReportPropertyChanging("LongName");
                    _LongName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongName");
                }
            }
        }
        private global::System.String _LongName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                // The empty string and null are different values here, so clearing with "" and
                // clearing with null leave the field in different states.
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // Comparison uses ticks only. A StartDate that differs only in DateTimeKind
                // compares equal, so it is not stored and the old Kind is kept.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _StartDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // No check against StartDate. An EndDate earlier than StartDate is accepted, and
                // so is a null EndDate alongside a set StartDate.
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _EndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // CurrencyCode, CurrencyLockCode, PreferredCurrency and PreferredCurrencySymbol
                // are four separate strings. Changing one leaves the others as they were.
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> DirectPriceUpdateFlag
        {
            get
            {
                return _DirectPriceUpdateFlag;
            }
            set
            {
                // Does not change any price field when set. It is a stored flag like the others,
                // with null, false and true all distinct.
                if (_DirectPriceUpdateFlag != value)
                {
                    ReportPropertyChanging("DirectPriceUpdateFlag");
                    _DirectPriceUpdateFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectPriceUpdateFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DirectPriceUpdateFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> MaxBadges
        {
            get
            {
                return _MaxBadges;
            }
            set
            {
                // MaxBadges and MaxTickets hold whatever is assigned. Nothing here limits Quantity
                // by either of them.
                if (_MaxBadges != value)
                {
                    ReportPropertyChanging("MaxBadges");
                    _MaxBadges = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxBadges");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MaxBadges;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> MaxTickets
        {
            get
            {
                return _MaxTickets;
            }
            set
            {
                // Int32? with no lower bound. Null, 0 and negative values are all stored as
                // distinct states.
                if (_MaxTickets != value)
                {
                    ReportPropertyChanging("MaxTickets");
                    _MaxTickets = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxTickets");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MaxTickets;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> MembersOnlyFlag
        {
            get
            {
                return _MembersOnlyFlag;
            }
            set
            {
                // Not checked against any customer data in this class. Setting it to true
                // restricts nothing here.
                if (_MembersOnlyFlag != value)
                {
                    ReportPropertyChanging("MembersOnlyFlag");
                    _MembersOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnlyFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _MembersOnlyFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencyLockCode
        {
            get
            {
                return _CurrencyLockCode;
            }
            set
            {
                // Stored separately from CurrencyCode. The class does not apply the lock when
                // CurrencyCode changes.
                if (_CurrencyLockCode != value)
                {
                    ReportPropertyChanging("CurrencyLockCode");
                    _CurrencyLockCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyLockCode");
                }
            }
        }
        private global::System.String _CurrencyLockCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                // ProductCode and ProductTypeCode are strings compared ordinally, so "ABC" and
                // "abc" are different codes here.
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                // Independent of ProductCode. Changing the product code does not reset the type
                // code, or the reverse.
                if (_ProductTypeCode != value)
                {
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        private global::System.String _ProductTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> DCDFileId
        {
            get
            {
                return _DCDFileId;
            }
            set
            {
                // DCDFileId, DCDFileName and DCDFileTitle are stored independently. Setting the id
                // does not fill in the name or title.
                if (_DCDFileId != value)
                {
                    ReportPropertyChanging("DCDFileId");
                    _DCDFileId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DCDFileId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _DCDFileId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DCDFileName
        {
            get
            {
                return _DCDFileName;
            }
            set
            {
                // Stored as plain text. No file access happens in this class when the name
                // changes.
                if (_DCDFileName != value)
                {
                    ReportPropertyChanging("DCDFileName");
                    _DCDFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DCDFileName");
                }
            }
        }
        private global::System.String _DCDFileName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DCDFileTitle
        {
            get
            {
                return _DCDFileTitle;
            }
            set
            {
                // Ordinal comparison again: a title that differs only in case still counts as a
                // change and fires notifications.
                if (_DCDFileTitle != value)
                {
                    ReportPropertyChanging("DCDFileTitle");
                    _DCDFileTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DCDFileTitle");
                }
            }
        }
        private global::System.String _DCDFileTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> InvCountAvailable
        {
            get
            {
                return _InvCountAvailable;
            }
            set
            {
                // A stored count, not a live one. Nothing in this class decrements it when
                // Quantity rises, so it can fall out of step with the actual figure.
                if (_InvCountAvailable != value)
                {
                    ReportPropertyChanging("InvCountAvailable");
                    _InvCountAvailable = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InvCountAvailable");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _InvCountAvailable;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> MTGAvailableCount
        {
            get
            {
                return _MTGAvailableCount;
            }
            set
            {
                // As with InvCountAvailable, the value is only what was assigned. The class
                // compares it with neither Quantity nor MaxTickets.
                if (_MTGAvailableCount != value)
                {
                    ReportPropertyChanging("MTGAvailableCount");
                    _MTGAvailableCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MTGAvailableCount");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MTGAvailableCount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> MTGWaitListAvailableCount
        {
            get
            {
                return _MTGWaitListAvailableCount;
            }
            set
            {
                // Separate from MTGAvailableCount. Each count changes only through its own setter.
                if (_MTGWaitListAvailableCount != value)
                {
                    ReportPropertyChanging("MTGWaitListAvailableCount");
                    _MTGWaitListAvailableCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MTGWaitListAvailableCount");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MTGWaitListAvailableCount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShoppingCartTag
        {
            get
            {
                return _ShoppingCartTag;
            }
            set
            {
                // Any string, including an empty one, is accepted. The tag is never read inside
                // this class.
                if (_ShoppingCartTag != value)
                {
                    ReportPropertyChanging("ShoppingCartTag");
                    _ShoppingCartTag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                }
            }
        }
        private global::System.String _ShoppingCartTag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateCodeDescription
        {
            get
            {
                return _RateCodeDescription;
            }
            set
            {
                // A stored description, not looked up from RateCode. Changing RateCode leaves this
                // text as it was.
                if (_RateCodeDescription != value)
                {
                    ReportPropertyChanging("RateCodeDescription");
                    _RateCodeDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescription");
                }
            }
        }
        private global::System.String _RateCodeDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateStructureDescription
        {
            get
            {
                return _RateStructureDescription;
            }
            set
            {
                // As with RateCodeDescription, this text is not refreshed when RateStructure
                // changes.
                if (_RateStructureDescription != value)
                {
                    ReportPropertyChanging("RateStructureDescription");
                    _RateStructureDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructureDescription");
                }
            }
        }
        private global::System.String _RateStructureDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CECreditType
        {
            get
            {
                return _CECreditType;
            }
            set
            {
                // CECreditType and CECredits are independent. A credit amount can be set while the
                // type stays null, and the reverse.
                if (_CECreditType != value)
                {
                    ReportPropertyChanging("CECreditType");
                    _CECreditType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CECreditType");
                }
            }
        }
        private global::System.String _CECreditType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String UmbrellaOption1
        {
            get
            {
                return _UmbrellaOption1;
            }
            set
            {
                // UmbrellaOption1 and UmbrellaOption2 are two independent strings. Neither is
                // derived from UmbrellaOptionProductId.
                if (_UmbrellaOption1 != value)
                {
                    ReportPropertyChanging("UmbrellaOption1");
                    _UmbrellaOption1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UmbrellaOption1");
                }
            }
        }
        private global::System.String _UmbrellaOption1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String UmbrellaOption2
        {
            get
            {
                return _UmbrellaOption2;
            }
            set
            {
                // Same handling as UmbrellaOption1: stored as given, with null and the empty
                // string counted as different values.
                if (_UmbrellaOption2 != value)
                {
                    ReportPropertyChanging("UmbrellaOption2");
                    _UmbrellaOption2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UmbrellaOption2");
                }
            }
        }
        private global::System.String _UmbrellaOption2;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> TotalOfYourPrice
        {
            get
            {
                return _TotalOfYourPrice;
            }
            set
            {
                // Not computed in this class. With YourPrice 20 and Quantity 3, the total remains
                // whatever was last assigned, and becomes 60 only if a caller sets it.
                if (_TotalOfYourPrice != value)
                {
                    ReportPropertyChanging("TotalOfYourPrice");
                    // Stored without rounding. A total with more decimal places than the prices
                    // keeps all of them.
                    _TotalOfYourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalOfYourPrice");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalOfYourPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PreferredCurrency
        {
            get
            {
                return _PreferredCurrency;
            }
            set
            {
                // PreferredCurrency is separate from CurrencyCode. The class converts no amount
                // when either one changes.
                if (_PreferredCurrency != value)
                {
                    ReportPropertyChanging("PreferredCurrency");
                    _PreferredCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrency");
                }
            }
        }
        private global::System.String _PreferredCurrency;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PreferredCurrencySymbol
        {
            get
            {
                return _PreferredCurrencySymbol;
            }
            set
            {
                // Stored as given and never checked against PreferredCurrency, so the two can
                // disagree.
                if (_PreferredCurrencySymbol != value)
                {
                    ReportPropertyChanging("PreferredCurrencySymbol");
                    _PreferredCurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrencySymbol");
                }
            }
        }
        private global::System.String _PreferredCurrencySymbol;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowId
        {
            get
            {
                return _WorkflowId;
            }
            set
            {
                // WorkflowId is a string, not a number, so ids are compared as text: "07" and "7"
                // are different values.
                if (_WorkflowId != value)
                {
                    ReportPropertyChanging("WorkflowId");
                    _WorkflowId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowId");
                }
            }
        }
        private global::System.String _WorkflowId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                // Independent of WorkflowId. The name is not looked up from the id.
                if (_WorkflowName != value)
                {
                    ReportPropertyChanging("WorkflowName");
                    _WorkflowName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                }
            }
        }
        private global::System.String _WorkflowName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ShippableFlag
        {
            get
            {
                return _ShippableFlag;
            }
            set
            {
                // ShippableFlag and EligibleForFreeShipping are set independently. Nothing stops
                // an item from being marked eligible for free shipping while not shippable.
                if (_ShippableFlag != value)
                {
                    ReportPropertyChanging("ShippableFlag");
                    _ShippableFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShippableFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ShippableFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FaciltiyName
        {
            get
            {
                return _FaciltiyName;
            }
            set
            {
                // The property keeps the name FaciltiyName as written. The notification strings on
                // these lines use the same spelling and must change with it.
                if (_FaciltiyName != value)
                {
                    ReportPropertyChanging("FaciltiyName");
                    _FaciltiyName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FaciltiyName");
                }
            }
        }
        private global::System.String _FaciltiyName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> MeetingBadgeConfigId
        {
            get
            {
                return _MeetingBadgeConfigId;
            }
            set
            {
                // A plain Int64? scalar with no navigation. Setting it loads no configuration.
                if (_MeetingBadgeConfigId != value)
                {
                    ReportPropertyChanging("MeetingBadgeConfigId");
                    _MeetingBadgeConfigId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MeetingBadgeConfigId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SessionRoom
        {
            get
            {
                return _SessionRoom;
            }
            set
            {
                // Free text compared ordinally, so case and spacing differences count as changes.
                if (_SessionRoom != value)
                {
                    ReportPropertyChanging("SessionRoom");
                    _SessionRoom = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionRoom");
                }
            }
        }
        private global::System.String _SessionRoom;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> MbrSubBenefitFlag
        {
            get
            {
                return _MbrSubBenefitFlag;
            }
            set
            {
                // A three-state flag like the others. Moving from null to false still fires both
                // notifications.
                if (_MbrSubBenefitFlag != value)
                {
                    ReportPropertyChanging("MbrSubBenefitFlag");
                    _MbrSubBenefitFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MbrSubBenefitFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _MbrSubBenefitFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductURL
        {
            get
            {
                return _ProductURL;
            }
            set
            {
                // Any string is stored as given, including one that is not a well-formed URI. Two
                // values that differ only in case still count as different.
                if (_ProductURL != value)
                {
                    ReportPropertyChanging("ProductURL");
                    _ProductURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductURL");
                }
            }
        }
        private global::System.String _ProductURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> AwardNomineeNominationId
        {
            get
            {
                return _AwardNomineeNominationId;
            }
            set
            {
                // Stored as a number only. Zero and negative values pass through, and null stays
                // distinct from 0.
                if (_AwardNomineeNominationId != value)
                {
                    ReportPropertyChanging("AwardNomineeNominationId");
                    _AwardNomineeNominationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNomineeNominationId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _AwardNomineeNominationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> EligibleForFreeShipping
        {
            get
            {
                return _EligibleForFreeShipping;
            }
            set
            {
                // Independent of ShippableFlag and DeliveryMethodCode. No setter here derives this
                // flag from either of them.
                if (_EligibleForFreeShipping != value)
                {
                    ReportPropertyChanging("EligibleForFreeShipping");
                    _EligibleForFreeShipping = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForFreeShipping");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EligibleForFreeShipping;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AnonymousFlag
        {
            get
            {
                return _AnonymousFlag;
            }
            set
            {
                // AnonymousFlag and AnonymousUserId are separate fields. Setting the flag does not
                // clear or require the user id.
                if (_AnonymousFlag != value)
                {
                    ReportPropertyChanging("AnonymousFlag");
                    _AnonymousFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnonymousFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AnonymousFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AppealCode
        {
            get
            {
                return _AppealCode;
            }
            set
            {
                // Stored as a free-form code, compared ordinally, and never read inside this
                // class.
                if (_AppealCode != value)
                {
                    ReportPropertyChanging("AppealCode");
                    _AppealCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AppealCode");
                }
            }
        }
        private global::System.String _AppealCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String InTributeToDescription
        {
            get
            {
                return _InTributeToDescription;
            }
            set
            {
                // InTributeToDescription and TributeTypeCode are independent. A description can be
                // present while the type code is null, and the reverse.
                if (_InTributeToDescription != value)
                {
                    ReportPropertyChanging("InTributeToDescription");
                    _InTributeToDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InTributeToDescription");
                }
            }
        }
        private global::System.String _InTributeToDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ListDonorAs
        {
            get
            {
                return _ListDonorAs;
            }
            set
            {
                // Any string, empty or not, is stored. The class does not fall back to a customer
                // or label name when it is empty.
                if (_ListDonorAs != value)
                {
                    ReportPropertyChanging("ListDonorAs");
                    _ListDonorAs = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListDonorAs");
                }
            }
        }
        private global::System.String _ListDonorAs;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MatchingGiftCompanyName
        {
            get
            {
                return _MatchingGiftCompanyName;
            }
            set
            {
                // MatchingGiftCompanyName and MatchingGiftEmployeeName are set independently.
                // Neither setter requires the other.
                if (_MatchingGiftCompanyName != value)
                {
                    ReportPropertyChanging("MatchingGiftCompanyName");
                    _MatchingGiftCompanyName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftCompanyName");
                }
            }
        }
        private global::System.String _MatchingGiftCompanyName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MatchingGiftEmployeeName
        {
            get
            {
                return _MatchingGiftEmployeeName;
            }
            set
            {
                // Ordinal comparison: a change in case alone, such as a capitalized first letter,
                // still raises both notifications.
                if (_MatchingGiftEmployeeName != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployeeName");
                    _MatchingGiftEmployeeName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployeeName");
                }
            }
        }
        private global::System.String _MatchingGiftEmployeeName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> PledgePeriods
        {
            get
            {
                return _PledgePeriods;
            }
            set
            {
                // Int32? with no range check. Zero or a negative number of periods is stored as
                // given, and null stays distinct from 0.
                if (_PledgePeriods != value)
                {
                    ReportPropertyChanging("PledgePeriods");
                    _PledgePeriods = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PledgePeriods");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PledgePeriods;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> RecurringGiftFlag
        {
            get
            {
                return _RecurringGiftFlag;
            }
            set
            {
                // Not tied to PledgePeriods. A recurring gift can carry null periods, and periods
                // can be set while this flag is false.
                if (_RecurringGiftFlag != value)
                {
                    ReportPropertyChanging("RecurringGiftFlag");
                    _RecurringGiftFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurringGiftFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RecurringGiftFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeTypeCode
        {
            get
            {
                return _TributeTypeCode;
            }
            set
            {
                // The last property follows the same pattern as the rest: compare, return early
                // when equal, otherwise notify, store and notify.
                if (_TributeTypeCode != value)
                {
                    ReportPropertyChanging("TributeTypeCode");
                    _TributeTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeTypeCode");
                }
            }
        }
        /// <summary>
        /// Like every other backing field, this one is written only through its setter, so the
        /// change notifications always stay in step with the stored value.
        /// </summary>
        private global::System.String _TributeTypeCode;

        #endregion

    }

    #endregion

    
}

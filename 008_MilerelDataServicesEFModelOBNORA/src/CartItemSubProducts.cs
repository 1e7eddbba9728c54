/*
 * Describes one sub-product line of a cart item as an Entity Framework entity, holding its key,
 * product and rate identifiers, quantity, price, renewal and opt-out flags, and registrant counts.
 * The factory builds an instance and assigns each value through its property setter. Each setter
 * compares the old and new values, reports the coming change, validates and stores the value, then
 * reports the finished change. Related entities are not stored in fields here: every navigation
 * property asks the relationship manager using a relationship name and a role name, and both must
 * match the model exactly. The entity links to a parent CartItemProduct, to two
 * MtgRegCustomerProductListOutput owners, and to collections of meeting badges and chapter benefit
 * items.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Namespaces
    
    using Interfaces = Milerel.DataServices.Common.Interfaces;
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CartItemSubProducts")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CartItemSubProducts : Interfaces::BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CartItemSubProducts object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="UmbrellaProductId">Initial value of the UmbrellaProductId property.</param>
        /// <param name="AlwaysRenewFlag">Initial value of the AlwaysRenewFlag property.</param>
        /// <param name="DeliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
        /// <param name="OptedOutFlag">Initial value of the OptedOutFlag property.</param>
        /// <param name="DoNotAddToOrder">Initial value of the DoNotAddToOrder property.</param>
        /// <param name="UniqueID">Initial value of the UniqueID property.</param>
        /// <param name="GuestRegistrantsCount">Initial value of the GuestRegistrantsCount property.</param>
        /// <param name="IsGuestRegistrantSession">Initial value of the IsGuestRegistrantSession property.</param>
        /// <param name="IsDailyRateSession">Initial value of the IsDailyRateSession property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="MbrSubBenefitFlag">Initial value of the MbrSubBenefitFlag property.</param>
        /// <param name="MaxRegistrantRegistrations">Initial value of the MaxRegistrantRegistrations property.</param>
        /// <param name="AvailableMaxRegistrantRegistrations">Initial value of the AvailableMaxRegistrantRegistrations property.</param>
        public static CartItemSubProducts CreateCartItemSubProducts(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String RateStructure, global::System.String RateCode, global::System.Int32 Quantity, global::System.String Subsystem, global::System.Decimal Price, global::System.Int64 UmbrellaProductId, global::System.Boolean AlwaysRenewFlag, global::System.String DeliveryMethodCode, global::System.Boolean OptedOutFlag, global::System.Boolean DoNotAddToOrder, global::System.Int64 UniqueID, global::System.Int32 GuestRegistrantsCount, global::System.Boolean IsGuestRegistrantSession, global::System.Boolean IsDailyRateSession, global::System.Int32 OrderLineNumber, global::System.Boolean MbrSubBenefitFlag, global::System.Int32 MaxRegistrantRegistrations, global::System.Int32 AvailableMaxRegistrantRegistrations)
        {
            // The new object is not attached to any context, so the caller must add or attach it
            // before it is saved.
            CartItemSubProducts cartItemSubProducts = new CartItemSubProducts();
            // Every assignment goes through the public setter, so validation applies here too; a
            // null InternalKey makes SetValidValue throw a ConstraintException before the object
            // is returned.
            cartItemSubProducts.InternalKey = InternalKey;
            cartItemSubProducts.NavigationKey = NavigationKey;
            // ProductId starts at 0, so passing 0 makes the setter skip its block and report
            // nothing, but the stored result is still 0.
            cartItemSubProducts.ProductId = ProductId;
            cartItemSubProducts.RateStructure = RateStructure;
            cartItemSubProducts.RateCode = RateCode;
            // The Int32 argument widens to the nullable property, so an entity built here never
            // starts with a null Quantity; null can only be set later through the property.
            cartItemSubProducts.Quantity = Quantity;
            cartItemSubProducts.Subsystem = Subsystem;
            // The same widening applies to Price and every other nullable value property below, so
            // each of them gets a real value, even if it is 0 or false.
            cartItemSubProducts.Price = Price;
            cartItemSubProducts.UmbrellaProductId = UmbrellaProductId;
            cartItemSubProducts.AlwaysRenewFlag = AlwaysRenewFlag;
            cartItemSubProducts.DeliveryMethodCode = DeliveryMethodCode;
            cartItemSubProducts.OptedOutFlag = OptedOutFlag;
            cartItemSubProducts.DoNotAddToOrder = DoNotAddToOrder;
            // UniqueID gets whatever the caller passes; this class does nothing to make it unique.
            cartItemSubProducts.UniqueID = UniqueID;
            cartItemSubProducts.GuestRegistrantsCount = GuestRegistrantsCount;
            cartItemSubProducts.IsGuestRegistrantSession = IsGuestRegistrantSession;
            cartItemSubProducts.IsDailyRateSession = IsDailyRateSession;
            cartItemSubProducts.OrderLineNumber = OrderLineNumber;
            cartItemSubProducts.MbrSubBenefitFlag = MbrSubBenefitFlag;
            cartItemSubProducts.MaxRegistrantRegistrations = MaxRegistrantRegistrations;
            cartItemSubProducts.AvailableMaxRegistrantRegistrations = AvailableMaxRegistrantRegistrations;
            // All twenty-one properties are set by this point; navigation properties stay empty
            // until related entities are assigned or loaded.
            return cartItemSubProducts;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // InternalKey is the only property marked as an entity key, so it is how the context
            // tells two CartItemSubProducts apart.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares content with ordinal rules, so assigning an equal
                // string held in a different instance reports no change.
                if (_InternalKey != value)
                {
                    // Reporting before the assignment lets change tracking capture the old value
                    // while the field still holds it; swapping this call with the assignment would
                    // record the new value as the original.
                    ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue that null is not allowed, so a non-null
                    // value is stored and a null one throws a ConstraintException.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the field holds the new value, so listeners that read
                    // InternalKey see the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it is written only through the setter so that every
        /// change is reported.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Unlike the key, this string may be cleared to null, because the setter passes
                // true to SetValidValue.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // With true as the second argument, a null value is stored without an
                    // exception.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
    public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // A long is compared by value, so assigning the same product id twice reports the
                // change only once.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // The Int64 overload of SetValidValue has nothing to reject and returns the
                    // value as given.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Int64 _ProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
    public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // Case matters in the comparison: changing "A" to "a" counts as a change and is
                // reported.
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    // Because true is passed, null is accepted and stored here.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                // RateCode may be null and follows the same compare, report and store order as the
                // other strings.
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Int32? Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Nullable comparison is lifted: null against 0 counts as different and is
                // reported, while null against null counts as equal and does nothing.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    // The nullable overload of SetValidValue passes null and non-null values
                    // through unchanged.
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        private global::System.Int32? _Quantity;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
    public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // Subsystem follows the same compare, report and store order as the other string
                // properties.
                if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    // Since true is passed, a null Subsystem is stored without an exception.
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Decimal? Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // Decimal equality ignores scale, so when the field holds 1.0m, assigning 1.00m is
                // treated as equal; the setter skips its block and the field keeps 1.0m.
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    // The nullable decimal is stored as given; this setter applies no rounding and
                    // no range check.
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private global::System.Decimal? _Price;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? UmbrellaProductId
        {
            get
            {
                return _UmbrellaProductId;
            }
            set
            {
                // UmbrellaProductId is nullable, so null and 0 count as different values and
                // switching between them is reported.
                if (_UmbrellaProductId != value)
                {
                    ReportPropertyChanging("UmbrellaProductId");
                    _UmbrellaProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaProductId");
                }
            }
        }
        private global::System.Int64? _UmbrellaProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Boolean? AlwaysRenewFlag
        {
            get
            {
                return _AlwaysRenewFlag;
            }
            set
            {
                // The flag has three states: null, true and false. Moving from null to false
                // counts as a change.
                if (_AlwaysRenewFlag != value)
                {
                    ReportPropertyChanging("AlwaysRenewFlag");
                    _AlwaysRenewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlwaysRenewFlag");
                }
            }
        }
        private global::System.Boolean? _AlwaysRenewFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.String DeliveryMethodCode
        {
            get
            {
                return _DeliveryMethodCode;
            }
            set
            {
                // The comparison is ordinal and case-sensitive, so codes that differ only in
                // letter case count as different.
                if (_DeliveryMethodCode != value)
                {
                    ReportPropertyChanging("DeliveryMethodCode");
                    _DeliveryMethodCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                }
            }
        }
        private global::System.String _DeliveryMethodCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Boolean? OptedOutFlag
        {
            get
            {
                return _OptedOutFlag;
            }
            set
            {
                // OptedOutFlag is a nullable bool, so null, true and false are each stored and
                // compared as distinct values.
                if (_OptedOutFlag != value)
                {
                    ReportPropertyChanging("OptedOutFlag");
                    _OptedOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOutFlag");
                }
            }
        }
        private global::System.Boolean? _OptedOutFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? DoNotAddToOrder
        {
            get
            {
                return _DoNotAddToOrder;
            }
            set
            {
                // Only a real change of DoNotAddToOrder among null, true and false is reported.
                if (_DoNotAddToOrder != value)
                {
                    ReportPropertyChanging("DoNotAddToOrder");
                    _DoNotAddToOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotAddToOrder");
                }
            }
        }
        private global::System.Boolean? _DoNotAddToOrder;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int64? UniqueID
        {
            get
            {
                return _UniqueID;
            }
            set
            {
                // UniqueID is not part of the entity key, and the setter does nothing to make it
                // unique; equal values on two entities are accepted.
                if (_UniqueID != value)
                {
                    ReportPropertyChanging("UniqueID");
                    _UniqueID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueID");
                }
            }
        }
        private global::System.Int64? _UniqueID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Int32? GuestRegistrantsCount
        {
            get
            {
                return _GuestRegistrantsCount;
            }
            set
            {
                // The setter applies no range rule, so any Int32 value, including a negative one,
                // or null is stored as given.
                if (_GuestRegistrantsCount != value)
                {
                    ReportPropertyChanging("GuestRegistrantsCount");
                    _GuestRegistrantsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GuestRegistrantsCount");
                }
            }
        }
        private global::System.Int32? _GuestRegistrantsCount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Boolean? IsGuestRegistrantSession
        {
            get
            {
                return _IsGuestRegistrantSession;
            }
            set
            {
                // IsGuestRegistrantSession is kept independently of GuestRegistrantsCount; neither
                // setter reads or changes the other.
                if (_IsGuestRegistrantSession != value)
                {
                    ReportPropertyChanging("IsGuestRegistrantSession");
                    _IsGuestRegistrantSession = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsGuestRegistrantSession");
                }
            }
        }
        private global::System.Boolean? _IsGuestRegistrantSession;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Boolean? IsDailyRateSession
        {
            get
            {
                return _IsDailyRateSession;
            }
            set
            {
                // IsDailyRateSession is a nullable bool and is only reported when its state
                // actually changes.
                if (_IsDailyRateSession != value)
                {
                    ReportPropertyChanging("IsDailyRateSession");
                    _IsDailyRateSession = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDailyRateSession");
                }
            }
        }
        private global::System.Boolean? _IsDailyRateSession;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Int32? OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // No check for order or uniqueness is made, so two sub-products may carry the same
                // OrderLineNumber.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Int32? _OrderLineNumber;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Boolean? MbrSubBenefitFlag
        {
            get
            {
                return _MbrSubBenefitFlag;
            }
            set
            {
                // MbrSubBenefitFlag is a nullable bool, and a change among its three states is the
                // only thing that triggers a report.
                if (_MbrSubBenefitFlag != value)
                {
                    ReportPropertyChanging("MbrSubBenefitFlag");
                    _MbrSubBenefitFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MbrSubBenefitFlag");
                }
            }
        }
        private global::System.Boolean? _MbrSubBenefitFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Int32? MaxRegistrantRegistrations
        {
            get
            {
                return _MaxRegistrantRegistrations;
            }
            set
            {
                // MaxRegistrantRegistrations is stored as given; the setter applies no range rule.
                if (_MaxRegistrantRegistrations != value)
                {
                    ReportPropertyChanging("MaxRegistrantRegistrations");
                    _MaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxRegistrantRegistrations");
                }
            }
        }
        private global::System.Int32? _MaxRegistrantRegistrations;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
    public global::System.Int32? AvailableMaxRegistrantRegistrations
        {
            get
            {
                return _AvailableMaxRegistrantRegistrations;
            }
            set
            {
                // Nothing here links this value to MaxRegistrantRegistrations, so it is stored
                // even when it is larger than the maximum.
                if (_AvailableMaxRegistrantRegistrations != value)
                {
                    ReportPropertyChanging("AvailableMaxRegistrantRegistrations");
                    _AvailableMaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableMaxRegistrantRegistrations");
                }
            }
        }
        private global::System.Int32? _AvailableMaxRegistrantRegistrations;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct")]
        public CartItemProduct SubProducts
        {
            get
            {
                // Value is null when no CartItemProduct is related or loaded, so callers must
                // check for null before use.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct").Value;
            }
            // Assigning an entity sets the relationship, and assigning null clears it; the
            // relationship manager keeps both ends of the relationship in step.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct").Value = value;
            }
        }
        /// <summary>
        /// Hidden from designer property grids; it exposes the EntityReference itself, so callers
        /// can load it or check whether it is loaded.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CartItemProduct> SubProductsReference
        {
            // Both this property and SubProducts use the same relationship and role names, so they
            // read the same reference.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct");
            }
            set
            {
                // A null assignment is ignored, so the reference the manager already holds stays
                // in place; only a non-null reference is handed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="CartItemMeetingBadges", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemMeetingBadges))]
        [XmlArray("SessionBadges")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemMeetingBadges")]
        public EntityCollection<CartItemMeetingBadges> SessionBadges
        {
            // The collection comes from the relationship manager and not from a field; an entity
            // with no badges returns an empty collection.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemMeetingBadges>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemMeetingBadges");
            }
            set
            {
                // A null assignment is ignored; a non-null collection is passed to
                // InitializeRelatedCollection so the manager takes it as this end of the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemMeetingBadges>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemMeetingBadges", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="ChapterBenefitCartItem", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.ChapterBenefitCartItem))]
        [XmlArray("ChapterBenifits")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "ChapterBenefitCartItem")]
        public EntityCollection<ChapterBenefitCartItem> ChapterBenifits
        {
            // XML serialization writes these items under the element name shown in the attributes;
            // the manager supplies the collection, which is empty when no items are related.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ChapterBenefitCartItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "ChapterBenefitCartItem");
            }
            set
            {
                // As with SessionBadges, a null assignment leaves the current collection
                // unchanged.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ChapterBenefitCartItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "ChapterBenefitCartItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput SavedDailyProducts
        {
            // SavedDailyProducts uses its own relationship, separate from SavedSessionProducts, so
            // a sub-product can point to one MtgRegCustomerProductListOutput through either link,
            // both, or neither.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value;
            }
            // Assigning null clears only the daily-products link and leaves the session-products
            // link unchanged.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// The reference object behind SavedDailyProducts, hidden from designers, for callers that
        /// need to load or inspect it.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerProductListOutput> SavedDailyProductsReference
        {
            get
            {
                // Uses the same relationship and role strings as SavedDailyProducts; a typo in
                // either string would make the two properties point at different ends.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null assignment does nothing, so the existing reference stays in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput SavedSessionProducts
        {
            // Uses a separate relationship from SavedDailyProducts, even though both lead to the
            // same entity type.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value;
            }
            // Assigning null clears only the session-products link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// The EntityReference behind SavedSessionProducts, hidden from designers and included in
        /// data-contract serialization.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerProductListOutput> SavedSessionProductsReference
        {
            // Returns the reference without loading it, so its Value may still be null until the
            // related entity is loaded or attached.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null assignment is ignored, and a non-null reference is handed to
                // InitializeRelatedReference for the session-products relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput", value);
                }
            }
        }

        #endregion

    }
}

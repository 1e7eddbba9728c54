/*
 * Defines a cart sub-product record as an Entity Framework entity that can be serialized with
 * DataContract, XML, SOAP and binary formatters. A static factory builds a detached instance from
 * twenty-one values. Each scalar property setter follows the same pipeline: compare with the
 * stored field, call a partial Changing hook, report the change to the base type's tracking, store
 * the value through StructuralObject.SetValidValue, report completion, then call a partial Changed
 * hook. Navigation properties hold no fields of their own; every read and write goes through the
 * relationship manager, keyed by a fully qualified relationship name and a target role. The links
 * are one parent CartItemProduct, two MtgRegCustomerProductListOutput links and two child
 * collections.
 */
using Milerel.DataServices.Common.Business;
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.Base.DataModel", Name = "CartItemSubProducts")]
    [Serializable()]
    public partial class CartItemSubProducts : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CartItemSubProducts object.
        /// </summary>
        public static CartItemSubProducts CreateCartItemSubProducts(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String RateStructure, global::System.String RateCode, global::System.Int32 Quantity, global::System.String Subsystem, global::System.Decimal Price, global::System.Int64 UmbrellaProductId, global::System.Boolean AlwaysRenewFlag, global::System.String DeliveryMethodCode, global::System.Boolean OptedOutFlag, global::System.Boolean DoNotAddToOrder, global::System.Int64 UniqueID, global::System.Int32 GuestRegistrantsCount, global::System.Boolean IsGuestRegistrantSession, global::System.Boolean IsDailyRateSession, global::System.Int32 OrderLineNumber, global::System.Boolean MbrSubBenefitFlag, global::System.Int32 MaxRegistrantRegistrations, global::System.Int32 AvailableMaxRegistrantRegistrations)
        {
            // The new instance belongs to no context, so the property writes below only run the
            // hooks and change reports and mark nothing as modified in any tracker. Every argument
            // is a non-nullable value type or a string. The nullable properties therefore start
            // with a value, except the strings, which can still be null.
            CartItemSubProducts cartItemSubProducts = new CartItemSubProducts();
            // A null InternalKey does not throw here, even though the key is non-nullable. The
            // fresh field is already null, so the setter's equality check sees no change and skips
            // SetValidValue entirely.
            cartItemSubProducts.InternalKey = InternalKey;
            cartItemSubProducts.NavigationKey = NavigationKey;
            cartItemSubProducts.ProductId = ProductId;
            cartItemSubProducts.RateStructure = RateStructure;
            cartItemSubProducts.RateCode = RateCode;
            // An int argument widens implicitly to the int? property. Passing 0 gives Quantity 0,
            // not null, and the setter fires because null != 0.
            cartItemSubProducts.Quantity = Quantity;
            cartItemSubProducts.Subsystem = Subsystem;
            cartItemSubProducts.Price = Price;
            cartItemSubProducts.UmbrellaProductId = UmbrellaProductId;
            cartItemSubProducts.AlwaysRenewFlag = AlwaysRenewFlag;
            cartItemSubProducts.DeliveryMethodCode = DeliveryMethodCode;
            cartItemSubProducts.OptedOutFlag = OptedOutFlag;
            cartItemSubProducts.DoNotAddToOrder = DoNotAddToOrder;
            cartItemSubProducts.UniqueID = UniqueID;
            cartItemSubProducts.GuestRegistrantsCount = GuestRegistrantsCount;
            cartItemSubProducts.IsGuestRegistrantSession = IsGuestRegistrantSession;
            cartItemSubProducts.IsDailyRateSession = IsDailyRateSession;
            cartItemSubProducts.OrderLineNumber = OrderLineNumber;
            cartItemSubProducts.MbrSubBenefitFlag = MbrSubBenefitFlag;
            cartItemSubProducts.MaxRegistrantRegistrations = MaxRegistrantRegistrations;
            cartItemSubProducts.AvailableMaxRegistrantRegistrations = AvailableMaxRegistrantRegistrations;
            // The caller must attach or add the returned object to a context before any
            // relationship or persistence work tracks it.
            return cartItemSubProducts;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// This is the only property marked as the entity key, so identity inside a context depends
        /// on it. It is also the only string setter that passes false to SetValidValue.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by ordinal value. Assigning "A" over an existing "A" raises
                // no hooks or reports, so a redundant write never marks the entity as changed.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // This is reported before the field changes, so the tracker can record the
                    // original value while it is still in place.
                    ReportPropertyChanging("InternalKey");
                    // A null value here makes SetValidValue throw a ConstraintException. That
                    // happens after OnInternalKeyChanging and ReportPropertyChanging have already
                    // run, so the field keeps its old value and the Changed report and hook never
                    // run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This is reported only after the assignment, so listeners reading InternalKey
                    // see the new value.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks for other parts of this partial class. Their calls in the setter disappear
        /// when no part implements them, so they cost nothing unless defined.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null be stored. Clearing NavigationKey with null therefore
                    // succeeds, unlike InternalKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// A new instance starts with ProductId 0. Setting 0 on it fires nothing, because 0 != 0 is
        /// false; the factory call for 0 leaves no change report.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // For a value type, SetValidValue has no null to check and returns the value
                    // as given.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Int64 _ProductId;
        partial void OnProductIdChanging(global::System.Int64 value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// The mapping attribute marks this column as non-nullable, but the setter passes true to
        /// SetValidValue, so assigning null is stored without an exception at this point.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void OnRateCodeChanging(global::System.String value);
        partial void OnRateCodeChanged();
    
        /// <summary>
        /// The comparison uses lifted nullable operators: null != null is false and null != 3 is
        /// true. Clearing a Quantity of 3 to null therefore fires the full hook and report
        /// sequence, while clearing an already-null one does nothing.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Int32? Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                if (_Quantity != value)
                {
                    OnQuantityChanging(value);
                    ReportPropertyChanging("Quantity");
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                    OnQuantityChanged();
                }
            }
        }
        private global::System.Int32? _Quantity;
        partial void OnQuantityChanging(global::System.Int32? value);
        partial void OnQuantityChanged();
    
        /// <summary>
        /// Like RateStructure, the attribute says non-nullable but true is passed to SetValidValue,
        /// so null is accepted by this setter.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
    
        /// <summary>
        /// Decimal equality ignores scale. Writing 10.00m over a stored 10.0m counts as no change,
        /// so the stored value keeps its original scale and no report is raised.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Decimal? Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    OnPriceChanging(value);
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                    OnPriceChanged();
                }
            }
        }
        private global::System.Decimal? _Price;
        partial void OnPriceChanging(global::System.Decimal? value);
        partial void OnPriceChanged();
    
        /// <summary>
        /// A nullable long. The factory always supplies a value, so null can only come from a later
        /// assignment or from materialized data.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Int64? UmbrellaProductId
        {
            get
            {
                return _UmbrellaProductId;
            }
            set
            {
                if (_UmbrellaProductId != value)
                {
                    OnUmbrellaProductIdChanging(value);
                    ReportPropertyChanging("UmbrellaProductId");
                    _UmbrellaProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaProductId");
                    OnUmbrellaProductIdChanged();
                }
            }
        }
        private global::System.Int64? _UmbrellaProductId;
        partial void OnUmbrellaProductIdChanging(global::System.Int64? value);
        partial void OnUmbrellaProductIdChanged();
    
        /// <summary>
        /// These nullable flags have three states. Going from null to false counts as a change and
        /// fires notifications, so callers cannot treat null and false as the same for change
        /// tracking.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Boolean? AlwaysRenewFlag
        {
            get
            {
                return _AlwaysRenewFlag;
            }
            set
            {
                if (_AlwaysRenewFlag != value)
                {
                    OnAlwaysRenewFlagChanging(value);
                    ReportPropertyChanging("AlwaysRenewFlag");
                    _AlwaysRenewFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlwaysRenewFlag");
                    OnAlwaysRenewFlagChanged();
                }
            }
        }
        private global::System.Boolean? _AlwaysRenewFlag;
        partial void OnAlwaysRenewFlagChanging(global::System.Boolean? value);
        partial void OnAlwaysRenewFlagChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.String DeliveryMethodCode
        {
            get
            {
                return _DeliveryMethodCode;
            }
            set
            {
                if (_DeliveryMethodCode != value)
                {
                    OnDeliveryMethodCodeChanging(value);
                    ReportPropertyChanging("DeliveryMethodCode");
                    // Strings like this pass true, so null clears the code without an exception.
                    _DeliveryMethodCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                    OnDeliveryMethodCodeChanged();
                }
            }
        }
        private global::System.String _DeliveryMethodCode;
        partial void OnDeliveryMethodCodeChanging(global::System.String value);
        partial void OnDeliveryMethodCodeChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Boolean? OptedOutFlag
        {
            get
            {
                return _OptedOutFlag;
            }
            set
            {
                if (_OptedOutFlag != value)
                {
                    OnOptedOutFlagChanging(value);
                    ReportPropertyChanging("OptedOutFlag");
                    _OptedOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOutFlag");
                    OnOptedOutFlagChanged();
                }
            }
        }
        private global::System.Boolean? _OptedOutFlag;
        partial void OnOptedOutFlagChanging(global::System.Boolean? value);
        partial void OnOptedOutFlagChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Boolean? DoNotAddToOrder
        {
            get
            {
                return _DoNotAddToOrder;
            }
            set
            {
                if (_DoNotAddToOrder != value)
                {
                    OnDoNotAddToOrderChanging(value);
                    ReportPropertyChanging("DoNotAddToOrder");
                    _DoNotAddToOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotAddToOrder");
                    OnDoNotAddToOrderChanged();
                }
            }
        }
        private global::System.Boolean? _DoNotAddToOrder;
        partial void OnDoNotAddToOrderChanging(global::System.Boolean? value);
        partial void OnDoNotAddToOrderChanged();
    
        /// <summary>
        /// Despite its name, UniqueID is not part of the entity key and is nullable. The setter
        /// enforces no uniqueness; identity in a context still rests on InternalKey.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Int64? UniqueID
        {
            get
            {
                return _UniqueID;
            }
            set
            {
                if (_UniqueID != value)
                {
                    OnUniqueIDChanging(value);
                    ReportPropertyChanging("UniqueID");
                    _UniqueID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueID");
                    OnUniqueIDChanged();
                }
            }
        }
        private global::System.Int64? _UniqueID;
        partial void OnUniqueIDChanging(global::System.Int64? value);
        partial void OnUniqueIDChanged();
    
        /// <summary>
        /// No range check is applied. Negative counts are stored exactly as they are passed.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Int32? GuestRegistrantsCount
        {
            get
            {
                return _GuestRegistrantsCount;
            }
            set
            {
                if (_GuestRegistrantsCount != value)
                {
                    OnGuestRegistrantsCountChanging(value);
                    ReportPropertyChanging("GuestRegistrantsCount");
                    _GuestRegistrantsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GuestRegistrantsCount");
                    OnGuestRegistrantsCountChanged();
                }
            }
        }
        private global::System.Int32? _GuestRegistrantsCount;
        partial void OnGuestRegistrantsCountChanging(global::System.Int32? value);
        partial void OnGuestRegistrantsCountChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Boolean? IsGuestRegistrantSession
        {
            get
            {
                return _IsGuestRegistrantSession;
            }
            set
            {
                if (_IsGuestRegistrantSession != value)
                {
                    OnIsGuestRegistrantSessionChanging(value);
                    ReportPropertyChanging("IsGuestRegistrantSession");
                    _IsGuestRegistrantSession = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsGuestRegistrantSession");
                    OnIsGuestRegistrantSessionChanged();
                }
            }
        }
        private global::System.Boolean? _IsGuestRegistrantSession;
        partial void OnIsGuestRegistrantSessionChanging(global::System.Boolean? value);
        partial void OnIsGuestRegistrantSessionChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Boolean? IsDailyRateSession
        {
            get
            {
                return _IsDailyRateSession;
            }
            set
            {
                if (_IsDailyRateSession != value)
                {
                    OnIsDailyRateSessionChanging(value);
                    ReportPropertyChanging("IsDailyRateSession");
                    _IsDailyRateSession = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDailyRateSession");
                    OnIsDailyRateSessionChanged();
                }
            }
        }
        private global::System.Boolean? _IsDailyRateSession;
        partial void OnIsDailyRateSessionChanging(global::System.Boolean? value);
        partial void OnIsDailyRateSessionChanged();
    
        /// <summary>
        /// A plain nullable int with no ordering or range rule applied by the setter.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Int32? OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private global::System.Int32? _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Int32? value);
        partial void OnOrderLineNumberChanged();
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Boolean? MbrSubBenefitFlag
        {
            get
            {
                return _MbrSubBenefitFlag;
            }
            set
            {
                if (_MbrSubBenefitFlag != value)
                {
                    OnMbrSubBenefitFlagChanging(value);
                    ReportPropertyChanging("MbrSubBenefitFlag");
                    _MbrSubBenefitFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MbrSubBenefitFlag");
                    OnMbrSubBenefitFlagChanged();
                }
            }
        }
        private global::System.Boolean? _MbrSubBenefitFlag;
        partial void OnMbrSubBenefitFlagChanging(global::System.Boolean? value);
        partial void OnMbrSubBenefitFlagChanged();
    
        /// <summary>
        /// Neither this setter nor AvailableMaxRegistrantRegistrations checks the other value. An
        /// available count larger than the maximum is stored without complaint.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Int32? MaxRegistrantRegistrations
        {
            get
            {
                return _MaxRegistrantRegistrations;
            }
            set
            {
                if (_MaxRegistrantRegistrations != value)
                {
                    OnMaxRegistrantRegistrationsChanging(value);
                    ReportPropertyChanging("MaxRegistrantRegistrations");
                    _MaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxRegistrantRegistrations");
                    OnMaxRegistrantRegistrationsChanged();
                }
            }
        }
        private global::System.Int32? _MaxRegistrantRegistrations;
        partial void OnMaxRegistrantRegistrationsChanging(global::System.Int32? value);
        partial void OnMaxRegistrantRegistrationsChanged();
    
        /// <summary>
        /// Same pipeline as MaxRegistrantRegistrations. The two properties are stored and reported
        /// on their own.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember]
        public global::System.Int32? AvailableMaxRegistrantRegistrations
        {
            get
            {
                return _AvailableMaxRegistrantRegistrations;
            }
            set
            {
                if (_AvailableMaxRegistrantRegistrations != value)
                {
                    OnAvailableMaxRegistrantRegistrationsChanging(value);
                    ReportPropertyChanging("AvailableMaxRegistrantRegistrations");
                    _AvailableMaxRegistrantRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableMaxRegistrantRegistrations");
                    OnAvailableMaxRegistrantRegistrationsChanged();
                }
            }
        }
        private global::System.Int32? _AvailableMaxRegistrantRegistrations;
        partial void OnAvailableMaxRegistrantRegistrationsChanging(global::System.Int32? value);
        partial void OnAvailableMaxRegistrantRegistrationsChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// This is a single-valued link to the parent CartItemProduct. It is left out of XML and
        /// SOAP output, so an XmlSerializer walking parent and children does not loop back up.
        /// DataContract serialization still includes it, and IsReference on the class lets that
        /// serializer handle the cycle.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct")]
        public CartItemProduct SubProducts
        {
            get
            {
                // This returns the Value of the EntityReference, which is null when no related
                // entity is attached or loaded; it does not load anything itself.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference wrapper itself, which allows loading or inspecting the link.
        /// It is hidden from designers and property grids, but it is still a DataMember, so the
        /// reference state travels with DataContract serialization.
        /// </summary>
        [Browsable(false)]
        [DataMember]
        public EntityReference<CartItemProduct> SubProductsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct");
            }
            set
            {
                // A null assignment is ignored, and the existing reference object stays in place.
                // A non-null one is handed to InitializeRelatedReference so that a deserialized
                // reference is wired into this entity's relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemProduct", value);
                }
            }
        }

        /// <summary>
        /// A child collection of badges. Its XML array and item element names are fixed here, so
        /// renaming the property does not change the XML shape.
        /// </summary>
        [XmlArray("SessionBadges")]
        [XmlArrayItem(ElementName="CartItemMeetingBadges", Type=typeof(CartItemMeetingBadges))]
        [DataMember]
        [SoapIgnore]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemMeetingBadges")]
        public EntityCollection<CartItemMeetingBadges> SessionBadges
        {
            get
            {
                // The collection comes from the relationship manager, not from a field. Repeated
                // reads go through the same manager under the same relationship and role names.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemMeetingBadges>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemMeetingBadges");
            }
            set
            {
                // Setting null is ignored. A non-null collection is passed to
                // InitializeRelatedCollection so that a deserialized collection is joined to this
                // entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemMeetingBadges>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemMeetingBadges", value);
                }
            }
        }

        /// <summary>
        /// The XML element name keeps the property's spelling, ChapterBenifits. Any consumer of the
        /// XML must match that spelling exactly, not the corrected word.
        /// </summary>
        [XmlArray("ChapterBenifits")]
        [XmlArrayItem(ElementName="ChapterBenefitCartItem", Type=typeof(ChapterBenefitCartItem))]
        [DataMember]
        [SoapIgnore]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "ChapterBenefitCartItem")]
        public EntityCollection<ChapterBenefitCartItem> ChapterBenifits
        {
            get
            {
                // The relationship name and role name must match the model exactly. A mismatch
                // here fails only when the property is accessed, not at build time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ChapterBenefitCartItem>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "ChapterBenefitCartItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ChapterBenefitCartItem>("Milerel.DataServices.EF.Model.Base.DataModel.CartItemSubProductsChapterBenifitsToChapterBenefitCartItem", "ChapterBenefitCartItem", value);
                }
            }
        }

        /// <summary>
        /// This is one of two links to MtgRegCustomerProductListOutput. It uses the
        /// SavedDailyProducts relationship, so an instance can point to one parent in this role and
        /// to a different parent in the SavedSessionProducts role.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput SavedDailyProducts
        {
            get
            {
                // This returns the related output object for the daily role, or null when none is
                // attached.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// A reference wrapper for the daily-products link, hidden from designers but serialized as
        /// a DataMember.
        /// </summary>
        [Browsable(false)]
        [DataMember]
        public EntityReference<MtgRegCustomerProductListOutput> SavedDailyProductsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null assignment is skipped, so the current wrapper stays as it is.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput", value);
                }
            }
        }

        /// <summary>
        /// This uses a separate relationship from SavedDailyProducts. Setting one link never
        /// changes the other, even when both point at the same output object.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput SavedSessionProducts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// A reference wrapper for the session-products link, hidden from designers but serialized
        /// as a DataMember.
        /// </summary>
        [Browsable(false)]
        [DataMember]
        public EntityReference<MtgRegCustomerProductListOutput> SavedSessionProductsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // As with the other reference wrappers, only a non-null value is handed to
                // InitializeRelatedReference, and null does nothing.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "MtgRegCustomerProductListOutput", value);
                }
            }
        }

        #endregion
    }
}

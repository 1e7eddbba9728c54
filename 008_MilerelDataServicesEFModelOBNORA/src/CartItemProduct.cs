/*
 * Defines a cart line entity for the Entity Framework object layer, with warning 1591 (missing XML
 * comments on public members) turned off for the file. A static factory fills twenty-one scalar
 * values through the public setters. Each scalar setter runs one fixed sequence of partial hooks
 * and change reports around storing its backing field. The navigation properties reach related
 * entities only through the relationship manager obtained via IEntityWithRelationships. Because
 * scalar state lives in private fields and link state in the relationship manager, going through
 * the properties is what keeps change tracking and listeners informed.
 */
#pragma warning disable 1591

using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CartItemProduct")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CartItemProduct : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CartItemProduct object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="shipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="shipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="quantity">Initial value of the Quantity property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="price">Initial value of the Price property.</param>
        /// <param name="umbrellaProductId">Initial value of the UmbrellaProductId property.</param>
        /// <param name="qualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        /// <param name="alwaysRenewFlag">Initial value of the AlwaysRenewFlag property.</param>
        /// <param name="deliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
        /// <param name="optedOutFlag">Initial value of the OptedOutFlag property.</param>
        /// <param name="membershipStartDate">Initial value of the MembershipStartDate property.</param>
        /// <param name="membershipEndDate">Initial value of the MembershipEndDate property.</param>
        /// <param name="anonymousUserId">Initial value of the AnonymousUserId property.</param>
        /// <param name="uniqueID">Initial value of the UniqueID property.</param>
        /// <param name="shipLabelName">Initial value of the ShipLabelName property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        public static CartItemProduct CreateCartItemProduct(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 productId, global::System.String shipMasterCustomerId, global::System.Int32 shipSubCustomerId, global::System.String rateStructure, global::System.String rateCode, global::System.Int32 quantity, global::System.String subsystem, global::System.Decimal price, global::System.Int64 umbrellaProductId, global::System.String qualifiedRateStructures, global::System.Boolean alwaysRenewFlag, global::System.String deliveryMethodCode, global::System.Boolean optedOutFlag, global::System.DateTime membershipStartDate, global::System.DateTime membershipEndDate, global::System.String anonymousUserId, global::System.Int64 uniqueID, global::System.String shipLabelName, global::System.Int32 orderLineNumber)
        {
            // Starts from an instance whose fields hold type defaults: null strings, null
            // nullables and a zero ProductId. Each assignment then goes through the property
            // setter rather than the field. The hooks and change reports therefore run for every
            // value that differs from that default, and are skipped for any value that equals it.
            CartItemProduct cartItemProduct = new CartItemProduct();
            // Because _InternalKey starts null, passing null here fails the inequality guard, so
            // the setter returns before reaching its non-null check. Any non-null key is stored
            // normally.
            cartItemProduct.InternalKey = internalKey;
            cartItemProduct.NavigationKey = navigationKey;
            // ProductId is a plain long, so a productId of 0 equals the default field and the
            // setter skips its hooks and reports entirely. A value of 42 runs the full sequence.
            cartItemProduct.ProductId = productId;
            cartItemProduct.ShipMasterCustomerId = shipMasterCustomerId;
            // The int argument converts implicitly to int?, so this property and every other
            // nullable property always receive a real value from the factory. A caller who wants
            // null there must set the property after creation.
            cartItemProduct.ShipSubCustomerId = shipSubCustomerId;
            cartItemProduct.RateStructure = rateStructure;
            cartItemProduct.RateCode = rateCode;
            cartItemProduct.Quantity = quantity;
            cartItemProduct.Subsystem = subsystem;
            // Price is compared as decimal?, so any price, including 0m, differs from the starting
            // null and is stored. The factory cannot leave Price null.
            cartItemProduct.Price = price;
            cartItemProduct.UmbrellaProductId = umbrellaProductId;
            cartItemProduct.QualifiedRateStructures = qualifiedRateStructures;
            // A false argument becomes a stored false, not null, because false compared with null
            // counts as unequal under the lifted comparison.
            cartItemProduct.AlwaysRenewFlag = alwaysRenewFlag;
            cartItemProduct.DeliveryMethodCode = deliveryMethodCode;
            cartItemProduct.OptedOutFlag = optedOutFlag;
            // Both membership dates are stored exactly as given. This factory enforces no ordering
            // between them.
            cartItemProduct.MembershipStartDate = membershipStartDate;
            cartItemProduct.MembershipEndDate = membershipEndDate;
            cartItemProduct.AnonymousUserId = anonymousUserId;
            cartItemProduct.UniqueID = uniqueID;
            cartItemProduct.ShipLabelName = shipLabelName;
            cartItemProduct.OrderLineNumber = orderLineNumber;
            // The object is returned without being added to any object context here. Attaching it
            // to a context, if needed, is left to the caller.
            return cartItemProduct;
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
            // InternalKey is the only property marked as the entity key, so it alone identifies
            // this item to an object context. The getter returns the backing field with no lookup.
            get
            {
                return _InternalKey;
            }
            set
            {
                // The guard uses string inequality, which compares content ordinally, so assigning
                // "a1" over "A1" counts as a change. Assigning an equal string runs none of the
                // steps below, so no change is reported and no hook fires.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored, so an
                    // implementation in another part of this partial class can still read the old
                    // _InternalKey alongside the incoming value. With no implementation, the call
                    // does nothing.
                    OnInternalKeyChanging(value);
                    // ReportPropertyChanging must come before the assignment so the change tracker
                    // can capture the original value. For a key property of an entity already
                    // tracked in a context, the Entity Framework rejects the change with an
                    // InvalidOperationException at this point, before the field is touched.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false as the nullability flag rejects a null string with
                    // a ConstraintException. A null key can therefore only remain when the field
                    // was already null and the guard skipped this line.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // ReportPropertyChanged follows the store, so listeners see the new value. The
                    // Changed hook runs last, once tracking has been updated.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It stays null until a non-null value is assigned through the
        /// setter.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Every scalar property follows this hook shape. Changing receives the incoming value,
        /// Changed receives nothing, and either can be implemented elsewhere in the partial class.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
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
                // Same guard and ordering as InternalKey.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Unlike InternalKey, this string is passed to SetValidValue with true, so
                    // null is accepted and clears the value. Going from "x" to null counts as a
                    // change and runs the full sequence.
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
                // This is a plain long comparison. ProductId is the only property here whose field
                // cannot hold null, so it always carries some number, and reassigning the same id
                // does nothing.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The single-argument SetValidValue overload for a long returns the value it
                    // is given, so this store step never rejects a value.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    // Null is accepted here, as with NavigationKey, so clearing the value is
                    // reported like any other change.
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // This uses lifted inequality on int?: null against null is equal and skipped,
                // while null against 7, or 7 against null, is a change. Assigning null over a
                // stored value therefore clears it with full reporting.
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
        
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
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    // This string is also passed through with true, so null is stored here as for
                    // the other optional strings.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();
        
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Nothing bounds the value: 0 or a negative quantity is stored as given. Only a
                // change of value, including to or from null, triggers the sequence.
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
        private global::System.Nullable<global::System.Int32> _Quantity;
        partial void OnQuantityChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnQuantityChanged();
        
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // Decimal equality ignores scale. Assigning 10.00m when 10.0m is stored compares
                // equal and is skipped, so the stored scale stays 10.0m, while 10.01m would be
                // stored.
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
        private global::System.Nullable<global::System.Decimal> _Price;
        partial void OnPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnPriceChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> UmbrellaProductId
        {
            get
            {
                return _UmbrellaProductId;
            }
            set
            {
                // Unlike ProductId, this id is a nullable long, so null is a valid state here and
                // is distinct from 0.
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
        private global::System.Nullable<global::System.Int64> _UmbrellaProductId;
        partial void OnUmbrellaProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnUmbrellaProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                if (_QualifiedRateStructures != value)
                {
                    OnQualifiedRateStructuresChanging(value);
                    ReportPropertyChanging("QualifiedRateStructures");
                    // The value is kept as a single string. Any structure inside it is neither
                    // parsed nor checked by this setter.
                    _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                    OnQualifiedRateStructuresChanged();
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        partial void OnQualifiedRateStructuresChanging(global::System.String value);
        partial void OnQualifiedRateStructuresChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AlwaysRenewFlag
        {
            get
            {
                return _AlwaysRenewFlag;
            }
            set
            {
                // True, false and null are three distinct states under the lifted comparison, so
                // moving from false to null is reported as a change.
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
        private global::System.Nullable<global::System.Boolean> _AlwaysRenewFlag;
        partial void OnAlwaysRenewFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAlwaysRenewFlagChanged();
        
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
                if (_DeliveryMethodCode != value)
                {
                    OnDeliveryMethodCodeChanging(value);
                    ReportPropertyChanging("DeliveryMethodCode");
                    _DeliveryMethodCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                    OnDeliveryMethodCodeChanged();
                }
            }
        }
        private global::System.String _DeliveryMethodCode;
        partial void OnDeliveryMethodCodeChanging(global::System.String value);
        partial void OnDeliveryMethodCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> OptedOutFlag
        {
            get
            {
                return _OptedOutFlag;
            }
            set
            {
                // Same three-state comparison as AlwaysRenewFlag. Null and false are treated as
                // different values.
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
        private global::System.Nullable<global::System.Boolean> _OptedOutFlag;
        partial void OnOptedOutFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnOptedOutFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MembershipStartDate
        {
            get
            {
                return _MembershipStartDate;
            }
            set
            {
                // DateTime equality compares ticks only. A value with the same ticks but a
                // different Kind, such as local versus UTC, is treated as unchanged, and the
                // stored Kind is kept.
                if (_MembershipStartDate != value)
                {
                    OnMembershipStartDateChanging(value);
                    ReportPropertyChanging("MembershipStartDate");
                    _MembershipStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipStartDate");
                    OnMembershipStartDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _MembershipStartDate;
        partial void OnMembershipStartDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnMembershipStartDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MembershipEndDate
        {
            get
            {
                return _MembershipEndDate;
            }
            set
            {
                // This date is set independently of MembershipStartDate. The setter does not
                // compare the two, so callers that need an ordered range must keep it themselves.
                if (_MembershipEndDate != value)
                {
                    OnMembershipEndDateChanging(value);
                    ReportPropertyChanging("MembershipEndDate");
                    _MembershipEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipEndDate");
                    OnMembershipEndDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _MembershipEndDate;
        partial void OnMembershipEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnMembershipEndDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                if (_AnonymousUserId != value)
                {
                    OnAnonymousUserIdChanging(value);
                    ReportPropertyChanging("AnonymousUserId");
                    // Null is accepted and clears the stored value.
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                    OnAnonymousUserIdChanged();
                }
            }
        }
        private global::System.String _AnonymousUserId;
        partial void OnAnonymousUserIdChanging(global::System.String value);
        partial void OnAnonymousUserIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> UniqueID
        {
            get
            {
                return _UniqueID;
            }
            set
            {
                // Although nullable and id-like, this is not the entity key. Identity in a context
                // comes from InternalKey alone, so nothing in this class stops two items from
                // sharing a UniqueID.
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
        private global::System.Nullable<global::System.Int64> _UniqueID;
        partial void OnUniqueIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnUniqueIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipLabelName
        {
            get
            {
                return _ShipLabelName;
            }
            set
            {
                if (_ShipLabelName != value)
                {
                    OnShipLabelNameChanging(value);
                    ReportPropertyChanging("ShipLabelName");
                    // Null is accepted; no length or format check happens here.
                    _ShipLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipLabelName");
                    OnShipLabelNameChanged();
                }
            }
        }
        private global::System.String _ShipLabelName;
        partial void OnShipLabelNameChanging(global::System.String value);
        partial void OnShipLabelNameChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Same nullable-int pattern as Quantity. This class stores the number as given and
                // does not derive it from the item's place in any collection.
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
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
        #endregion
    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput")]
        public AddListOfProductsToCartInput ProductList
        {
            // Each access asks the relationship manager for the reference by the fully qualified
            // relationship name and the target role name. Both strings must match the model, or
            // the lookup throws. Value is null when no related input is attached or loaded.
            // Because the class is a data contract with IsReference=true, an input reached from
            // several items is serialized once and then referenced, so item-to-input loops do not
            // recurse.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput").Value;
            }
            // Assigning an input links this item to it, and assigning null removes the link. The
            // relationship manager keeps the other end of the association in step.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput").Value = value;
            }
        }
        /// <summary>
        /// This property is for serialization only.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<AddListOfProductsToCartInput> ProductListReference
        {
            get
            {
                // This returns the EntityReference object itself, rather than its Value, so
                // data-contract serialization can carry the link and its key. Browsable(false)
                // hides it from property designers.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput");
            }
            set
            {
                // A null value is ignored, so deserializing a missing reference leaves the
                // existing reference untouched. A non-null one is handed to
                // InitializeRelatedReference to become this entity's reference for the
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddListOfProductsToCartInputProductListToCartItemProduct", "AddListOfProductsToCartInput", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [DataMemberAttribute()]
        [XmlArray("SubProducts")]
        [XmlArrayItem(ElementName="CartItemSubProducts", Type=typeof(CartItemSubProducts))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemProductSubProductsToCartItemSubProducts", "CartItemSubProducts")]
        public EntityCollection<CartItemSubProducts> SubProducts
        {
            get
            {
                // This returns the live EntityCollection, so adding or removing through it changes
                // the relationship directly. Unlike the single references, it is written to XML
                // under SubProducts, with each element named CartItemSubProducts.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemSubProducts");
            }
            set
            {
                // Null is ignored. A non-null collection, typically from a deserializer, is
                // attached through InitializeRelatedCollection rather than stored in a field.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductSubProductsToCartItemSubProducts", "CartItemSubProducts", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [DataMemberAttribute()]
        [XmlArray("MeetingBadges")]
        [XmlArrayItem(ElementName="CartItemMeetingBadges", Type=typeof(CartItemMeetingBadges))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemMeetingBadges")]
        public EntityCollection<CartItemMeetingBadges> MeetingBadges
        {
            get
            {
                // This uses the same live-collection pattern as SubProducts, for a separate
                // relationship. XML output uses MeetingBadges as the wrapper and
                // CartItemMeetingBadges as the element name.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemMeetingBadges>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemMeetingBadges");
            }
            set
            {
                // A null assignment is skipped, and a non-null collection is attached under the
                // meeting badges relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemMeetingBadges>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemMeetingBadges", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput")]
        public MeetingRegistrationInput MtgProductList
        {
            get
            {
                // MtgProductList and MtgRelatedProductList target the same
                // MeetingRegistrationInput type through two different relationship names. An input
                // can therefore hold this item in either role, and the two links are tracked
                // separately.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput").Value = value;
            }
        }
        /// <summary>
        /// This property is for serialization only.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<MeetingRegistrationInput> MtgProductListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput");
            }
            set
            {
                // As with ProductListReference, only a non-null reference is initialized. Null
                // leaves the current link as it is.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgProductListToCartItemProduct", "MeetingRegistrationInput", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput")]
        public MeetingRegistrationInput MtgRelatedProductList
        {
            get
            {
                // This uses the second association to MeetingRegistrationInput. Reading it never
                // touches the MtgProductList link, even when both point at the same input.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput").Value = value;
            }
        }
        /// <summary>
        /// This property is for serialization only.
        /// </summary>
        [DataMemberAttribute()]
        [Browsable(false)]
        public EntityReference<MeetingRegistrationInput> MtgRelatedProductListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput");
            }
            set
            {
                // This setter keeps the same null-skipping rule, scoped to the related-product
                // relationship name.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MeetingRegistrationInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MeetingRegistrationInputMtgRelatedProductListToCartItemProduct", "MeetingRegistrationInput", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput SavedRelatedProducts
        {
            get
            {
                // Links this item to a customer product list output under its own relationship.
                // Value is null when no such output is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// This property is for serialization only.
        /// </summary>
        [DataMemberAttribute()]
        [Browsable(false)]
        public EntityReference<MtgRegCustomerProductListOutput> SavedRelatedProductsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A non-null reference from deserialization is initialized for this relationship.
                // Null is ignored, so an absent value cannot clear an existing link.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "MtgRegCustomerProductListOutput", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
}

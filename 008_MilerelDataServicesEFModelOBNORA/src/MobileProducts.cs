/*
 * Defines an Entity Framework entity with twenty-three scalar columns and two single-valued links,
 * one to a MobileGetProductDetailOutput and one to a MobileGetProductListOutput.
 * CreateMobileProducts builds an instance by assigning every scalar through its property setter.
 * Each setter follows the same steps: skip if the value is unchanged, report the pending change,
 * validate and store through StructuralObject.SetValidValue, then report the completed change, so
 * an attached context can record both the old and new values. The navigation properties keep no
 * fields of their own; they reach the related entities through the relationship manager, using
 * relationship and role names that must match the EdmRelationshipNavigationProperty attributes.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileProducts")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class MobileProducts : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileProducts object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Descr">Initial value of the Descr property.</param>
        /// <param name="ImageURL">Initial value of the ImageURL property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="ParentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="ProductClass">Initial value of the ProductClass property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="purchaseActionTitle">Initial value of the purchaseActionTitle property.</param>
        /// <param name="SubSystem">Initial value of the SubSystem property.</param>
        /// <param name="AllowBackOrders">Initial value of the AllowBackOrders property.</param>
        /// <param name="AvailableQuantity">Initial value of the AvailableQuantity property.</param>
        /// <param name="SoldOut">Initial value of the SoldOut property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="FeaturedProduct">Initial value of the FeaturedProduct property.</param>
        /// <param name="InventoriedProduct">Initial value of the InventoriedProduct property.</param>
        /// <param name="FeaturedProductSortOrder">Initial value of the FeaturedProductSortOrder property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourPriceRateStructure">Initial value of the YourPriceRateStructure property.</param>
        /// <param name="YourPriceRateCode">Initial value of the YourPriceRateCode property.</param>
        public static MobileProducts CreateMobileProducts(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Descr, global::System.String ImageURL, global::System.Decimal MemberPrice, global::System.String Name, global::System.String ParentProduct, global::System.Decimal Price, global::System.String ProductClass, global::System.String ProductCode, global::System.Int64 ProductID, global::System.String purchaseActionTitle, global::System.String SubSystem, global::System.Boolean AllowBackOrders, global::System.Int32 AvailableQuantity, global::System.Boolean SoldOut, global::System.Boolean MembersOnly, global::System.Boolean FeaturedProduct, global::System.Boolean InventoriedProduct, global::System.Int32 FeaturedProductSortOrder, global::System.Decimal YourPrice, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode)
        {
            // Every assignment below goes through a property setter rather than a backing field,
            // so each value gets the same validation and change reporting as a later edit. Because
            // the value-type parameters are not nullable, the instance this method returns never
            // has null in MemberPrice, Price, ProductID, the flags, the quantities or YourPrice.
            MobileProducts mobileProducts = new MobileProducts();
            // The key is assigned first. A null InternalKey is rejected by SetValidValue with
            // isNullable false, so the call fails here before any other property is set.
            mobileProducts.InternalKey = InternalKey;
            mobileProducts.NavigationKey = NavigationKey;
            mobileProducts.Descr = Descr;
            mobileProducts.ImageURL = ImageURL;
            // The decimal argument converts implicitly to Nullable<decimal>. After the factory
            // runs, MemberPrice always has a value, even though the column itself allows null.
            mobileProducts.MemberPrice = MemberPrice;
            mobileProducts.Name = Name;
            mobileProducts.ParentProduct = ParentProduct;
            mobileProducts.Price = Price;
            mobileProducts.ProductClass = ProductClass;
            mobileProducts.ProductCode = ProductCode;
            // The long argument is widened to Nullable<long>. ProductID is not part of the entity
            // key, so two instances with the same ProductID but different InternalKey values are
            // separate entities to the context.
            mobileProducts.ProductID = ProductID;
            mobileProducts.purchaseActionTitle = purchaseActionTitle;
            mobileProducts.SubSystem = SubSystem;
            mobileProducts.AllowBackOrders = AllowBackOrders;
            mobileProducts.AvailableQuantity = AvailableQuantity;
            mobileProducts.SoldOut = SoldOut;
            mobileProducts.MembersOnly = MembersOnly;
            mobileProducts.FeaturedProduct = FeaturedProduct;
            mobileProducts.InventoriedProduct = InventoriedProduct;
            mobileProducts.FeaturedProductSortOrder = FeaturedProductSortOrder;
            mobileProducts.YourPrice = YourPrice;
            mobileProducts.YourPriceRateStructure = YourPriceRateStructure;
            mobileProducts.YourPriceRateCode = YourPriceRateCode;
            // The new object is not added to any context here. Its changes are tracked and saved
            // only after a caller attaches or adds it.
            return mobileProducts;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            // Returns the backing field directly. For an object built with new rather than the
            // factory, this is null until the setter runs.
            get
            {
                return _InternalKey;
            }
            set
            {
                // For strings, != compares the text ordinally. Setting "A1" when "A1" is already
                // stored raises no events and does not mark the entity modified, but changing "a1"
                // to "A1" does.
                if (_InternalKey != value)
                {
                    // Changing must be reported before the field is overwritten so the tracker can
                    // capture the original value. Because this is the key property, Entity
                    // Framework refuses the change here when the entity is attached to a context.
                    ReportPropertyChanging("InternalKey");
                    // The false argument declares the column non-nullable, so a null value raises
                    // a ConstraintException and the field keeps its previous value. An empty
                    // string is not null, so it passes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported after the store, so listeners that read the property see the new
                    // key. The attached entry then counts the property as modified.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Holds the single entity key value. Identity resolution within a context depends on this
        /// field alone.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    ReportPropertyChanging("NavigationKey");
                    // With the true argument, null is accepted and stored. The same pattern holds
                    // for every string property below except InternalKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Descr
        {
            get
            {
                return _Descr;
            }
            set
            {
                if (_Descr != value)
                {
                    ReportPropertyChanging("Descr");
                    _Descr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Descr");
                }
            }
        }
        private global::System.String _Descr;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                if (_ImageURL != value)
                {
                    ReportPropertyChanging("ImageURL");
                    _ImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                }
            }
        }
        private global::System.String _ImageURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // The comparison is lifted over Nullable<decimal>. Two nulls are equal, so nothing
                // is reported. Null against 0m differs, so events fire. Decimal equality ignores
                // scale, so replacing 1.0m with 1.00m counts as no change and the stored value
                // keeps its old scale.
                if (_MemberPrice != value)
                {
                    ReportPropertyChanging("MemberPrice");
                    // The nullable overload of SetValidValue passes the value through with no
                    // range check. Negative or zero prices are stored as given.
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ParentProduct
        {
            get
            {
                return _ParentProduct;
            }
            set
            {
                if (_ParentProduct != value)
                {
                    ReportPropertyChanging("ParentProduct");
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                }
            }
        }
        private global::System.String _ParentProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    // The setter follows the same steps as MemberPrice. No rule here ties Price to
                    // MemberPrice or YourPrice, so the three values can be set independently in
                    // any order.
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProductClass
        {
            get
            {
                return _ProductClass;
            }
            set
            {
                if (_ProductClass != value)
                {
                    ReportPropertyChanging("ProductClass");
                    _ProductClass = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClass");
                }
            }
        }
        private global::System.String _ProductClass;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // This is a plain nullable column, not a key. Changing it on an attached
                    // entity marks the entity modified and does not change its identity.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String purchaseActionTitle
        {
            get
            {
                return _purchaseActionTitle;
            }
            set
            {
                if (_purchaseActionTitle != value)
                {
                    // The string passed to both report calls must match the property name exactly,
                    // including the lowercase first letter. The change tracker looks the member up
                    // by this name.
                    ReportPropertyChanging("purchaseActionTitle");
                    _purchaseActionTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("purchaseActionTitle");
                }
            }
        }
        private global::System.String _purchaseActionTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SubSystem
        {
            get
            {
                return _SubSystem;
            }
            set
            {
                if (_SubSystem != value)
                {
                    ReportPropertyChanging("SubSystem");
                    // Like the other nullable strings, SubSystem stores whatever text it is given.
                    // No list of allowed values is checked.
                    _SubSystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubSystem");
                }
            }
        }
        private global::System.String _SubSystem;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> AllowBackOrders
        {
            get
            {
                return _AllowBackOrders;
            }
            set
            {
                // Nullable<bool> has three states. Moving from false to null is a change and fires
                // both events, while setting null over null does not.
                if (_AllowBackOrders != value)
                {
                    ReportPropertyChanging("AllowBackOrders");
                    _AllowBackOrders = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBackOrders");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowBackOrders;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> AvailableQuantity
        {
            get
            {
                return _AvailableQuantity;
            }
            set
            {
                // AvailableQuantity takes any Int32, including negatives. Nothing here links it to
                // SoldOut, AllowBackOrders or InventoriedProduct; those stay whatever callers set.
                if (_AvailableQuantity != value)
                {
                    ReportPropertyChanging("AvailableQuantity");
                    _AvailableQuantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableQuantity");
                }
            }
        }
        private Nullable<global::System.Int32> _AvailableQuantity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> SoldOut
        {
            get
            {
                return _SoldOut;
            }
            set
            {
                // SoldOut is stored independently of AvailableQuantity. A quantity of 0 does not
                // set this flag.
                if (_SoldOut != value)
                {
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                }
            }
        }
        private Nullable<global::System.Boolean> _SoldOut;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                if (_MembersOnly != value)
                {
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> FeaturedProduct
        {
            get
            {
                return _FeaturedProduct;
            }
            set
            {
                // FeaturedProduct and FeaturedProductSortOrder are separate columns. Setting this
                // flag does not assign or check a sort order.
                if (_FeaturedProduct != value)
                {
                    ReportPropertyChanging("FeaturedProduct");
                    _FeaturedProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FeaturedProduct");
                }
            }
        }
        private Nullable<global::System.Boolean> _FeaturedProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> InventoriedProduct
        {
            get
            {
                return _InventoriedProduct;
            }
            set
            {
                if (_InventoriedProduct != value)
                {
                    ReportPropertyChanging("InventoriedProduct");
                    _InventoriedProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InventoriedProduct");
                }
            }
        }
        private Nullable<global::System.Boolean> _InventoriedProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> FeaturedProductSortOrder
        {
            get
            {
                return _FeaturedProductSortOrder;
            }
            set
            {
                // Null and 0 are different values here, so clearing the sort order to null from 0
                // is reported as a change.
                if (_FeaturedProductSortOrder != value)
                {
                    ReportPropertyChanging("FeaturedProductSortOrder");
                    _FeaturedProductSortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FeaturedProductSortOrder");
                }
            }
        }
        private Nullable<global::System.Int32> _FeaturedProductSortOrder;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // YourPrice has no computed relationship to Price or MemberPrice in this class. It
                // holds whatever value the setter receives.
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                if (_YourPriceRateStructure != value)
                {
                    ReportPropertyChanging("YourPriceRateStructure");
                    // YourPriceRateStructure and YourPriceRateCode are stored independently.
                    // Either can be null while the other is set.
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String YourPriceRateCode
        {
            get
            {
                return _YourPriceRateCode;
            }
            set
            {
                if (_YourPriceRateCode != value)
                {
                    ReportPropertyChanging("YourPriceRateCode");
                    // This is the last scalar setter. Like the others, it reports its own name
                    // exactly as declared, so renaming the property means updating both string
                    // literals and the mapping.
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }
        private global::System.String _YourPriceRateCode;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput")]
        public MobileGetProductDetailOutput Product
        {
            get
            {
                // Fetches the EntityReference by the fully qualified relationship name and target
                // role, then returns its Value. That is null when no MobileGetProductDetailOutput
                // is currently related at that end. XmlIgnore and SoapIgnore leave this link out
                // of XML and SOAP output, while DataMember keeps it for data-contract
                // serialization.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput").Value;
            }
            // Assigning through Value replaces the current relationship. Assigning null removes
            // the link from this end.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetProductDetailOutput> ProductReference
        {
            get
            {
                // Returns the reference object itself rather than the related entity. Callers can
                // use it to inspect or load the relationship without going through Product.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput");
            }
            set
            {
                // A null value is ignored and the existing reference stays in place. A non-null
                // one is handed to InitializeRelatedReference, which lets a reference produced by
                // data-contract deserialization be joined to this entity's relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput")]
        public MobileGetProductListOutput ProductList
        {
            get
            {
                // This is a second, independent relationship with its own name and role. An
                // instance can be linked to a MobileGetProductListOutput and a
                // MobileGetProductDetailOutput at the same time, or to neither.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput").Value;
            }
            // Assigning null here unlinks only the list relationship and leaves Product unchanged.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetProductListOutput> ProductListReference
        {
            get
            {
                // The relationship and role strings must match the
                // EdmRelationshipNavigationProperty attribute on ProductList. The attribute gives
                // the namespace and relationship name separately, while this call joins them with
                // a dot.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput");
            }
            set
            {
                // This null guard matches the one on ProductReference, so assigning null never
                // clears the list reference through this property. Use ProductList set to null for
                // that.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput", value);
                }
            }
        }

        #endregion
    
    }
}

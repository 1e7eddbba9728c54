/*
 * Defines an Entity Framework entity for a mobile product record. It holds a key string,
 * descriptive strings, prices, stock and display flags, and two single-valued links to the product
 * detail and product list output entities. Callers either build it through the static factory,
 * which pushes every argument through the property setters, or let the framework materialize it.
 * Each scalar setter compares the new value with its backing field, reports the change to the
 * inherited change-tracking hooks, validates the value through StructuralObject and stores it, so
 * a tracking context sees every real edit. The navigation properties keep no fields of their own
 * and read and write through the relationship manager on each access.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// IsReference = true makes the data contract serializer write object identities instead of
    /// copies, so the two-way links between this entity and its related output entities serialize
    /// without looping. The EDM attribute ties the class to the conceptual type MobileProducts in
    /// the model namespace, and both strings must stay in step with the model.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileProducts")]
    public class MobileProducts : BusinessEntity
    {
        /// <summary>
        /// Each parameter maps one-to-one onto the property of the same name, so callers depend
        /// only on the argument order. The numeric and boolean parameters are non-nullable, so an
        /// entity built this way starts with a value in each of those nullable properties; only the
        /// string properties can come out null.
        /// </summary>
        public static MobileProducts CreateMobileProducts(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Descr, global::System.String ImageURL, global::System.Decimal MemberPrice, global::System.String Name, global::System.String ParentProduct, global::System.Decimal Price, global::System.String ProductClass, global::System.String ProductCode, global::System.Int64 ProductID, global::System.String purchaseActionTitle, global::System.String SubSystem, global::System.Boolean AllowBackOrders, global::System.Int32 AvailableQuantity, global::System.Boolean SoldOut, global::System.Boolean MembersOnly, global::System.Boolean FeaturedProduct, global::System.Boolean InventoriedProduct, global::System.Int32 FeaturedProductSortOrder, global::System.Decimal YourPrice, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode)
        {
            // The setters below run on a fresh instance that no context is tracking yet, but each
            // assignment still passes through the equality guard and validation in its setter.
            MobileProducts mobileProducts = new MobileProducts();
            // All backing fields start null, so a null InternalKey equals the current value and
            // the setter's guard skips validation. The non-nullable check therefore fires only
            // when an existing key is replaced with null, not when the factory is handed null.
            mobileProducts.InternalKey = InternalKey;
            mobileProducts.NavigationKey = NavigationKey;
            mobileProducts.Descr = Descr;
            mobileProducts.ImageURL = ImageURL;
            // The decimal argument converts implicitly to Nullable<decimal>. A 0 argument is
            // stored as 0, not null: the field starts null, so the guard sees a difference and
            // stores it.
            mobileProducts.MemberPrice = MemberPrice;
            mobileProducts.Name = Name;
            mobileProducts.ParentProduct = ParentProduct;
            mobileProducts.Price = Price;
            mobileProducts.ProductClass = ProductClass;
            mobileProducts.ProductCode = ProductCode;
            // ProductID arrives as a long but is stored as a nullable long; it is plain data and
            // not part of the entity key.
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
            return mobileProducts;
        }

        private String _InternalKey;
		/// <summary>
		/// InternalKey is the only property marked as the entity key and the only one declared
		/// non-nullable, so it is the value the context uses to identify this entity.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// String != compares by value, so assigning an equal string raises no change
				// reports and leaves the tracked state unmodified. Only an actual difference goes
				// through, including null to text and text to null.
				if (_InternalKey != value)
				{
					// The change is reported before the field is written and the completion after
					// it, so a tracker reads the old value first and the new one second. Moving
					// the assignment outside this pair would make it see the same value twice.
					ReportPropertyChanging("InternalKey");
					// With isNullable false, SetValidValue rejects null with a constraint
					// exception, so a key that is already set can never be cleared through this
					// setter.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}

        private String _NavigationKey;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					// Passing true lets null through unchanged; every string property below
					// follows the same pattern.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}

        private String _Descr;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        private String _ImageURL;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        private Nullable<decimal> _MemberPrice;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Decimal> MemberPrice
		{
			get
			{
				return _MemberPrice;
			}
			set
			{
				// The lifted != treats two nulls as equal and null versus a value as different.
				// Going from null to 9.99 reports a change, setting 9.99 again does not, and 9.99
				// to 9.990 compares equal as decimals, so nothing is reported and the old scale is
				// kept.
				if (_MemberPrice != value)
				{
					ReportPropertyChanging("MemberPrice");
					// The Nullable overload of SetValidValue takes no nullability flag and never
					// rejects null itself; the key setter is the only place in this class that
					// does.
					_MemberPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MemberPrice");
				}
			}
		}

        private String _Name;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        private String _ParentProduct;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        private Nullable<decimal> _Price;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					_Price = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("Price");
				}
			}
		}

        private String _ProductClass;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        private String _ProductCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        private Nullable<long> _ProductID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int64> ProductID
		{
			get
			{
				return _ProductID;
			}
			set
			{
				// The same lifted comparison applies to ProductID, so clearing it from a value to
				// null counts as a change and is reported.
				if (_ProductID != value)
				{
					ReportPropertyChanging("ProductID");
					_ProductID = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ProductID");
				}
			}
		}

        private String _purchaseActionTitle;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					ReportPropertyChanging("purchaseActionTitle");
					_purchaseActionTitle = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("purchaseActionTitle");
				}
			}
		}

        private String _SubSystem;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					_SubSystem = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SubSystem");
				}
			}
		}

        private Nullable<bool> _AllowBackOrders;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Boolean> AllowBackOrders
		{
			get
			{
				return _AllowBackOrders;
			}
			set
			{
				if (_AllowBackOrders != value)
				{
					ReportPropertyChanging("AllowBackOrders");
					_AllowBackOrders = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AllowBackOrders");
				}
			}
		}

        private Nullable<int> _AvailableQuantity;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> AvailableQuantity
		{
			get
			{
				return _AvailableQuantity;
			}
			set
			{
				if (_AvailableQuantity != value)
				{
					ReportPropertyChanging("AvailableQuantity");
					_AvailableQuantity = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AvailableQuantity");
				}
			}
		}

        private Nullable<bool> _SoldOut;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Boolean> SoldOut
		{
			get
			{
				return _SoldOut;
			}
			set
			{
				if (_SoldOut != value)
				{
					ReportPropertyChanging("SoldOut");
					_SoldOut = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SoldOut");
				}
			}
		}

        private Nullable<bool> _MembersOnly;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        private Nullable<bool> _FeaturedProduct;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Boolean> FeaturedProduct
		{
			get
			{
				return _FeaturedProduct;
			}
			set
			{
				if (_FeaturedProduct != value)
				{
					ReportPropertyChanging("FeaturedProduct");
					_FeaturedProduct = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("FeaturedProduct");
				}
			}
		}

        private Nullable<bool> _InventoriedProduct;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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

        /// <summary>
        /// Null and 0 are distinct here. Clearing a sort order of 0 to null reports a change,
        /// because the lifted comparison treats them as different.
        /// </summary>
        private Nullable<int> _FeaturedProductSortOrder;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> FeaturedProductSortOrder
		{
			get
			{
				return _FeaturedProductSortOrder;
			}
			set
			{
				if (_FeaturedProductSortOrder != value)
				{
					ReportPropertyChanging("FeaturedProductSortOrder");
					_FeaturedProductSortOrder = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("FeaturedProductSortOrder");
				}
			}
		}

        private Nullable<decimal> _YourPrice;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Decimal> YourPrice
		{
			get
			{
				return _YourPrice;
			}
			set
			{
				if (_YourPrice != value)
				{
					ReportPropertyChanging("YourPrice");
					_YourPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("YourPrice");
				}
			}
		}

        private String _YourPriceRateStructure;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					_YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("YourPriceRateStructure");
				}
			}
		}

        private String _YourPriceRateCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					_YourPriceRateCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("YourPriceRateCode");
				}
			}
		}

        #region Navigation Properties

        /// <summary>
        /// XmlIgnore and SoapIgnore keep this link out of XML and SOAP serialization. DataMember
        /// keeps it in data contract output, where IsReference on the class handles the
        /// back-reference.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput")]
        public MobileGetProductDetailOutput Product
        {
            get
            {
                // Each call looks the relationship up again by its qualified name and role and
                // returns whatever entity that reference currently holds, which is null when it
                // holds none.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput").Value;
            }
            // Assigning through Value changes which entity the reference points at, and assigning
            // null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the reference object itself, so callers can work with the link without going
        /// through the related entity. Browsable(false) hides it from designer property grids.
        /// </summary>
        [DataMember()]
        [Browsable(false)]
        public EntityReference<MobileGetProductDetailOutput> ProductReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null reference is bound into this entity's relationship manager under the
                // same relationship and role names that the getters use.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProductDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductDetailOutputProductToMobileProducts", "MobileGetProductDetailOutput", value);
                }
            }
        }

        /// <summary>
        /// ProductList follows the same pattern as Product under its own relationship. The
        /// attribute names the namespace and the short relationship name separately, while the
        /// calls below use the namespace-qualified form.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput")]
        public MobileGetProductListOutput ProductList
        {
            get
            {
                // The qualified relationship name and role here must match the attribute above and
                // the model exactly. A mismatch surfaces only at run time, when the lookup fails.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput").Value = value;
            }
        }
        [DataMember()]
        [Browsable(false)]
        public EntityReference<MobileGetProductListOutput> ProductListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput");
            }
            set
            {
                // As with ProductReference, null leaves the current reference untouched.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputProductListToMobileProducts", "MobileGetProductListOutput", value);
                }
            }
        }

        #endregion
    }
}

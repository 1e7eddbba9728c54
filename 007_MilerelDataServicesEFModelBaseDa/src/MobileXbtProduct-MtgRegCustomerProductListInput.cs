/*
 * Defines three Entity Framework entity classes: MobileXbtProduct, MtgBadgeItem and
 * MtgRegCustomerProductListInput. Each class has a static factory that builds an instance by
 * assigning every argument through the public setters. Each scalar property keeps its value in a
 * private field. Its setter does nothing when the new value equals the stored one; otherwise it
 * calls ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, then
 * calls ReportPropertyChanged. Navigation properties hold no fields: they look up related entities
 * through the RelationshipManager using relationship and role name strings.
 * MtgRegCustomerProductListInput declares only scalar properties.
 */
#pragma warning disable 1591

using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	#region Entities

	#region MobileXbtProduct

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileXbtProduct")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	public class MobileXbtProduct : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new MobileXbtProduct object.
		/// </summary>
		public static MobileXbtProduct CreateMobileXbtProduct(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BrandName, global::System.String Category, global::System.String Description, global::System.String SubCategory, global::System.Int64 ID)
		{
			// The factory assigns through the setters rather than the fields, so each argument
			// goes through the same change test and notifications as a later assignment; the long
			// ID argument converts implicitly to the nullable property, so an instance built here
			// always starts with a non-null ID even though the property itself accepts null.
			MobileXbtProduct mobileXbtProduct = new MobileXbtProduct();
			// The key is assigned first, so if SetValidValue rejects it, no other property has
			// been set yet; on a fresh object the field is null, so passing null here is seen as
			// no change and is stored without any check.
			mobileXbtProduct.InternalKey = InternalKey;
			mobileXbtProduct.NavigationKey = NavigationKey;
			mobileXbtProduct.BrandName = BrandName;
			mobileXbtProduct.Category = Category;
			mobileXbtProduct.Description = Description;
			mobileXbtProduct.SubCategory = SubCategory;
			mobileXbtProduct.ID = ID;
			return mobileXbtProduct;
		}

		#endregion

		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// String inequality compares contents, so assigning a different string instance
				// with the same text raises no notifications and leaves the field untouched.
				if (_InternalKey != value)
				{
					// The changing call must come before the field is written and the changed call
					// after it, with the same name string; the name has to match both the property
					// and the model's scalar property, so renaming one means updating all three.
					this.ReportPropertyChanging("InternalKey");
					// Passing false tells SetValidValue that null is not allowed for the entity
					// key, so a null here throws instead of being stored and the changed
					// notification is never raised.
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		/// <summary>
		/// Stays null until a non-null key is assigned, since the setter skips null-to-null
		/// assignments.
		/// </summary>
		private global::System.String _InternalKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					this.ReportPropertyChanging("NavigationKey");
					// Passing true lets null through, matching IsNullable=true on this property.
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String BrandName
		{
			get
			{
				return _BrandName;
			}
			set
			{
				if (_BrandName != value)
				{
					this.ReportPropertyChanging("BrandName");
					// Same pattern as the other nullable strings: an empty string and null are
					// different values here, so switching between them counts as a change.
					_BrandName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("BrandName");
				}
			}
		}
		private global::System.String _BrandName;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Category
		{
			get
			{
				return _Category;
			}
			set
			{
				if (_Category != value)
				{
					this.ReportPropertyChanging("Category");
					// Category and SubCategory are stored independently; nothing in this class
					// requires one to be set when the other is.
					_Category = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Category");
				}
			}
		}
		private global::System.String _Category;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String Description
		{
			get
			{
				return _Description;
			}
			set
			{
				if (_Description != value)
				{
					this.ReportPropertyChanging("Description");
					// Description has no length or format check here; whatever string is assigned
					// is stored as given.
					_Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Description");
				}
			}
		}
		private global::System.String _Description;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String SubCategory
		{
			get
			{
				return _SubCategory;
			}
			set
			{
				if (_SubCategory != value)
				{
					this.ReportPropertyChanging("SubCategory");
					_SubCategory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SubCategory");
				}
			}
		}
		private global::System.String _SubCategory;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public Nullable<global::System.Int64> ID
		{
			get
			{
				// Returns null when the ID was never set or was explicitly cleared; callers must
				// check HasValue before reading Value.
				return _ID;
			}
			set
			{
				// The lifted comparison treats null and 0 as different, so changing the ID from
				// null to 0 raises both notifications, while null to null does not.
				if (_ID != value)
				{
					this.ReportPropertyChanging("ID");
					// The value-type overload of SetValidValue takes no nullability flag, so null
					// is stored as is, in line with the model marking ID nullable.
					_ID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ID");
				}
			}
		}
		private Nullable<global::System.Int64> _ID;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass")]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public MobileGetExhibitorDataClass Products
		{
			get
			{
				// Reads the Value of the EntityReference for this relationship and role; it is
				// null when no MobileGetExhibitorDataClass is attached or loaded for this product.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass").Value;
			}
			// Assigning Value links this product to the given entity through the relationship
			// manager, and assigning null removes the link.
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.ComponentModel.BrowsableAttribute(false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Data.Objects.DataClasses.EntityReference<MobileGetExhibitorDataClass> ProductsReference
		{
			get
			{
				// Returns the EntityReference object itself rather than the related entity, which
				// exposes members such as Load and EntityKey that the plain navigation property
				// hides.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass");
			}
			set
			{
				// A null assignment is ignored, so the existing reference object stays in place; a
				// non-null one is installed into the relationship manager for this relationship
				// and role.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass", value);
				}
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput")]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public MobileGetExhibitorDetailOutput XBTProducts
		{
			get
			{
				// Uses a different relationship from Products, so a product can be linked to a
				// MobileGetExhibitorDetailOutput independently of any MobileGetExhibitorDataClass
				// link; XML and SOAP serialization skip this property, while data-contract
				// serialization keeps it.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput").Value;
			}
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.ComponentModel.BrowsableAttribute(false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Data.Objects.DataClasses.EntityReference<MobileGetExhibitorDetailOutput> XBTProductsReference
		{
			get
			{
				// The relationship name string here must match the one used by the XBTProducts
				// getter and setter, or they would address different ends of the model.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput");
			}
			set
			{
				// As with ProductsReference, null leaves the current reference untouched.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput", value);
				}
			}
		}

		#endregion

	}

	#endregion

	#region MtgBadgeItem

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MtgBadgeItem")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	public class MtgBadgeItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new MtgBadgeItem object.
		/// </summary>
		public static MtgBadgeItem CreateMtgBadgeItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BadgeDescription, global::System.Int64 BadgeProductID, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode, global::System.Decimal YourPrice, global::System.DateTime StartDate, global::System.DateTime EndDate, global::System.Int64 BadgeConfigID)
		{
			// Decimal, DateTime and long arguments convert implicitly to the nullable properties,
			// so every value property of an instance built here starts non-null.
			MtgBadgeItem mtgBadgeItem = new MtgBadgeItem();
			mtgBadgeItem.InternalKey = InternalKey;
			mtgBadgeItem.NavigationKey = NavigationKey;
			mtgBadgeItem.BadgeDescription = BadgeDescription;
			mtgBadgeItem.BadgeProductID = BadgeProductID;
			mtgBadgeItem.YourPriceRateStructure = YourPriceRateStructure;
			mtgBadgeItem.YourPriceRateCode = YourPriceRateCode;
			mtgBadgeItem.YourPrice = YourPrice;
			mtgBadgeItem.StartDate = StartDate;
			// Neither this factory nor the date setters compare EndDate with StartDate; each date
			// is stored exactly as passed.
			mtgBadgeItem.EndDate = EndDate;
			mtgBadgeItem.BadgeConfigID = BadgeConfigID;
			return mtgBadgeItem;
		}

		#endregion

		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// A key that matches the stored one raises no notifications.
				if (_InternalKey != value)
				{
					this.ReportPropertyChanging("InternalKey");
					// Non-null rule for the key: a null arriving while a key is already stored
					// throws from SetValidValue.
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					this.ReportPropertyChanging("NavigationKey");
					// NavigationKey accepts null, unlike InternalKey, because true is passed here.
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String BadgeDescription
		{
			get
			{
				return _BadgeDescription;
			}
			set
			{
				if (_BadgeDescription != value)
				{
					this.ReportPropertyChanging("BadgeDescription");
					// An empty description and a null description count as different values under
					// this comparison.
					_BadgeDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("BadgeDescription");
				}
			}
		}
		private global::System.String _BadgeDescription;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public Nullable<global::System.Int64> BadgeProductID
		{
			get
			{
				return _BadgeProductID;
			}
			set
			{
				// Changing from null to a number, or between numbers, reports a change; null to
				// null does not.
				if (_BadgeProductID != value)
				{
					this.ReportPropertyChanging("BadgeProductID");
					_BadgeProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("BadgeProductID");
				}
			}
		}
		private Nullable<global::System.Int64> _BadgeProductID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					this.ReportPropertyChanging("YourPriceRateStructure");
					// Rate structure and rate code are separate nullable strings with no link
					// enforced between them in this class.
					_YourPriceRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("YourPriceRateStructure");
				}
			}
		}
		private global::System.String _YourPriceRateStructure;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					this.ReportPropertyChanging("YourPriceRateCode");
					_YourPriceRateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("YourPriceRateCode");
				}
			}
		}
		private global::System.String _YourPriceRateCode;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public Nullable<global::System.Decimal> YourPrice
		{
			get
			{
				return _YourPrice;
			}
			set
			{
				// Decimal equality ignores scale, so replacing 10.0m with 10.00m is treated as no
				// change and the stored value keeps its original scale.
				if (_YourPrice != value)
				{
					this.ReportPropertyChanging("YourPrice");
					// Null is accepted, so a badge item can exist with no price set.
					_YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("YourPrice");
				}
			}
		}
		private Nullable<global::System.Decimal> _YourPrice;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public Nullable<global::System.DateTime> StartDate
		{
			get
			{
				return _StartDate;
			}
			set
			{
				// DateTime equality compares ticks only and ignores Kind, so assigning the same
				// instant with a different Kind is treated as no change and the stored Kind stays.
				if (_StartDate != value)
				{
					this.ReportPropertyChanging("StartDate");
					_StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("StartDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _StartDate;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public Nullable<global::System.DateTime> EndDate
		{
			get
			{
				return _EndDate;
			}
			set
			{
				if (_EndDate != value)
				{
					this.ReportPropertyChanging("EndDate");
					// EndDate may be null independently of StartDate.
					_EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("EndDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _EndDate;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public Nullable<global::System.Int64> BadgeConfigID
		{
			get
			{
				return _BadgeConfigID;
			}
			set
			{
				if (_BadgeConfigID != value)
				{
					this.ReportPropertyChanging("BadgeConfigID");
					// BadgeConfigID follows the same nullable long pattern as BadgeProductID, and
					// the two are not checked against each other.
					_BadgeConfigID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("BadgeConfigID");
				}
			}
		}
		private Nullable<global::System.Int64> _BadgeConfigID;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "PriceItem")]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		[global::System.Xml.Serialization.XmlArrayAttribute("MtgBadgeQualifiedRateList")]
		[global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="PriceItem", Type=typeof(PriceItem))]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Data.Objects.DataClasses.EntityCollection<PriceItem> MtgBadgeQualifiedRateList
		{
			get
			{
				// Returns the live EntityCollection for this relationship, so adding or removing
				// PriceItem entries changes the relationship itself; XML serialization writes it
				// as a MtgBadgeQualifiedRateList element containing PriceItem elements.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "PriceItem");
			}
			set
			{
				// Null is ignored; a non-null collection is installed into the relationship
				// manager under this relationship and role.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "PriceItem", value);
				}
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput")]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlIgnoreAttribute()]
		[global::System.Xml.Serialization.SoapIgnoreAttribute()]
		public MtgRegCustomerProductListOutput MtgBadges
		{
			get
			{
				// Returns the owning MtgRegCustomerProductListOutput, or null when none is
				// attached or loaded; XML and SOAP serialization skip this property while
				// data-contract serialization keeps it.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput").Value;
			}
			// Setting this moves the badge item to another owning output, or detaches it when null
			// is assigned.
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.ComponentModel.BrowsableAttribute(false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Data.Objects.DataClasses.EntityReference<MtgRegCustomerProductListOutput> MtgBadgesReference
		{
			get
			{
				// Gives access to the EntityReference object for the owning output, with the same
				// relationship and role names as MtgBadges.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput");
			}
			set
			{
				// A null assignment keeps the existing reference object.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgRegCustomerProductListOutput", value);
				}
			}
		}

		#endregion

	}

	#endregion

	#region MtgRegCustomerProductListInput

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MtgRegCustomerProductListInput")]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	public class MtgRegCustomerProductListInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new MtgRegCustomerProductListInput object.
		/// </summary>
		public static MtgRegCustomerProductListInput CreateMtgRegCustomerProductListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String CurrencyCode, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String QualifiedRateStructures, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID)
		{
			// SubCustomerID arrives as a non-nullable short and ShipSubCustomerID's short argument
			// converts to the nullable property, so both start with values when built here.
			MtgRegCustomerProductListInput mtgRegCustomerProductListInput = new MtgRegCustomerProductListInput();
			mtgRegCustomerProductListInput.InternalKey = InternalKey;
			mtgRegCustomerProductListInput.NavigationKey = NavigationKey;
			// ProductID starts at 0, so passing 0 raises no notifications, while any other number
			// does.
			mtgRegCustomerProductListInput.ProductID = ProductID;
			mtgRegCustomerProductListInput.CurrencyCode = CurrencyCode;
			mtgRegCustomerProductListInput.MasterCustomerID = MasterCustomerID;
			mtgRegCustomerProductListInput.SubCustomerID = SubCustomerID;
			mtgRegCustomerProductListInput.QualifiedRateStructures = QualifiedRateStructures;
			mtgRegCustomerProductListInput.ShipMasterCustomerID = ShipMasterCustomerID;
			mtgRegCustomerProductListInput.ShipSubCustomerID = ShipSubCustomerID;
			return mtgRegCustomerProductListInput;
		}

		#endregion

		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String InternalKey
		{
			// Returns null until a non-null key has been assigned.
			get
			{
				return _InternalKey;
			}
			set
			{
				if (_InternalKey != value)
				{
					this.ReportPropertyChanging("InternalKey");
					// Rejects null for the entity key, as in the other two classes.
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					this.ReportPropertyChanging("NavigationKey");
					// Null is allowed for the navigation key.
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Int64 ProductID
		{
			get
			{
				// Non-nullable, so it reads 0 until a value is assigned.
				return _ProductID;
			}
			set
			{
				if (_ProductID != value)
				{
					this.ReportPropertyChanging("ProductID");
					// The long overload stores the value unchanged; there is no range or sign
					// check here.
					_ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ProductID");
				}
			}
		}
		private global::System.Int64 _ProductID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String CurrencyCode
		{
			get
			{
				return _CurrencyCode;
			}
			set
			{
				if (_CurrencyCode != value)
				{
					this.ReportPropertyChanging("CurrencyCode");
					// Passing true means SetValidValue lets null through at this point.
					_CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CurrencyCode");
				}
			}
		}
		private global::System.String _CurrencyCode;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String MasterCustomerID
		{
			get
			{
				return _MasterCustomerID;
			}
			set
			{
				if (_MasterCustomerID != value)
				{
					this.ReportPropertyChanging("MasterCustomerID");
					// Stored as a string, unlike the numeric SubCustomerID paired with it.
					_MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerID");
				}
			}
		}
		private global::System.String _MasterCustomerID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.Int16 SubCustomerID
		{
			get
			{
				return _SubCustomerID;
			}
			set
			{
				// Int16 limits SubCustomerID to -32768 through 32767, and since the factory
				// parameter is also Int16, callers must narrow larger numbers themselves before
				// calling it.
				if (_SubCustomerID != value)
				{
					this.ReportPropertyChanging("SubCustomerID");
					// The short overload stores the value as given, so negative values are
					// accepted.
					_SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerID");
				}
			}
		}
		private global::System.Int16 _SubCustomerID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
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
					this.ReportPropertyChanging("QualifiedRateStructures");
					// Whatever format the qualified rate structures use is kept as a single
					// string; this class does not split or validate it.
					_QualifiedRateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("QualifiedRateStructures");
				}
			}
		}
		private global::System.String _QualifiedRateStructures;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public global::System.String ShipMasterCustomerID
		{
			get
			{
				return _ShipMasterCustomerID;
			}
			set
			{
				if (_ShipMasterCustomerID != value)
				{
					this.ReportPropertyChanging("ShipMasterCustomerID");
					// The ship-to master customer is optional and separate from MasterCustomerID;
					// nothing here copies one into the other.
					_ShipMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ShipMasterCustomerID");
				}
			}
		}
		private global::System.String _ShipMasterCustomerID;
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public Nullable<global::System.Int16> ShipSubCustomerID
		{
			get
			{
				return _ShipSubCustomerID;
			}
			set
			{
				// The lifted comparison treats null and 0 as different, so clearing a ship sub
				// customer of 0 to null is reported as a change.
				if (_ShipSubCustomerID != value)
				{
					this.ReportPropertyChanging("ShipSubCustomerID");
					_ShipSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ShipSubCustomerID");
				}
			}
		}
		/// <summary>
		/// Null means no ship sub customer has been given.
		/// </summary>
		private Nullable<global::System.Int16> _ShipSubCustomerID;

		#endregion

	}

	#endregion

	#endregion

}
#pragma warning restore 1591

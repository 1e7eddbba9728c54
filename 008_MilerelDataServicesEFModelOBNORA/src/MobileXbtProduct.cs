/*
 * Defines the MobileXbtProduct entity for an Entity Framework ObjectContext model: a key string, a
 * navigation string, four descriptive strings and a nullable 64-bit ID. Every scalar setter
 * follows the same path. It compares the new value with the stored field, calls a partial Changing
 * hook, reports the change to change tracking, validates and stores the value, reports completion,
 * then calls a partial Changed hook. Two navigation properties, each with an EntityReference twin,
 * read and write through the relationship manager rather than fields. They point to a
 * MobileGetExhibitorDataClass and to a MobileGetExhibitorDetailOutput.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileXbtProduct")]
    public partial class MobileXbtProduct : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileXbtProduct object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BrandName">Initial value of the BrandName property.</param>
        /// <param name="Category">Initial value of the Category property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="SubCategory">Initial value of the SubCategory property.</param>
        /// <param name="ID">Initial value of the ID property.</param>
        public static MobileXbtProduct CreateMobileXbtProduct(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BrandName, global::System.String Category, global::System.String Description, global::System.String SubCategory, global::System.Int64 ID)
        {
            // A parameterless instance is filled through the public setters, not the fields, so
            // each value passes the same check and validation as any later assignment. On a fresh
            // object every field is null, so passing a null InternalKey makes the check (null !=
            // null) false and skips the setter body entirely, and no null check runs here.
            MobileXbtProduct mobileXbtProduct = new MobileXbtProduct();
            mobileXbtProduct.InternalKey = InternalKey;
            mobileXbtProduct.NavigationKey = NavigationKey;
            mobileXbtProduct.BrandName = BrandName;
            mobileXbtProduct.Category = Category;
            mobileXbtProduct.Description = Description;
            mobileXbtProduct.SubCategory = SubCategory;
            // The Int64 argument widens implicitly to the Int64? property, so this factory can
            // never leave ID null. Only a direct assignment of null can do that.
            mobileXbtProduct.ID = ID;
            return mobileXbtProduct;
        }

        #endregion

        /// <summary>
        /// InternalKey is the only property marked EntityKeyProperty=true in this class, so it
        /// alone identifies the entity to the object context. IsNullable=false here matches the
        /// false passed to SetValidValue in the setter.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, so assigning an equal string raises no
                // notifications and calls no hooks.
                if (_InternalKey != value)
                {
                    // The order matters: the Changing hook and ReportPropertyChanging run while
                    // the old value is still in the field, so change tracking can record the
                    // original before it is overwritten. ReportPropertyChanged and the Changed
                    // hook run only after the new value is stored.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the value as non-nullable, so
                    // StructuralObject.SetValidValue throws a ConstraintException on null. The
                    // field and the notifications are left untouched in that case, because the
                    // throw comes before the assignment.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Both hooks are partial methods with no body in this file. If no other part of the
        /// partial class implements them, the calls in the setter do nothing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Passing true allows null, so NavigationKey can be cleared, unlike
                    // InternalKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnBrandNameChanging(value);
                    ReportPropertyChanging("BrandName");
                    // BrandName, Category, Description and SubCategory all accept null and share
                    // the same setter shape. Nothing relates Category to SubCategory, so either
                    // can change alone.
                    _BrandName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BrandName");
                    OnBrandNameChanged();
                }
            }
        }
        private global::System.String _BrandName;
        partial void OnBrandNameChanging(global::System.String value);
        partial void OnBrandNameChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnCategoryChanging(value);
                    ReportPropertyChanging("Category");
                    _Category = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                    OnCategoryChanged();
                }
            }
        }
        private global::System.String _Category;
        partial void OnCategoryChanging(global::System.String value);
        partial void OnCategoryChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnSubCategoryChanging(value);
                    ReportPropertyChanging("SubCategory");
                    _SubCategory = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCategory");
                    OnSubCategoryChanged();
                }
            }
        }
        private global::System.String _SubCategory;
        partial void OnSubCategoryChanging(global::System.String value);
        partial void OnSubCategoryChanged();

        /// <summary>
        /// ID is declared Int64? and IsNullable=true even though the factory takes a plain Int64.
        /// It is not part of the entity key.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Int64? ID
        {
            get
            {
                return _ID;
            }
            set
            {
                // This is the lifted comparison on Nullable<Int64>. Going from null to 5 counts as
                // a change, and null to null does not. Assigning 5 over 5 is a no-op.
                if (_ID != value)
                {
                    OnIDChanging(value);
                    ReportPropertyChanging("ID");
                    // The single-argument overload of SetValidValue takes no nullability flag, so
                    // null is stored as given.
                    _ID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ID");
                    OnIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ID;
        partial void OnIDChanging(Nullable<global::System.Int64> value);
        partial void OnIDChanged();

        #region Navigation Properties
    
        /// <summary>
        /// Products is the entity at the MobileGetExhibitorDataClass end of the
        /// MobileGetExhibitorDataClassProductsToMobileXbtProduct relationship. XmlIgnore and
        /// SoapIgnore keep it out of XML and SOAP serialization, while DataMember keeps it in
        /// data-contract serialization. IsReference=true on the class lets that graph carry shared
        /// references back to the same object.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClass Products
        {
            get
            {
                // The getter has no backing field. It asks the relationship manager for the
                // reference and returns its Value, which is null when nothing is related or the
                // related entity has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass").Value = value;
            }
        }
        /// <summary>
        /// ProductsReference exposes the EntityReference itself, for loading or inspecting the
        /// relationship rather than the related object. Browsable(false) hides it from designer
        /// property grids.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClass> ProductsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null reference is handed to InitializeRelatedReference to attach it under
                // this relationship and role name.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileGetExhibitorDataClass", value);
                }
            }
        }
        /// <summary>
        /// XBTProducts uses a different relationship and a different target type from Products. The
        /// two are independent, and setting one does not affect the other.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutput XBTProducts
        {
            get
            {
                // Value gives the related MobileGetExhibitorDetailOutput, or null when none is
                // attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput").Value = value;
            }
        }
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutput> XBTProductsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput");
            }
            set
            {
                // The null guard works as in ProductsReference: assigning null is silently ignored
                // instead of clearing the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileGetExhibitorDetailOutput", value);
                }
            }
        }

        #endregion
    }
}

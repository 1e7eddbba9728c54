/*
 * Defines an Entity Framework entity with a string key and three optional strings that takes part
 * in three associations: it can point to at most one ProductListingDetailOutput and at most one
 * ProductRelatedDetails, and it owns a collection of ProductOptionListItem entities. Scalars sit
 * in private fields behind change-reporting setters, while each association is stored by the
 * RelationshipManager and reached by relationship name and target role. Each single-valued end has
 * two properties, the entity and its EntityReference, which read the same underlying reference.
 * OptionMasterList here and ProductOptionListItem.OptionMasterList name the same relationship, so
 * changing either end updates the other.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true lets the two references and the child collection form cycles in
    /// DataContractSerializer output, since each object is written once and referred to after that.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductOptionItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductOptionItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ProductOptionItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static ProductOptionItem CreateProductOptionItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description)
        {
            // Only the four scalars are set; all three associations start empty.
            ProductOptionItem productOptionItem = new ProductOptionItem();
            // A null key is not rejected here: the new object's field is already null, so the
            // setter's inequality test is false and SetValidValue never runs.
            productOptionItem.InternalKey = InternalKey;
            productOptionItem.NavigationKey = NavigationKey;
            productOptionItem.Code = Code;
            productOptionItem.Description = Description;
            return productOptionItem;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// This is the entity key, and the false passed to SetValidValue below turns a null
        /// assignment into a ConstraintException.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Strings compare by content, so assigning an equal string raises neither
                // ReportPropertyChanging nor ReportPropertyChanged.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through; Code and Description follow the same rule,
                    // so all three can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    _Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
            }
        }
        private global::System.String _Code;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore(), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput")]
        public ProductListingDetailOutput Options
        {
            get
            {
                // XmlIgnore keeps this reference out of XmlSerializer output, unlike
                // OptionMasterList, which is written as XML; the getter returns the reference's
                // Value, which is null when no related entity is set or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput").Value;
            }
            // Assigning Value changes the relationship itself: a new entity replaces the current
            // one, and null removes it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> OptionsReference
        {
            get
            {
                // Returns the EntityReference wrapper instead of the entity, exposing Load,
                // IsLoaded and EntityKey for the same relationship that Options reads;
                // Browsable(false) hides it from property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput");
            }
            set
            {
                // Null is ignored and the current reference stays; a non-null one is installed
                // with InitializeRelatedReference, which gives a deserializer a way to attach a
                // reference it built.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("OptionMasterList"), XmlArrayItem(ElementName = "ProductOptionListItem", Type=typeof(ProductOptionListItem)), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionListItem")]
        public EntityCollection<ProductOptionListItem> OptionMasterList
        {
            get
            {
                // XmlSerializer writes this as OptionMasterList with ProductOptionListItem
                // children; adding an item here sets that item's OptionMasterList reference to
                // this object, and removing it clears that reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductOptionListItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionListItem");
            }
            set
            {
                // As with the references, null leaves the existing collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductOptionListItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionListItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore(), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails")]
        public ProductRelatedDetails UmbrellaOptions
        {
            get
            {
                // This association is separate from Options, so an item can relate to a
                // ProductListingDetailOutput and a ProductRelatedDetails at once, and clearing one
                // leaves the other intact.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductRelatedDetails> UmbrellaOptionsReference
        {
            get
            {
                // EntityReference for the UmbrellaOptions relationship, used for explicit loading
                // or for reading the related key, and also hidden from property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails");
            }
            set
            {
                // Null is ignored; a non-null reference is installed for this relationship only.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails", value);
                }
            }
        }

        #endregion
    }
}

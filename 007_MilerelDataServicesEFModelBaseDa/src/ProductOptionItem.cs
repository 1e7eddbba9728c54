/*
 * Defines an Entity Framework entity for one product option, with a required key, an optional
 * navigation key, a code and a description. It sits on three model relationships. Options links it
 * to one ProductListingDetailOutput, and UmbrellaOptions links it to one ProductRelatedDetails.
 * OptionMasterList holds the many ProductOptionListItem entries whose own OptionMasterList
 * property is the other end of the same relationship. None of these links is kept in a field: each
 * getter and setter asks the relationship manager using the relationship's full name and the role
 * of the far end. The scalar setters skip equal values and otherwise wrap a validated assignment
 * in change notifications.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// IsReference=true lets WCF serialize the object once and then refer to it, which matters
    /// because the parent references below and the child collection can lead back to this object.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.Base.DataModel", Name = "ProductOptionItem")]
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
            // All four values go through the setters. Since the fields start at null, a null
            // InternalKey passed here is skipped by the equality check instead of being rejected.
            // Any non-null value is validated and reported.
            ProductOptionItem productOptionItem = new ProductOptionItem();
            productOptionItem.InternalKey = InternalKey;
            productOptionItem.NavigationKey = NavigationKey;
            productOptionItem.Code = Code;
            productOptionItem.Description = Description;
            return productOptionItem;
        }
        #endregion
        #region Primitive Properties
    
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
                // No notifications fire when the new value equals the stored one, so reassigning
                // the same code or key leaves the tracked entity unmodified.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes a null key throw a ConstraintException.
                    // ReportPropertyChanging has already run by then, while the field keeps its
                    // old value. The framework also refuses to change a key of an attached entity.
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
                    // The true argument accepts null, so this value and the Code and Description
                    // below can be cleared.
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
        /// XmlIgnore keeps this parent link out of XML, since XmlSerializer cannot follow a cycle
        /// back to the parent. It is still a DataMember, so WCF, with reference tracking on,
        /// carries it.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput")]
        public ProductListingDetailOutput Options
        {
            get
            {
                // Returns the Value of the reference, which is null when no parent is linked or
                // the parent has not been loaded into the context.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput").Value;
            }
            // Setting Value links this option to the given parent, and the framework updates the
            // parent's side of the relationship. Assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput").Value = value;
            }
        }
    
        /// <summary>
        /// Exposes the reference object itself, hidden from designers by Browsable(false). Callers
        /// use it to load or inspect the link without going through Value.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> OptionsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput");
            }
            set
            {
                // A null reference is ignored. A non-null one is passed to
                // InitializeRelatedReference, which connects a reference object created outside
                // this entity, such as one built during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductListingDetailOutput", value);
                }
            }
        }

        /// <summary>
        /// This collection uses the same relationship name as
        /// ProductOptionListItem.OptionMasterList, so adding an item here sets that item's
        /// OptionMasterList to this option, and the reverse. In XML it appears as an
        /// OptionMasterList element with one ProductOptionListItem element per entry.
        /// </summary>
        [XmlArrayItem(ElementName = "ProductOptionListItem", Type = typeof(ProductOptionListItem))]
        [XmlArray("OptionMasterList")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionListItem")]
        public EntityCollection<ProductOptionListItem> OptionMasterList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductOptionListItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionListItem");
            }
            set
            {
                // Null is ignored, so a collection cannot be cleared by assigning null; items must
                // be removed from the collection itself.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductOptionListItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionListItem", value);
                }
            }
        }

        /// <summary>
        /// This is a separate relationship from Options, so an option can be linked to a
        /// ProductRelatedDetails here, to a ProductListingDetailOutput there, or to both. It is
        /// also left out of XML for the same cycle reason.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails")]
        public ProductRelatedDetails UmbrellaOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails").Value = value;
            }
        }
    
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductRelatedDetails> UmbrellaOptionsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails");
            }
            set
            {
                // As with OptionsReference, null does nothing and a non-null reference object is
                // connected as this end of the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductRelatedDetails", value);
                }
            }
        }

        #endregion
    }
}

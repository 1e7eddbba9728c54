/*
 * Holds one related-product row as an Entity Framework entity that can be tracked, related to
 * other entities and serialized by data contract or XML. Seven scalar values sit in private
 * fields, and every setter brackets a real change with ReportPropertyChanging and
 * ReportPropertyChanged so that change tracking sees the old and new values. Each navigation
 * property holds no field of its own: it asks the RelationshipManager, cast from this entity, for
 * the end named by an association string and a role. The same association strings appear on the
 * other entity, and that shared name is what ties the two ends together.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductRelation")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductRelation : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductRelation object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RelatedProductId">Initial value of the RelatedProductId property.</param>
        /// <param name="RelationType">Initial value of the RelationType property.</param>
        /// <param name="ExpirationDate">Initial value of the ExpirationDate property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="ShortDescr">Initial value of the ShortDescr property.</param>
        public static ProductRelation CreateProductRelation(string InternalKey, string NavigationKey, long RelatedProductId, string RelationType, global::System.DateTime ExpirationDate, global::System.DateTime StartDate, string ShortDescr)
        {
            // No constructor is declared, so the default one runs and every field starts out null.
            // Each value then goes through its property setter, so the usual checks and
            // notifications apply. The long and DateTime arguments widen implicitly to their
            // nullable properties, so this method never leaves RelatedProductId or the two dates
            // null. With a null InternalKey, the setter sees null equal to the starting null and
            // skips SetValidValue, so no exception is raised here.
            ProductRelation productRelation = new ProductRelation();
            productRelation.InternalKey = InternalKey;
            productRelation.NavigationKey = NavigationKey;
            productRelation.RelatedProductId = RelatedProductId;
            productRelation.RelationType = RelationType;
            productRelation.ExpirationDate = ExpirationDate;
            productRelation.StartDate = StartDate;
            productRelation.ShortDescr = ShortDescr;
            return productRelation;
        }

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// Gets/sets the MtgRegCustomerProductListOutput that this ProductRelation is related to from the MtgRegCustomerProductListOutputRelatedProductList end of the MtgRegCustomerProductListOutputRelatedProductListToProductRelation association.
        /// </summary>
        [XmlIgnore]
        [DataMember()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput RelatedProductList
        {
            get
            {
                // The EntityReference is fetched again on each read by the full association name
                // and the role at the far end. Value is null when no
                // MtgRegCustomerProductListOutput is related or the related one has not been
                // loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput").Value;
            }
            // Writing Value lets Entity Framework fix up the other end, adding this entity to or
            // removing it from the parent's side of the association. Writing null removes the
            // relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// Gets/sets the related EntityReference for the RelatedProductList navigation property.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<MtgRegCustomerProductListOutput> RelatedProductListReference
        {
            get
            {
                // Returns the EntityReference object itself rather than the related entity, giving
                // callers members such as Load, IsLoaded and EntityKey.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null EntityReference, such as one rebuilt by a deserializer, is attached to
                // this entity as the end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "MtgRegCustomerProductListOutput", value);
                }
            }
        }
        /// <summary>
        /// Gets/sets the Collection&lt;ProductRelatedDetails&gt; that this ProductRelation is related to from the ProductDetails end of the ProductRelationProductDetailsToProductRelatedDetails association.
        /// </summary>
        [XmlArray("ProductDetails")]
        [SoapIgnore]
        [XmlArrayItem(ElementName="ProductRelatedDetails", Type=typeof(ProductRelatedDetails))]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelationProductDetailsToProductRelatedDetails", "ProductRelatedDetails")]
        public EntityCollection<ProductRelatedDetails> ProductDetails
        {
            get
            {
                // The collection returned is the live end of the association. Adding a
                // ProductRelatedDetails to it relates that item to this entity; there is no
                // separate list to keep in step.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelatedDetails");
            }
            set
            {
                // A null collection is ignored, as with the reference setters. Otherwise the given
                // collection is attached as this entity's end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelatedDetails", value);
                }
            }
        }
        /// <summary>
        /// Gets/sets the ProductRelationsOutput that this ProductRelation is related to from the RelatedProducts end of the ProductRelationsOutputRelatedProductsToProductRelation association.
        /// </summary>
        [XmlIgnore]
        [DataMember()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput")]
        public ProductRelationsOutput RelatedProducts
        {
            get
            {
                // The association string here is the one used by
                // ProductRelationsOutput.RelatedProducts, which makes this the single-valued end
                // of that parent-to-many link. Adding this entity to a parent's collection and
                // setting this property change the same relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput").Value;
            }
            // Assigning a ProductRelationsOutput here places this entity in that output's
            // RelatedProducts collection through relationship fixup. Assigning null takes it out
            // again.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput").Value = value;
            }
        }
        /// <summary>
        /// Gets/sets the related EntityReference for the RelatedProducts navigation property.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<ProductRelationsOutput> RelatedProductsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput");
            }
            set
            {
                // The same null rule holds as for RelatedProductListReference: null leaves the
                // current reference untouched.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelationsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelationsOutput", value);
                }
            }
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The guard keeps an assignment of an equal value from raising change events or
                // marking the entity modified. For example, setting "A" when "A" is already held
                // does nothing, because strings compare by content.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException for null,
                    // since this is the entity key and must be present.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field of the entity key. It starts null until the setter assigns a non-null
        /// value.
        /// </summary>
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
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
                    // The true argument lets null through, matching IsNullable=true on the
                    // attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> RelatedProductId
        {
            get
            {
                return _RelatedProductId;
            }
            set
            {
                // Lifted nullable comparison: null against null is equal and exits early; null
                // against 5 differs and proceeds; 5 against 5 is equal.
                if (_RelatedProductId != value)
                {
                    ReportPropertyChanging("RelatedProductId");
                    // For nullable value types, SetValidValue passes the value through unchanged,
                    // null included.
                    _RelatedProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedProductId");
                }
            }
        }
        private Nullable<long> _RelatedProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RelationType
        {
            get
            {
                return _RelationType;
            }
            set
            {
                if (_RelationType != value)
                {
                    ReportPropertyChanging("RelationType");
                    _RelationType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationType");
                }
            }
        }
        private string _RelationType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ExpirationDate
        {
            get
            {
                return _ExpirationDate;
            }
            set
            {
                // Both the null and non-null states count in the comparison, so clearing a date
                // that held a value still raises the change events.
                if (_ExpirationDate != value)
                {
                    ReportPropertyChanging("ExpirationDate");
                    _ExpirationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _ExpirationDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ShortDescr
        {
            get
            {
                return _ShortDescr;
            }
            set
            {
                // Works like NavigationKey and RelationType: a null description is accepted, and
                // only an actual change is reported.
                if (_ShortDescr != value)
                {
                    ReportPropertyChanging("ShortDescr");
                    _ShortDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescr");
                }
            }
        }
        private string _ShortDescr;

        #endregion
    }
}

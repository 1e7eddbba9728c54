/*
 * Carries the result of a product-relations request as an Entity Framework entity: three scalar
 * values, a three-state operationResult flag and a collection of ProductRelation entities. The
 * collection is the many end of the association whose single end is
 * ProductRelation.RelatedProducts, so either side updates one shared relationship. Scalar setters
 * report a change only when the value really differs, and XML serialization writes the collection
 * as a RelatedProducts array of ProductRelation elements.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductRelationsOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductRelationsOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductRelationsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ProductRelationsOutput CreateProductRelationsOutput(string InternalKey, string NavigationKey, long ProductId, bool operationResult)
        {
            // The bool and long arguments widen to nullable properties, so a freshly built output
            // always has ProductId and operationResult set. Values pass through the setters, so
            // change events fire as they would for later assignments.
            ProductRelationsOutput productRelationsOutput = new ProductRelationsOutput();
            productRelationsOutput.InternalKey = InternalKey;
            productRelationsOutput.NavigationKey = NavigationKey;
            productRelationsOutput.ProductId = ProductId;
            productRelationsOutput.operationResult = operationResult;
            return productRelationsOutput;
        }

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// Gets/sets the Collection&lt;ProductRelation&gt; that this ProductRelationsOutput is related to from the RelatedProducts end of the ProductRelationsOutputRelatedProductsToProductRelation association.
        /// </summary>
        [XmlArray("RelatedProducts")]
        [SoapIgnore]
        [XmlArrayItem(ElementName="ProductRelation", Type=typeof(ProductRelation))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelation")]
        public EntityCollection<ProductRelation> RelatedProducts
        {
            get
            {
                // The live collection end is looked up on each read. Adding a ProductRelation sets
                // that item's RelatedProducts back to this output through relationship fixup, and
                // removing it clears that link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelation");
            }
            set
            {
                // A null collection is ignored and the current end stays. A non-null collection,
                // such as one produced by deserialization, is attached as this entity's end of the
                // association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationsOutputRelatedProductsToProductRelation", "ProductRelation", value);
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
                // Equal values return early; for example, reassigning the same key raises no
                // events and leaves the entity state unchanged.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException for a null key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
        public Nullable<long> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Null against null counts as equal, so only a move to a different number or
                // between null and a number is reported.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<long> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The flag has three states: true, false and null. Under lifted comparison, moving
                // from null to false counts as a change, while false to false does not.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // SetValidValue returns a nullable bool unchanged, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<bool> _operationResult;

        #endregion
    }
}

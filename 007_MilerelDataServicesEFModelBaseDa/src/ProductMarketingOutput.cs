/*
 * Defines an Entity Framework entity that carries the result of a product marketing request: a
 * required key, an optional navigation key, a total count, a success flag, and a collection of
 * related ProductMarketingItem entities. Each scalar setter skips values equal to the current one.
 * Otherwise it raises change-tracking notifications around a validated assignment, so the
 * framework can record both the old and new values. The item collection is not held in a field of
 * this class; it is reached through the relationship manager. The static factory sets all four
 * scalars through their public setters, so the same checks apply to new objects.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// EdmEntityType binds this class to the model type of that name. With IsReference=true, WCF
    /// writes an object that is reached twice only once and refers back to it afterwards, which
    /// keeps links between parent and child from repeating endlessly.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.Base.DataModel", Name = "ProductMarketingOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductMarketingOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new ProductMarketingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ProductMarketingOutput CreateProductMarketingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 TotalCount, global::System.Boolean operationResult)
        {
            // The factory assigns through the setters, not the fields. Every field starts at null,
            // so passing a null InternalKey is a no-op (null != null is false) and does not throw.
            // Passing "A1" runs the full notify-and-validate path. TotalCount and operationResult
            // take non-nullable arguments, so an object built here never has them null.
            ProductMarketingOutput productMarketingOutput = new ProductMarketingOutput();
            productMarketingOutput.InternalKey = InternalKey;
            productMarketingOutput.NavigationKey = NavigationKey;
            productMarketingOutput.TotalCount = TotalCount;
            productMarketingOutput.operationResult = operationResult;
            return productMarketingOutput;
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
                // Assigning the current value raises no notifications and leaves the entity
                // unmodified. String != compares contents, so a different instance with the same
                // text also counts as unchanged.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false rejects null. Changing "A1" to null throws a
                    // ConstraintException after ReportPropertyChanging has already fired. Because
                    // this is the entity key, the framework also refuses to change it once the
                    // object is attached to a context.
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // The comparison on Nullable<int> is lifted. null to null is equal and skipped,
                // while null to 0 counts as a change and is reported.
                if (_TotalCount != value)
                {
                    ReportPropertyChanging("TotalCount");
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalCount;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        
        /// <summary>
        /// XmlSerializer writes the collection as a ProductItems element holding one
        /// ProductMarketingItem element per item. SoapIgnore drops it from SOAP-encoded output,
        /// while DataMember keeps it in WCF contracts.
        /// </summary>
        [XmlArrayItem(ElementName = "ProductMarketingItem", Type = typeof(ProductMarketingItem))]
        [XmlArray("ProductItems")]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingItem")]
        public EntityCollection<ProductMarketingItem> ProductItems
        {
            get
            {
                // The first string is the model namespace and the relationship name from the
                // attribute above, joined by a dot. The second string is the role of the target
                // end. Both strings must match that attribute.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductMarketingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingItem");
            }
            set
            {
                // A null assignment is ignored and does not clear the items. A non-null collection
                // is handed to InitializeRelatedCollection, which connects a collection created
                // outside this entity, such as one built by deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductMarketingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingItem", value);
                }
            }
        }

        #endregion
    
    }
}

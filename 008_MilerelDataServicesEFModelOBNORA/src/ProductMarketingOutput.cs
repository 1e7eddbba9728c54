/*
 * Defines an Entity Framework entity holding a string key, an optional string, an optional integer
 * and an optional boolean, plus a collection of related ProductMarketingItem entities. The factory
 * fills the scalars through their property setters, so every initial value meets the same equality
 * check, change reports and null rules as later edits. The collection has no field of its own: it
 * lives in the RelationshipManager and is found by relationship name and target role. Attributes
 * let the same object go through both DataContractSerializer and XmlSerializer.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true makes DataContractSerializer write an object that is reached twice only
    /// once, and refer back to it after that.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductMarketingOutput")]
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
            // TotalCount and operationResult arrive as non-nullable int and bool, so an object
            // built here always starts with a value in both nullable properties.
            ProductMarketingOutput productMarketingOutput = new ProductMarketingOutput();
            // The fresh object's key field is null, so a null argument makes the setter's
            // inequality test false and skips SetValidValue; any other key runs the full setter.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException for null,
                    // matching IsNullable=false on this key property.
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
        public global::System.Nullable<global::System.Int32> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // The lifted != treats null and any number as different, so going from null to 0
                // still reports a change, while setting 5 over 5 reports nothing.
                if (_TotalCount != value)
                {
                    ReportPropertyChanging("TotalCount");
                    // The Nullable overload of SetValidValue returns the value as given, so null
                    // is stored and clears the count.
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalCount;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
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
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ProductItems"), XmlArrayItem(ElementName = "ProductMarketingItem", Type=typeof(ProductMarketingItem)), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingItem")]
        public EntityCollection<ProductMarketingItem> ProductItems
        {
            get
            {
                // XmlSerializer writes this as a ProductItems element with one
                // ProductMarketingItem element per entry; the getter returns the
                // RelationshipManager's collection, so both name strings must match the model's
                // association and end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductMarketingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingItem");
            }
            set
            {
                // Null is ignored and the current collection stays; a non-null one goes to
                // InitializeRelatedCollection, which gives a deserializer a way to attach a
                // collection it built.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductMarketingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingItem", value);
                }
            }
        }

        #endregion
    }
}

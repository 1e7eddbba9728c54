/*
 * Defines an Entity Framework entity with a string key and four optional strings, one of them an
 * image file name, that belongs to at most one ProductOptionItem. The factory routes every value
 * through the property setters, so initial values get the same equality skip, change reports and
 * null rules as later edits. The single association is exposed twice, as the related
 * ProductOptionItem and as its EntityReference, both backed by the RelationshipManager. It is the
 * child end of the relationship whose other end is the ProductOptionItem.OptionMasterList
 * collection, so setting the parent here also places this item in that collection.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true lets this item and its parent, which lists it in a collection, be
    /// serialized by DataContractSerializer without looping.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductOptionListItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductOptionListItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ProductOptionListItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="ImageFileName">Initial value of the ImageFileName property.</param>
        public static ProductOptionListItem CreateProductOptionListItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.String ImageFileName)
        {
            ProductOptionListItem productOptionListItem = new ProductOptionListItem();
            // With null as the key, the setter's inequality test is false against the fresh null
            // field, so no ConstraintException is raised here.
            productOptionListItem.InternalKey = InternalKey;
            productOptionListItem.NavigationKey = NavigationKey;
            productOptionListItem.Code = Code;
            productOptionListItem.Description = Description;
            productOptionListItem.ImageFileName = ImageFileName;
            return productOptionListItem;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Entity key: IsNullable=false pairs with the false passed to SetValidValue below, which
        /// throws ConstraintException on null.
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
                // Example: setting "A" over "A" does nothing, while setting "B" reports Changing,
                // stores the value through SetValidValue, then reports Changed.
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ImageFileName
        {
            get
            {
                return _ImageFileName;
            }
            set
            {
                if (_ImageFileName != value)
                {
                    ReportPropertyChanging("ImageFileName");
                    // True lets a null file name through, as IsNullable=true on the attribute
                    // declares.
                    _ImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageFileName");
                }
            }
        }
        private global::System.String _ImageFileName;
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore(), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem")]
        public ProductOptionItem OptionMasterList
        {
            get
            {
                // Although it shares its name with ProductOptionItem's collection, this is the
                // single-valued end and returns the owning ProductOptionItem, or null when none is
                // set or loaded; XmlIgnore keeps it out of XML, where the parent already writes
                // this item inside its OptionMasterList element.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem").Value;
            }
            // Assigning a parent moves this item into that parent's OptionMasterList collection
            // and out of any previous parent's; null removes it from its current parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductOptionItem> OptionMasterListReference
        {
            get
            {
                // Returns the EntityReference for the same relationship, used to load the parent
                // explicitly or to read its EntityKey; Browsable(false) hides it from property
                // grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem");
            }
            set
            {
                // Null is ignored and the existing reference survives; otherwise
                // InitializeRelatedReference installs the given object, which gives a deserializer
                // a way to attach a reference it built.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem", value);
                }
            }
        }

        #endregion
    }
}

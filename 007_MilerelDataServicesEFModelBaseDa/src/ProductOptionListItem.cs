/*
 * Defines an Entity Framework entity for one entry in an option's master list: a required key, an
 * optional navigation key, a code, a description and an image file name. Its single link,
 * OptionMasterList, points to the ProductOptionItem that owns it. That link is the single-valued
 * end of the relationship whose collection end is ProductOptionItem.OptionMasterList, so changes
 * made from either side are seen on the other. Every scalar setter skips equal values and
 * otherwise reports the change before and after a validated assignment, so tracking records the
 * edit.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.Base.DataModel", Name = "ProductOptionListItem")]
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
            // The factory fills all five values through the setters. Because the fields begin at
            // null, a null argument is a no-op, even for InternalKey, which the setter would
            // otherwise reject.
            ProductOptionListItem productOptionListItem = new ProductOptionListItem();
            productOptionListItem.InternalKey = InternalKey;
            productOptionListItem.NavigationKey = NavigationKey;
            productOptionListItem.Code = Code;
            productOptionListItem.Description = Description;
            productOptionListItem.ImageFileName = ImageFileName;
            return productOptionListItem;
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
                    // The changing notice is raised before validation, so a rejected value still
                    // produces that notice but no changed notice.
                    ReportPropertyChanging("InternalKey");
                    // false forbids null for the key. Replacing "K1" with null throws a
                    // ConstraintException and leaves "K1" in place. Changing the key of an
                    // attached entity is refused by the framework.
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
                    // Only the file name string is stored and passed on. Any null or empty value
                    // is accepted, since the true argument allows null.
                    _ImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageFileName");
                }
            }
        }
        private global::System.String _ImageFileName;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// XmlIgnore stops XML output from walking back up to the owning ProductOptionItem, whose
        /// OptionMasterList collection already writes this entry. WCF keeps the link as a
        /// DataMember and uses reference tracking to avoid repeats.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem")]
        public ProductOptionItem OptionMasterList
        {
            get
            {
                // Null when this entry has no owner or the owner has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem").Value;
            }
            // Assigning an owner moves this entry into that owner's OptionMasterList collection,
            // and assigning null removes it from the current owner's collection.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem").Value = value;
            }
        }
    
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductOptionItem> OptionMasterListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem");
            }
            set
            {
                // A null value is ignored. A non-null reference object is connected through
                // InitializeRelatedReference, which deserialization uses to attach a reference it
                // has created.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItemOptionMasterListToProductOptionListItem", "ProductOptionItem", value);
                }
            }
        }

        #endregion
    }
}

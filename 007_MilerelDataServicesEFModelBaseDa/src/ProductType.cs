/*
 * Defines two Entity Framework entity types, ProductType and ProductSubType. Each holds a
 * non-nullable string key, a nullable navigation key, a code, a description, and nullable Int16
 * count and display-order values. Each scalar setter compares the new value with its backing field
 * and, only when they differ, wraps the assignment in ReportPropertyChanging and
 * ReportPropertyChanged so change tracking sees the old and new values. Relationship properties
 * keep no fields of their own; they read and write through the entity's RelationshipManager, which
 * makes ProductSubType.SubType and ProductType.SubType the two ends of one association, one
 * ProductType to many ProductSubTypes. ProductType also links to NavigationBarOutput through two
 * separate associations, Categories and Topics.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductSubType")]
    public class ProductSubType : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ProductSubType object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Count">Initial value of the Count property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        public static ProductSubType CreateProductSubType(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.Int16 Count, global::System.Int16 DisplayOrder)
        {
            // Builds the entity through its public setters rather than its fields, so each
            // assignment goes through the same change check, change reporting and SetValidValue
            // validation as any later edit; this method returns the new object without attaching
            // it to any context.
            ProductSubType productSubType = new ProductSubType();
            // InternalKey is the entity key; on a fresh object the field starts as null, so
            // passing null here makes the setter's guard see no change and skip SetValidValue,
            // leaving the key null with no exception raised at this point.
            productSubType.InternalKey = InternalKey;
            productSubType.NavigationKey = NavigationKey;
            productSubType.Code = Code;
            productSubType.Description = Description;
            // Count and DisplayOrder arrive as plain Int16 and convert implicitly to
            // Nullable<Int16>, so an instance made here has both values present; for example, a
            // Count of 0 is stored as a present zero, not as null.
            productSubType.Count = Count;
            productSubType.DisplayOrder = DisplayOrder;
            return productSubType;
        }

        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the backing field with no lookup; because EntityKeyProperty is true, this
            // value is what identifies the entity to the object context.
            get
            {
                return _InternalKey;
            }
            // Assigning the current value again does nothing: string != compares contents, so
            // setting "A" over "A" raises neither change report.
            set
            {
                if (_InternalKey != value)
                {
                    // The changing notice is sent while the field still holds the old value, and
                    // the changed notice after the new value is stored, so listeners through the
                    // base class see the values in that order.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with isNullable false rejects a null string, in line with the
                    // IsNullable=false mapping of the key; the nullable string properties below
                    // pass true instead.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for InternalKey; it is written only by the setter above, which keeps
        /// change reporting in step with the stored value.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Backing field for NavigationKey, declared ahead of its property; null is a permitted
        /// value for it.
        /// </summary>
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Uses the same change guard as InternalKey, but passes true to SetValidValue, so
                // null is accepted; for example, going from "X" to null reports a change and
                // stores null.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _Code;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Only a differing value causes the changing/changed pair to fire, and that
                // includes a switch between null and text.
                if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    _Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
            }
        }
        private global::System.String _Description;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Strings compare by contents, so an equal Description built elsewhere does not
                // trigger change reporting.
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _Count;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // Nullable<Int16> comparison treats null and a value as different and two nulls as
                // equal: 5 to 5 does nothing, while 5 to null and null to 0 both report a change.
                if (_Count != value)
                {
                    ReportPropertyChanging("Count");
                    // The single-argument SetValidValue overload for a nullable value type takes
                    // no nullability flag; the Nullable type itself allows null.
                    _Count = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _DisplayOrder;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductTypeSubTypeToProductSubType", "ProductType")]
        public ProductType SubType
        {
            // The parent ProductType is not stored on this object: the getter asks the
            // RelationshipManager for the ProductType end of ProductTypeSubTypeToProductSubType
            // and returns its Value, which is null when no parent is related or loaded.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.ProductTypeSubTypeToProductSubType", "ProductType").Value;
            }
            // Setting Value changes the association itself, so the RelationshipManager also
            // updates the opposite end, ProductType.SubType, and this object appears in the new
            // parent's collection; assigning null detaches it from its current parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.ProductTypeSubTypeToProductSubType", "ProductType").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductType> SubTypeReference
        {
            // Returns the EntityReference object rather than the related entity, so callers can
            // inspect or load the relationship, for example through IsLoaded and Load, without
            // reading SubType.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.ProductTypeSubTypeToProductSubType", "ProductType");
            }
            set
            {
                // A null value is ignored and the existing reference stays in place; only a
                // supplied reference is bound to this end through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductType>("Milerel.DataServices.EF.Model.Base.DataModel.ProductTypeSubTypeToProductSubType", "ProductType", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductType")]
    public class ProductType : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // ProductType repeats the key pattern of ProductSubType: a non-nullable string entity
            // key whose getter returns the field as stored.
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        private global::System.String _Code;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        private global::System.String _Description;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        private global::System.Nullable<global::System.Int16> _Count;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // This Count is a separate field from ProductSubType.Count; nothing in this class
                // totals it or checks it against the size of the SubType collection.
                if (_Count != value)
                {
                    ReportPropertyChanging("Count");
                    _Count = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _DisplayOrder;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "NavigationBarOutputCategoriesToProductType", "NavigationBarOutput")]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlIgnoreAttribute()]
        public NavigationBarOutput Categories
        {
            // Resolves through the NavigationBarOutputCategoriesToProductType association at its
            // NavigationBarOutput end; the result is a single NavigationBarOutput or null.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput").Value;
            }
            // Setting Categories re-links this ProductType only within that association; Topics
            // uses a different association and is not affected.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutput> CategoriesReference
        {
            get
            {
                // Exposes the EntityReference behind Categories; Browsable(false) keeps it out of
                // designer property grids, while DataMember still includes it in data contract
                // serialization.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "NavigationBarOutputTopicsToProductType", "NavigationBarOutput")]
        public NavigationBarOutput Topics
        {
            // Topics uses NavigationBarOutputTopicsToProductType, so a ProductType can hold one
            // NavigationBarOutput as Categories and, independently, one as Topics.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<NavigationBarOutput> TopicsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput");
            }
            set
            {
                // A null value is ignored; otherwise the supplied reference becomes this end of
                // the Topics association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<NavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductTypeSubTypeToProductSubType", "ProductSubType")]
        [XmlArrayItem(ElementName="ProductSubType", Type=typeof(ProductSubType))]
        [XmlArray("SubType")]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        public EntityCollection<ProductSubType> SubType
        {
            // Returns the live EntityCollection for the many end of
            // ProductTypeSubTypeToProductSubType; adding a ProductSubType sets that child's
            // SubType to this ProductType. XmlArray names the element SubType and each item
            // ProductSubType, and the child's back reference is XmlIgnore, so XML output nests the
            // children without looping back to the parent.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductSubType>("Milerel.DataServices.EF.Model.Base.DataModel.ProductTypeSubTypeToProductSubType", "ProductSubType");
            }
            set
            {
                // A null collection is ignored; a non-null one is bound to this end through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductSubType>("Milerel.DataServices.EF.Model.Base.DataModel.ProductTypeSubTypeToProductSubType", "ProductSubType", value);
                }
            }
        }

        #endregion

        #region Factory Method

        /// <summary>
        /// Create a new ProductType object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Count">Initial value of the Count property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        public static ProductType CreateProductType(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.Int16 Count, global::System.Int16 DisplayOrder)
        {
            // Builds a ProductType the same way CreateProductSubType builds its type; only scalar
            // values are set, so the new object starts with no Categories, Topics or SubType
            // links.
            ProductType productType = new ProductType();
            productType.InternalKey = InternalKey;
            productType.NavigationKey = NavigationKey;
            productType.Code = Code;
            productType.Description = Description;
            productType.Count = Count;
            productType.DisplayOrder = DisplayOrder;
            return productType;
        }
    
        #endregion

    }
}

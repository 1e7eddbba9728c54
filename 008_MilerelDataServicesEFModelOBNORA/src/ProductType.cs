/*
 * Holds one ProductType entity for Entity Framework: six scalar values in private fields plus
 * three associations kept by the relationship manager. Two of these are single references to
 * NavigationBarOutput, each through its own association, one read as Categories and one as Topics.
 * The third is a collection of ProductSubType children. Scalar setters only act when the new value
 * differs from the stored one, and then report changing, store through
 * StructuralObject.SetValidValue and report changed, in that order. The SubType collection is the
 * opposite end of the association that ProductSubType.SubType reads, so adding a child here and
 * setting its parent there produce the same link. XML serialization follows the collection down
 * but ignores the references up.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true lets the data contract serializer write a ProductType that is reachable
    /// from each of its subtypes as one object with back-references, instead of copying it or
    /// looping.
    /// </summary>
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductType")]
    public class ProductType : Common.Interfaces.BusinessEntity
    {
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
            // The values are assigned through the setters, so change reporting runs for each
            // non-null argument. Count and DisplayOrder are non-nullable parameters, so an object
            // built here starts with both set; passing 0 and 3, for example, stores 0 and 3, and
            // both count as changes from the initial null.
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
        #region Primitive Properties
    	/// <summary>
    	/// This is the entity key by which a context identifies the ProductType, and the model
    	/// marks it non-nullable.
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
                // String != compares characters, so assigning a different string instance with the
                // same text counts as no change, and nothing is reported or stored.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException for null, so a key
                    // that has been set cannot be cleared. On a new object the field is null, so a
                    // null argument fails the test above and this line is never reached.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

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
                    ReportPropertyChanging("NavigationKey");
                    // With true, null is accepted and stored, in line with IsNullable=true, so
                    // clearing NavigationKey is both allowed and reported.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Code, like Description below, has no format or length check here; any string
                    // or null is stored once it differs from the current text.
                    _Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
            }
        }
        private global::System.String _Code;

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
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // Comparing nullable shorts is lifted: null against 5 differs, and null against
                // null does not. Clearing an already-empty Count therefore raises no events.
                if (_Count != value)
                {
                    ReportPropertyChanging("Count");
                    // The nullable overload hands the value back as it is, so any Int16 or null
                    // ends up in the field.
                    _Count = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                }
            }
        }
        private Nullable<global::System.Int16> _Count;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // DisplayOrder behaves exactly like Count, including the null handling in the
                // comparison.
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        private Nullable<global::System.Int16> _DisplayOrder;

        #endregion
    
    	#region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
    		[XmlIgnore]
    		[DataMemberAttribute()]
    		[SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "NavigationBarOutputCategoriesToProductType", "NavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput Categories
        {
            // Categories is a single NavigationBarOutput reached through the
            // NavigationBarOutputCategoriesToProductType association. It holds at most one object,
            // and it is left out of XML and SOAP output by the ignore attributes.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput").Value;
            }
            // Assigning replaces the related object for this association only. Topics uses a
            // different association to the same type and is unaffected, so the two may point at
            // different objects or at the same one.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput").Value = value;
            }
        }

    	/// <summary>
    	/// CategoriesReference exposes the EntityReference for callers that need Load, IsLoaded or
    	/// EntityKey. Browsable(false) keeps it out of property grids.
    	/// </summary>
    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput> CategoriesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput");
            }
            set
            {
                // A null assignment is dropped and the existing reference is kept. Only a non-null
                // reference is given to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputCategoriesToProductType", "NavigationBarOutput", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
    		[XmlIgnore]
    		[DataMemberAttribute()]
    		[SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "NavigationBarOutputTopicsToProductType", "NavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput Topics
        {
            // Topics has the same shape as Categories but is bound to
            // NavigationBarOutputTopicsToProductType. Both the association name and the role
            // string must match the names declared in the model metadata.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput").Value;
            }
            // Setting Topics changes only the Topics association; the Categories link stays as it
            // was.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput").Value = value;
            }
        }

    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput> TopicsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput");
            }
            set
            {
                // Null is ignored here as well, so the Topics reference can only be replaced, not
                // removed, through this setter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.NavigationBarOutputTopicsToProductType", "NavigationBarOutput", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
    		[DataMemberAttribute()]
    		[SoapIgnore]
        [XmlArrayAttribute("SubType")]
        [XmlArrayItemAttribute(ElementName="ProductSubType", Type=typeof(ProductSubType))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductTypeSubTypeToProductSubType", "ProductSubType")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductSubType> SubType
        {
            // SubType returns the EntityCollection the relationship manager keeps for the
            // ProductSubType end. Adding or removing items updates each child's own SubType
            // reference to match. Unlike the single references, it is written to XML as a SubType
            // array of ProductSubType elements.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductSubType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductTypeSubTypeToProductSubType", "ProductSubType");
            }
            set
            {
                // A null collection is ignored. A non-null one is passed to
                // InitializeRelatedCollection to become this end of the association, replacing
                // nothing when the value is null.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductSubType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductTypeSubTypeToProductSubType", "ProductSubType", value);
                }
            }
        }

        #endregion
    }
}

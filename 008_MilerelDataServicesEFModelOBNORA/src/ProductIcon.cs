/*
 * Declares an Entity Framework entity for an icon resource, keyed by the single non-nullable
 * string InternalKey, with ten nullable string columns and a nullable sort order. It also exposes
 * two single-valued links, one to a ProductListingDetailOutput and one to a ProductListingItem.
 * Both links are read and written through the RelationshipManager the entity reaches via
 * IEntityWithRelationships. Each link is offered twice: as the related object itself, and as the
 * EntityReference wrapper that the data-contract serializer carries and that can load or inspect
 * the relationship. Scalar setters follow the compare, ReportPropertyChanging, SetValidValue,
 * ReportPropertyChanged sequence.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{ 
    
    /// <summary>
    /// IsReference=true keeps object identity during data-contract serialization. This matters here
    /// because the navigation properties also carry DataMember, so related entities reached through
    /// them are written once each even when shared.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductIcon")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public class ProductIcon : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductIcon object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ResourceName">Initial value of the ResourceName property.</param>
        /// <param name="SubFolder">Initial value of the SubFolder property.</param>
        /// <param name="ToolTipText">Initial value of the ToolTipText property.</param>
        /// <param name="ResourceId">Initial value of the ResourceId property.</param>
        /// <param name="ResourceType">Initial value of the ResourceType property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="CodeName">Initial value of the CodeName property.</param>
        /// <param name="ResourceSizeCode">Initial value of the ResourceSizeCode property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        public static ProductIcon CreateProductIcon(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ResourceName, global::System.String SubFolder, global::System.String ToolTipText, global::System.String ResourceId, global::System.String ResourceType, global::System.String Subsystem, global::System.String Description, global::System.String CodeName, global::System.String ResourceSizeCode, global::System.Int32 SortOrder)
        {
            // Every argument goes through its setter. Among the strings only InternalKey rejects
            // null, and the other ten accept it. SortOrder's int is wrapped into the nullable
            // property, so it is never null on a factory-built icon.
            ProductIcon productIcon = new ProductIcon();
            // Assigning InternalKey first means a null key throws before any other property is
            // touched.
            productIcon.InternalKey = InternalKey;
            productIcon.NavigationKey = NavigationKey;
            productIcon.ResourceName = ResourceName;
            productIcon.SubFolder = SubFolder;
            productIcon.ToolTipText = ToolTipText;
            productIcon.ResourceId = ResourceId;
            productIcon.ResourceType = ResourceType;
            productIcon.Subsystem = Subsystem;
            productIcon.Description = Description;
            productIcon.CodeName = CodeName;
            productIcon.ResourceSizeCode = ResourceSizeCode;
            productIcon.SortOrder = SortOrder;
            return productIcon;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// Sole entity key: the object context identifies the icon by this string alone, so two
        /// icons with the same InternalKey cannot both be attached to one context.
        /// </summary>
        private global::System.String _InternalKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Re-assigning a string with the same content produces no change report at all,
                // even on an attached icon.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false means a null key is rejected with an exception before the
                    // field is written.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // NavigationKey is a plain nullable string column, not a relationship. The
                // navigation properties below use the RelationshipManager and never read it.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True allows null, so clearing NavigationKey is valid and is reported as a
                    // change when a value was stored.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        private global::System.String _ResourceName;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResourceName
        {
            get
            {
                return _ResourceName;
            }
            set
            {
                if (_ResourceName != value)
                {
                    ReportPropertyChanging("ResourceName");
                    _ResourceName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResourceName");
                }
            }
        }
    
        private global::System.String _SubFolder;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SubFolder
        {
            get
            {
                return _SubFolder;
            }
            set
            {
                if (_SubFolder != value)
                {
                    ReportPropertyChanging("SubFolder");
                    _SubFolder = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubFolder");
                }
            }
        }
    
        private global::System.String _ToolTipText;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ToolTipText
        {
            get
            {
                return _ToolTipText;
            }
            set
            {
                if (_ToolTipText != value)
                {
                    ReportPropertyChanging("ToolTipText");
                    _ToolTipText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ToolTipText");
                }
            }
        }
    
        private global::System.String _ResourceId;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResourceId
        {
            get
            {
                return _ResourceId;
            }
            set
            {
                if (_ResourceId != value)
                {
                    ReportPropertyChanging("ResourceId");
                    // ResourceId is an ordinary nullable column, not part of the key. Only
                    // InternalKey identifies the icon, so duplicate ResourceId values are not
                    // prevented here.
                    _ResourceId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResourceId");
                }
            }
        }
    
        private global::System.String _ResourceType;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResourceType
        {
            get
            {
                return _ResourceType;
            }
            set
            {
                if (_ResourceType != value)
                {
                    ReportPropertyChanging("ResourceType");
                    _ResourceType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResourceType");
                }
            }
        }
    
        private global::System.String _Subsystem;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
    
        private global::System.String _Description;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    // Like every non-key string here, Description accepts null and any content. No
                    // length or format check happens in the setter.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
    
        private global::System.String _CodeName;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CodeName
        {
            get
            {
                return _CodeName;
            }
            set
            {
                if (_CodeName != value)
                {
                    ReportPropertyChanging("CodeName");
                    _CodeName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CodeName");
                }
            }
        }
    
        private global::System.String _ResourceSizeCode;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResourceSizeCode
        {
            get
            {
                return _ResourceSizeCode;
            }
            set
            {
                if (_ResourceSizeCode != value)
                {
                    ReportPropertyChanging("ResourceSizeCode");
                    _ResourceSizeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResourceSizeCode");
                }
            }
        }
    
        private global::System.Nullable<global::System.Int32> _SortOrder;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // Nullable comparison: null to 0 is a change, but 0 to 0 is not. Because a new
                // icon starts with null, the factory always reports SortOrder, even for 0.
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// XmlIgnore and SoapIgnore keep XML and SOAP serializers from writing the related
        /// ProductListingDetailOutput. DataMember still includes it for DataContractSerializer.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputProductIconsToProductIcon", "ProductListingDetailOutput")]
        public ProductListingDetailOutput ProductIcons
        {
            get
            {
                // Reads the Value of the reference named by the relationship and target role
                // strings, which must match the model exactly. The result is null when nothing is
                // related or the related entity has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductListingDetailOutput").Value;
            }
            // Setting Value relates this icon to the given output entity, and assigning null
            // removes the relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// BrowsableAttribute(false) hides the wrapper from property grids. This wrapper is the
        /// member that offers Load and IsLoaded for the link.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput> ProductIconsReference
        {
            get
            {
                // Returns the same EntityReference that ProductIcons unwraps, so both members
                // always reflect one shared relationship state.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductListingDetailOutput");
            }
            set
            {
                // A null value is silently ignored, so this setter can initialize a reference but
                // never clear one. Clearing goes through ProductIcons = null instead.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductListingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// Second link, to the ProductListingItem role of the ProductListingItemIconsToProductIcon
        /// relationship, built the same way as ProductIcons. Despite the plural name it holds at
        /// most one ProductListingItem.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingItemIconsToProductIcon", "ProductListingItem")]
        public ProductListingItem Icons
        {
            get
            {
                // Value is null until a related item is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItemIconsToProductIcon", "ProductListingItem").Value;
            }
            // Assigning a ProductListingItem replaces any previous one on this end, since the
            // reference holds a single entity.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItemIconsToProductIcon", "ProductListingItem").Value = value;
            }
        }
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem> IconsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItemIconsToProductIcon", "ProductListingItem");
            }
            set
            {
                // As with ProductIconsReference, null leaves the existing reference as it is.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItemIconsToProductIcon", "ProductListingItem", value);
                }
            }
        }

        #endregion

    }
}

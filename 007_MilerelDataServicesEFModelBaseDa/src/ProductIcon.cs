/*
 * Models one icon resource row as an Entity Framework entity keyed by InternalKey alone. Apart
 * from the key, it holds nullable string columns that describe the resource and a nullable sort
 * position. CreateProductIcon fills a new instance through the setters; each setter skips equal
 * values, reports the change around the store and validates strings with
 * StructuralObject.SetValidValue. Two pairs of navigation properties link the icon to a
 * ProductListingDetailOutput and to a ProductListingItem. In each pair, the plain property reads
 * or replaces the related entity, and the Reference property exposes the EntityReference that
 * holds the link. No field stores a related object; every link lives in the relationship manager
 * reached through IEntityWithRelationships.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductIcon")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class ProductIcon : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// InternalKey is the only key field and the only non-nullable string; all eleven other
        /// fields accept null.
        /// </summary>
        private string _InternalKey;
        private string _NavigationKey;
        private string _ResourceName;
        private string _SubFolder;
        private string _ToolTipText;
        private string _ResourceId;
        private string _ResourceType;
        private string _Subsystem;
        private string _Description;
        private string _CodeName;
        private string _ResourceSizeCode;
        /// <summary>
        /// Nullable in the model, but the factory's int parameter always gives a constructed
        /// instance a number.
        /// </summary>
        private global::System.Nullable<int> _SortOrder;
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
        public static ProductIcon CreateProductIcon(string InternalKey, string NavigationKey, string ResourceName, string SubFolder, string ToolTipText, string ResourceId, string ResourceType, string Subsystem, string Description, string CodeName, string ResourceSizeCode, int SortOrder)
        {
            // Assignments run through the setters, so a null argument for InternalKey matches the
            // null default and skips SetValidValue(value, false). A fresh instance can therefore
            // keep a null key without an exception, while a later change from a non-null key to
            // null throws. Every string argument equal to null is skipped the same way, with no
            // change reports.
            ProductIcon productIcon = new ProductIcon();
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
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings, compared ordinally, return early, so re-assigning the same key
                // reports nothing.
                if (_InternalKey != value)
                {
                    // Once the instance is tracked by a context, this report is where Entity
                    // Framework rejects a change to a key property, before the field is
                    // overwritten.
                    this.ReportPropertyChanging("InternalKey");
                    // false marks the key non-nullable: a null value throws a ConstraintException
                    // here, after the changing report above and before the field changes.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    // true accepts null, so NavigationKey can be cleared; every other string
                    // setter below passes true in the same way.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ResourceName
        {
            get
            {
                return _ResourceName;
            }
            set
            {
                // A change from null to an empty string, or the reverse, differs under != and is
                // reported.
                if (_ResourceName != value)
                {
                    this.ReportPropertyChanging("ResourceName");
                    _ResourceName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResourceName");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string SubFolder
        {
            get
            {
                return _SubFolder;
            }
            set
            {
                // SubFolder follows the same rule: only a real difference in content causes a
                // report.
                if (_SubFolder != value)
                {
                    this.ReportPropertyChanging("SubFolder");
                    _SubFolder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SubFolder");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ToolTipText
        {
            get
            {
                return _ToolTipText;
            }
            set
            {
                if (_ToolTipText != value)
                {
                    this.ReportPropertyChanging("ToolTipText");
                    // The changing and changed reports bracket the store, so the old ToolTipText
                    // is still readable during the first report.
                    _ToolTipText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ToolTipText");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ResourceId
        {
            get
            {
                return _ResourceId;
            }
            set
            {
                if (_ResourceId != value)
                {
                    this.ReportPropertyChanging("ResourceId");
                    // ResourceId is an ordinary nullable string here, not part of the entity key,
                    // so changing it does not alter the entity's identity.
                    _ResourceId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResourceId");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ResourceType
        {
            get
            {
                return _ResourceType;
            }
            set
            {
                if (_ResourceType != value)
                {
                    this.ReportPropertyChanging("ResourceType");
                    // true allows null, so ResourceType can be cleared after being set.
                    _ResourceType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResourceType");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    this.ReportPropertyChanging("Subsystem");
                    // Same validation as the other optional strings: null is stored as null.
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsystem");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    // Description may be cleared to null; an empty string is stored as given.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CodeName
        {
            get
            {
                return _CodeName;
            }
            set
            {
                if (_CodeName != value)
                {
                    this.ReportPropertyChanging("CodeName");
                    // CodeName differing only in letter case still counts as changed under the
                    // ordinal comparison.
                    _CodeName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CodeName");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ResourceSizeCode
        {
            get
            {
                return _ResourceSizeCode;
            }
            set
            {
                if (_ResourceSizeCode != value)
                {
                    this.ReportPropertyChanging("ResourceSizeCode");
                    // ResourceSizeCode is stored as given, with no range or format check beyond
                    // accepting null.
                    _ResourceSizeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResourceSizeCode");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<int> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                // Lifted comparison: null to 0 is reported as a change, and 5 to 5 is skipped.
                if (_SortOrder != value)
                {
                    this.ReportPropertyChanging("SortOrder");
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SortOrder");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputProductIconsToProductIcon", "ProductListingDetailOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutput ProductIcons
        {
            // XmlIgnore and SoapIgnore keep the XML and SOAP serializers from following this link.
            // DataMember still includes it in data-contract serialization, where IsReference=true
            // on the class preserves shared objects and cycles between the icon and its related
            // entities.
            get
            {
                // The two literals join into the namespace-qualified relationship name from the
                // attribute above, and "ProductListingDetailOutput" is the target role; both must
                // match the model exactly or the lookup fails. Value is null when no related
                // entity is linked or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductIconsToP" +
                        "roductIcon", "ProductListingDetailOutput").Value;
            }
            // Assigning an entity replaces the current link in the relationship manager; assigning
            // null removes the link rather than storing anything in a field.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductIconsToP" +
                        "roductIcon", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutput> ProductIconsReference
        {
            get
            {
                // Returns the EntityReference itself rather than its Value, so callers can check
                // whether it is loaded, load it, or read its key without touching the related
                // entity.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductIconsToP" +
                        "roductIcon", "ProductListingDetailOutput");
            }
            // The setter does not replace the link the way ProductIcons does; it only initializes
            // the reference held by the relationship manager.
            set
            {
                // A null value is ignored and the existing reference stays. A non-null value goes
                // to InitializeRelatedReference, which a serializer relies on when it restores the
                // reference through this DataMember property.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductIconsToP" +
                            "roductIcon", "ProductListingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemIconsToProductIcon", "ProductListingItem")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem Icons
        {
            // Works like ProductIcons but for the ProductListingItem end, under relationship
            // ProductListingItemIconsToProductIcon; the split literal must rejoin to that full
            // namespace-qualified name.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemIconsToProduc" +
                        "tIcon", "ProductListingItem").Value;
            }
            // Setting a ProductListingItem moves this icon's link to it, and setting null drops
            // the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemIconsToProduc" +
                        "tIcon", "ProductListingItem").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem> IconsReference
        {
            get
            {
                // Exposes the reference object for explicit loading or key inspection;
                // Browsable(false) keeps it out of designer property lists.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemIconsToProduc" +
                        "tIcon", "ProductListingItem");
            }
            set
            {
                // As with ProductIconsReference, null leaves the current reference untouched, and
                // only a non-null reference is passed on for initialization.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemIconsToProduc" +
                            "tIcon", "ProductListingItem", value);
                }
            }
        }
    }
}

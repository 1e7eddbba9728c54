/*
 * Defines the ProductComponent entity for an Entity Framework object model: a record keyed by
 * InternalKey that carries a component product id, a short name, an active flag and a priority
 * sequence, plus three optional links to parent entities of different types. Scalar values live in
 * private backing fields, and every scalar setter routes a real change through the inherited
 * ReportPropertyChanging/ReportPropertyChanged pair so change tracking sees it. Navigation values
 * are not stored on the object; each access fetches them from the relationship manager.
 * CreateProductComponent builds an instance with all six scalars set in one call, and
 * relationships are wired afterwards.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using Milerel.DataServices.Common.Interfaces;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    /// <summary>
    /// IsReference=true makes the data-contract serializer write an object once and refer back to
    /// it, so the graph stays finite when the same component or parent is reached more than once
    /// through the DataMember navigation properties below.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductComponent")]
    public class ProductComponent : BusinessEntity
	{
        #region Factory Method
 
        /// <summary>
        /// Create a new ProductComponent object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ComponentProductID">Initial value of the ComponentProductID property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="PrioritySeq">Initial value of the PrioritySeq property.</param>
        public static ProductComponent CreateProductComponent(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ComponentProductID, global::System.String ShortName, global::System.Boolean ActiveFlag, global::System.Int64 PrioritySeq)
        {
            // A new instance's fields start null, so a null InternalKey argument makes the
            // setter's inequality test false and skips SetValidValue: the factory does not throw,
            // and the key stays null. The non-nullable Int64 and Boolean arguments widen
            // implicitly to the nullable properties, so after this call those three are never
            // null.
            ProductComponent productComponent = new ProductComponent();
            productComponent.InternalKey = InternalKey;
            productComponent.NavigationKey = NavigationKey;
            productComponent.ComponentProductID = ComponentProductID;
            productComponent.ShortName = ShortName;
            productComponent.ActiveFlag = ActiveFlag;
            productComponent.PrioritySeq = PrioritySeq;
            return productComponent;
        }
 
        #endregion
 
        #region Primitive Properties
 
        /// <summary>
        /// EntityKeyProperty=true marks InternalKey as the entity key, and IsNullable=false is
        /// enforced by the false passed to SetValidValue. A null then throws after
        /// ReportPropertyChanging has run but before the field is written or ReportPropertyChanged
        /// is raised.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set
            {
                // String != compares by value, so assigning an equal string, or null over null,
                // raises no change notifications.
                if (_InternalKey != value)
                {
                    // Changing must be reported before the field is written and Changed after it,
                    // so that the tracker can capture the old value first. Dropping or reordering
                    // either call breaks that bracket.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
 
        /// <summary>
        /// Despite the Key suffix, this is an ordinary nullable column: EntityKeyProperty is false,
        /// and SetValidValue is told that nulls are allowed.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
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
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Int64> ComponentProductID
        {
            get { return _ComponentProductID; }
            set
            {
                // This is a lifted comparison on Int64?: a change from null to 5 or from 5 to null
                // counts as a change, while 5 to 5 and null to null do not.
                if (_ComponentProductID != value)
                {
                    ReportPropertyChanging("ComponentProductID");
                    _ComponentProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ComponentProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _ComponentProductID;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String ShortName
        {
            get { return _ShortName; }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
 
        /// <summary>
        /// Three states are possible (true, false and null); the factory only ever supplies true or
        /// false.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Boolean> ActiveFlag
        {
            get { return _ActiveFlag; }
            set
            {
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Int64> PrioritySeq
        {
            get { return _PrioritySeq; }
            set
            {
                if (_PrioritySeq != value)
                {
                    ReportPropertyChanging("PrioritySeq");
                    _PrioritySeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrioritySeq");
                }
            }
        }
        private Nullable<global::System.Int64> _PrioritySeq;
 
        #endregion
 
        #region Navigation Properties
 
        /// <summary>
        /// XmlIgnore and SoapIgnore keep the XML and SOAP serializers from following into the
        /// parent entity, while DataMember still lets the data-contract serializer include it.
        /// </summary>
        [XmlIgnore, SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput")]
		[DataMember]
        public MtgRegCustomerProductListOutput MtgIncludedComponents
        {
            get
            {
                // Nothing is cached here: each read asks the relationship manager for the
                // EntityReference named by the namespace-qualified relationship and the target
                // role, and returns its Value. That Value is null when no related entity is held.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput").Value;
            }
            // Assigning a parent relinks this component to it, and assigning null removes the
            // current link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
 
        /// <summary>
        /// BrowsableAttribute(false) hides the raw EntityReference from designers and property
        /// grids. Callers use it to load or inspect the link without going through the
        /// entity-valued property above.
        /// </summary>
        [BrowsableAttribute(false)]
		[DataMember]
        public EntityReference<MtgRegCustomerProductListOutput> MtgIncludedComponentsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null assignment is ignored rather than clearing the link, so removing a parent
                // has to go through MtgIncludedComponents. A non-null reference is handed to
                // InitializeRelatedReference, which adopts a reference object built elsewhere,
                // such as one rebuilt during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput", value);
                }
            }
        }
 
        /// <summary>
        /// This follows the same pattern as MtgIncludedComponents for a second relationship with a
        /// different parent type. The links are independent, so a component can hold either, both
        /// or neither.
        /// </summary>
        [XmlIgnore, SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct")]
		[DataMember]
        public MtgRegCustomerSessionProduct SessionIncludedComponents
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct").Value = value;
            }
        }
 
        [BrowsableAttribute(false)]
		[DataMember]
        public EntityReference<MtgRegCustomerSessionProduct> SessionIncludedComponentsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct", value);
                }
            }
        }
 
        /// <summary>
        /// This is the third independent parent link. The relationship string must carry the model
        /// namespace prefix from the attribute's first argument, or the lookup cannot find the
        /// relationship.
        /// </summary>
        [XmlIgnore, SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput")]
		[DataMember]
        public ProductListingDetailOutput Components
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput").Value = value;
            }
        }
 
        [BrowsableAttribute(false)]
		[DataMember]
        public EntityReference<ProductListingDetailOutput> ComponentsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput");
            }
            set
            {
                // The same null-ignoring rule applies as in the other two Reference setters.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput", value);
                }
            }
        }
 
        #endregion
    }
}

/*
 * Defines an Entity Framework entity for a product component: six scalar values, one of them the
 * non-nullable entity key, plus three single-valued links to parent entities that the relationship
 * manager resolves. Every scalar setter first compares the new value with the stored field. Only
 * on a real change does it call ReportPropertyChanging, store the value through
 * StructuralObject.SetValidValue, then call ReportPropertyChanged. The factory method fills all
 * six scalars through these same setters. Each link is exposed twice, as the related object and as
 * its EntityReference, both looked up by the same relationship name and target role.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    #region ProductComponent
    /// <summary>
    /// EdmEntityType binds the class to the conceptual model type by namespace and name, so both
    /// strings must match the model. DataContract with IsReference=true writes an object seen twice
    /// as a reference, so the child-to-parent links below can round-trip without endless nesting.
    /// Serializable also allows binary serialization.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductComponent")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductComponent : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // The factory starts from the parameterless constructor and then uses the public
            // setters, so each value is checked and reported like a later edit. The Int64 and
            // Boolean parameters convert implicitly to the nullable property types. An object made
            // here therefore never starts with a null ComponentProductID, ActiveFlag or
            // PrioritySeq, while new ProductComponent() leaves them null.
            ProductComponent productComponent = new ProductComponent();
            // A null InternalKey makes SetValidValue throw ConstraintException here, so this
            // factory cannot return an entity without a key.
            productComponent.InternalKey = InternalKey;
            // Passing null for NavigationKey equals the field's initial null, so the setter skips
            // both notifications and nothing is reported for it.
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
        /// InternalKey is the entity key and may not be null; the IsNullable=false here and the
        /// false passed to SetValidValue below must stay in agreement.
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
                // String != compares text, not references, so assigning equal text raises no
                // notifications. For example, a stored "A1" and an incoming "A1" built elsewhere
                // compare equal and the setter does nothing.
                if (_InternalKey != value)
                {
                    // The two reports bracket the store: ReportPropertyChanging runs while the
                    // field still holds the old value, and ReportPropertyChanged runs once the new
                    // one is in place. Listeners of each call therefore see the value of that
                    // moment.
                    ReportPropertyChanging("InternalKey");
                    // The false argument rejects null: SetValidValue throws ConstraintException
                    // instead of storing it, and the field keeps its old value.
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
                    // The true argument permits null, so clearing NavigationKey stores null rather
                    // than failing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ComponentProductID
        {
            get
            {
                return _ComponentProductID;
            }
            set
            {
                // The lifted != on Nullable<long> treats null and null as equal, which skips the
                // update. Null and 0 differ, so setting 0 on a fresh object still reports a
                // change.
                if (_ComponentProductID != value)
                {
                    ReportPropertyChanging("ComponentProductID");
                    // This SetValidValue overload takes no nullability flag, so a null value
                    // passes through and is stored.
                    _ComponentProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ComponentProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _ComponentProductID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // ActiveFlag has three states. The factory always leaves it true or false, but an
                // object built with the constructor starts at null.
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> PrioritySeq
        {
            get
            {
                return _PrioritySeq;
            }
            set
            {
                // Any Int64 is accepted, including zero and negatives. Nothing in this class
                // orders or de-duplicates PrioritySeq across components.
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
        /// XmlIgnore and SoapIgnore keep the related object out of XML and SOAP serialization,
        /// while DataMember still includes it in DataContract output. The attribute's namespace and
        /// relationship name, joined by a dot, form the string used in the getter and setter, so
        /// renaming one side alone breaks the lookup.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput MtgIncludedComponents
        {
            get
            {
                // Reads the related parent through the reference's Value; the result is null when
                // no parent is related or available.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput").Value;
            }
            // Assigning through Value lets the relationship manager update the relationship;
            // assigning null detaches this component from its current
            // MtgRegCustomerProductListOutput.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides the raw reference from designer property grids. The
        /// EntityReference gives access to members such as Load and EntityKey that the plain
        /// property above does not expose.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerProductListOutput> MtgIncludedComponentsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null one is passed to InitializeRelatedReference, which attaches that
                // reference object to this entity under the named relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "MtgRegCustomerProductListOutput", value);
                }
            }
        }
        /// <summary>
        /// Second parent link, to MtgRegCustomerSessionProduct. It uses its own relationship, so it
        /// is set and cleared independently of the other two links.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct")]
        public MtgRegCustomerSessionProduct SessionIncludedComponents
        {
            get
            {
                // Same pattern as the first link: the relationship-qualified name plus target role
                // select the reference, and Value is null when nothing is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference for the session link, with the same null guard on assignment
        /// as the other reference properties.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerSessionProduct> SessionIncludedComponentsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductSessionIncludedComponentsToProductComponent", "MtgRegCustomerSessionProduct", value);
                }
            }
        }
        /// <summary>
        /// Components yields a single ProductListingDetailOutput, not a collection, because this
        /// end of the relationship is a reference.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput")]
        public ProductListingDetailOutput Components
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput").Value = value;
            }
        }
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> ComponentsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput");
            }
            set
            {
                // A null value leaves the current reference untouched, matching the other two
                // reference setters.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductListingDetailOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion

    #endregion
}

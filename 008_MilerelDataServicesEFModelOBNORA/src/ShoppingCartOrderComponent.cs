/*
 * Defines an Entity Framework entity for one component of a shopping cart order detail, holding a
 * product id and a description under the InternalKey and NavigationKey pair. It points to at most
 * one ShoppingCartOrderDetail through the Components navigation property, whose value is kept in
 * the entity's RelationshipManager rather than a field. Scalar setters compare, report the pending
 * change, write and report again, so inherited change tracking sees each edit. The two navigation
 * members reach the relationship by name.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region ShoppingCartOrderComponent
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShoppingCartOrderComponent")]
    public class ShoppingCartOrderComponent : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ShoppingCartOrderComponent object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static ShoppingCartOrderComponent CreateShoppingCartOrderComponent(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String Description)
        {
            ShoppingCartOrderComponent shoppingCartOrderComponent = new ShoppingCartOrderComponent();
            shoppingCartOrderComponent.InternalKey = InternalKey;
            shoppingCartOrderComponent.NavigationKey = NavigationKey;
            // ProductID is nullable, but the factory parameter is a plain long, so a factory-built
            // component always has a product id.
            shoppingCartOrderComponent.ProductID = ProductID;
            shoppingCartOrderComponent.Description = Description;
            return shoppingCartOrderComponent;
        }
        #endregion
        #region Simple Properties
        private System.String _InternalKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public System.String InternalKey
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
                    // With false as the argument, a null InternalKey throws a ConstraintException,
                    // so the key field never holds null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
		    }
	    }
        
        private System.String _NavigationKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public System.String NavigationKey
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
        
        private Nullable<System.Int64> _ProductID;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // With Nullable<long>, the lifted != reports a change from 42 to null but not from
                // null to null.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
		    }
	    }
        
        private System.String _Description;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public System.String Description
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
                    // Description takes null because the second argument is true. The text is
                    // stored as given, with no trimming.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
		    }
	    }

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderDetail")]
        public ShoppingCartOrderDetail Components
        {
            get
            {
                // Reads through the EntityReference found by the qualified relationship name and
                // the ShoppingCartOrderDetail role. Value is null until a detail is linked or
                // loaded, and a name that does not match the model fails at runtime.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderDetail").Value;
            }
            // Setting Value links this component to the given detail and replaces any earlier
            // link. Setting null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderDetail").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<ShoppingCartOrderDetail> ComponentsReference
        {
            get
            {
                // Exposes the EntityReference itself, so callers can work with the relationship,
                // for example by loading it, rather than only with its current value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderDetail");
            }
            set
            {
                // A null assignment is dropped, so this setter can attach a reference but never
                // clear one; clearing goes through Components. InitializeRelatedReference joins a
                // reference created outside the RelationshipManager, such as one produced by
                // DataContract deserialization, to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderDetail", value);
                }
            }
        }

        #endregion

    }

    #endregion
    #endregion
}

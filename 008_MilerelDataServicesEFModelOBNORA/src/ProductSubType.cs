/*
 * Holds one row of the ProductSubType entity type for Entity Framework, with its scalar values in
 * private fields and its link to a parent ProductType kept by the relationship manager instead of
 * a field. Every scalar setter first compares the new value with the stored one. Only when they
 * differ does it report the change as pending, store the value through
 * StructuralObject.SetValidValue, and report it as done, so assigning an equal value raises no
 * notifications. The SubType and SubTypeReference properties both work on the ProductType end of
 * the ProductTypeSubTypeToProductSubType association, which is the same association behind
 * ProductType.SubType, so both sides describe one link.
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
    /// The EDM attribute binds the class to the conceptual type of the same name in the model
    /// namespace. IsReference=true makes the data contract serializer write an object reached twice
    /// only once and then refer back to it, which stops the ProductSubType to ProductType to
    /// SubType collection cycle from recursing.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductSubType")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductSubType : Common.Interfaces.BusinessEntity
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
            // Each argument goes through its property setter, so the same validation and change
            // reporting apply as for later edits. Count and DisplayOrder arrive as non-nullable
            // Int16 and widen to the nullable properties, so an object built here never has them
            // null. A null InternalKey is not rejected here: the new field is already null, the
            // setter's inequality test is false, and SetValidValue is never reached.
            ProductSubType productSubType = new ProductSubType();
            productSubType.InternalKey = InternalKey;
            productSubType.NavigationKey = NavigationKey;
            productSubType.Code = Code;
            productSubType.Description = Description;
            productSubType.Count = Count;
            productSubType.DisplayOrder = DisplayOrder;
            return productSubType;
        }

        #endregion
        #region Primitive Properties
    	/// <summary>
    	/// EntityKeyProperty=true makes InternalKey the identity the context uses to track this
    	/// entity, and the model declares it non-nullable.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException on null.
                    // Because the call only runs when the value differs, replacing a non-null key
                    // with null fails, while assigning null to an unset key does nothing.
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
                    // Passing true lets null through, matching IsNullable=true on the attribute.
                    // The string != compares content, not instances.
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
                // The lifted comparison treats null and any number as different and two nulls as
                // equal, so clearing an already-null Count reports nothing, while going from null
                // to 0 is reported as a change.
                if (_Count != value)
                {
                    ReportPropertyChanging("Count");
                    // The nullable overload returns the value unchanged, so null or any Int16 from
                    // -32768 to 32767 is stored as given.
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
                // DisplayOrder follows the same rules as Count: it takes null or any Int16, and
                // sends notifications only on a real change.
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
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductTypeSubTypeToProductSubType", "ProductType")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType SubType
        {
            // Value yields the ProductType currently related through this association, or null
            // when there is none. XmlIgnore and SoapIgnore keep XML and SOAP output from walking
            // back up to the parent, whose own SubType collection already lists this object.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductTypeSubTypeToProductSubType", "ProductType").Value;
            }
            // Assigning here changes the association itself, so the old parent's SubType
            // collection drops this object and the new parent's collection gains it. Assigning
            // null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductTypeSubTypeToProductSubType", "ProductType").Value = value;
            }
        }

    	/// <summary>
    	/// SubTypeReference hands out the EntityReference object itself, for callers that need its
    	/// Load, IsLoaded or EntityKey members rather than the related entity. Browsable(false)
    	/// hides it from designers and property grids.
    	/// </summary>
    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType> SubTypeReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductTypeSubTypeToProductSubType", "ProductType");
            }
            set
            {
                // Assigning null is ignored, so the current reference stays as it is. A non-null
                // reference is passed to InitializeRelatedReference to become this end of the
                // association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductType>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductTypeSubTypeToProductSubType", "ProductType", value);
                }
            }
        }

        #endregion
    }
}

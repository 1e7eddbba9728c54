/*
 * Represents one order line as an entity: a key, a navigation key, nullable product id, quantity
 * and actual unit amount, and a link to a parent EcPlaceOrderInput. The scalar setters compare,
 * raise the inherited changing notification, validate through StructuralObject.SetValidValue,
 * store, and raise the changed notification. The parent link is not a field; the relationship
 * manager holds it under the relationship
 * EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail. EcPlaceOrderInput exposes the other
 * end of that relationship as its OrderLineDetails collection. Here OrderLineDetails yields the
 * parent entity itself, and OrderLineDetailsReference yields the EntityReference that holds it.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ECPlaceOrderLineDetail")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ECPlaceOrderLineDetail : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ECPlaceOrderLineDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param>
        /// <param name="ActualUnitAmount">Initial value of the ActualUnitAmount property.</param>
        public static ECPlaceOrderLineDetail CreateECPlaceOrderLineDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.Int64 Quantity, global::System.Decimal ActualUnitAmount)
        {
            // The three numeric parameters are non-nullable and widen on assignment, so a line
            // built here has ProductId, Quantity and ActualUnitAmount all set; arguments 42, 3 and
            // 9.99m are stored as 42, 3 and 9.99. No parent is assigned.
            ECPlaceOrderLineDetail eCPlaceOrderLineDetail = new ECPlaceOrderLineDetail();
            eCPlaceOrderLineDetail.InternalKey = InternalKey;
            eCPlaceOrderLineDetail.NavigationKey = NavigationKey;
            eCPlaceOrderLineDetail.ProductId = ProductId;
            eCPlaceOrderLineDetail.Quantity = Quantity;
            eCPlaceOrderLineDetail.ActualUnitAmount = ActualUnitAmount;
            return eCPlaceOrderLineDetail;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    // The key is validated as non-nullable, so a null InternalKey makes
                    // StructuralObject.SetValidValue throw and the previous key stays in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // NavigationKey is validated with nullability allowed, so null is stored like
                    // any other value.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // The comparison is lifted over long?, so going from null to 0 counts as a change
                // even though 0 is the default for long.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    // Quantity has no range check here; zero or a negative count is stored as
                    // given.
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _Quantity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> ActualUnitAmount
        {
            get
            {
                return _ActualUnitAmount;
            }
            set
            {
                // decimal equality compares numeric value and ignores scale, so assigning 1.00m
                // over a stored 1.0m raises no notifications and the stored value keeps its scale
                // of 1.0m.
                if (_ActualUnitAmount != value)
                {
                    ReportPropertyChanging("ActualUnitAmount");
                    _ActualUnitAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActualUnitAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _ActualUnitAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "EcPlaceOrderInput")]
        public EcPlaceOrderInput OrderLineDetails
        {
            get
            {
                // Returns the parent EcPlaceOrderInput, or null while the line has none. XML and
                // SOAP serialization skip this property, so XML output runs only from the parent
                // to its lines. DataContract serialization keeps it, and IsReference=true lets the
                // serializer write the shared parent once instead of looping.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "EcPlaceOrderInput").Value;
            }
            // Assigning goes through the EntityReference's Value. Entity Framework fixes up the
            // other end, so the line then appears in the new parent's OrderLineDetails collection;
            // assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "EcPlaceOrderInput").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for Property OrderLineDetails in the schema.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInput> OrderLineDetailsReference
        {
            get
            {
                // Exposes the EntityReference itself for callers that need more than the related
                // entity. OrderLineDetails reads and writes through the same related end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "EcPlaceOrderInput");
            }
            set
            {
                // Null is ignored, so this setter cannot remove the reference; a non-null
                // EntityReference is installed for the parent role through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "EcPlaceOrderInput", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
}

/*
 * Describes one sub-product line for an order preview as an Entity Framework entity. It holds key
 * strings, a product id, rate structure and rate code strings, a quantity, and a single-valued
 * link to a GetMembershipOrderPreviewInput. Scalar setters follow the guard, notify, validate,
 * notify order. The link has no backing field: it is read and written through the relationship
 * manager the entity exposes via IEntityWithRelationships, looked up by relationship name and
 * target role.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMembershipOrderPreviewSubInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMembershipOrderPreviewSubInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetMembershipOrderPreviewSubInput object.
        /// </summary>
        public static GetMembershipOrderPreviewSubInput CreateGetMembershipOrderPreviewSubInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String RateStructure, global::System.String RateCode, global::System.Int64 Quantity)
        {
            // ProductId and Quantity arrive as non-nullable longs, so a factory-built object
            // always has both set; for example, Quantity 3 yields a Quantity with HasValue true.
            // The factory does not set the link to the parent input, which must be assigned
            // afterwards through SubProducts or SubProductsReference.
            GetMembershipOrderPreviewSubInput getMembershipOrderPreviewSubInput = new GetMembershipOrderPreviewSubInput();
            getMembershipOrderPreviewSubInput.InternalKey = InternalKey;
            getMembershipOrderPreviewSubInput.NavigationKey = NavigationKey;
            getMembershipOrderPreviewSubInput.ProductId = ProductId;
            getMembershipOrderPreviewSubInput.RateStructure = RateStructure;
            getMembershipOrderPreviewSubInput.RateCode = RateCode;
            getMembershipOrderPreviewSubInput.Quantity = Quantity;
            return getMembershipOrderPreviewSubInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// The entity key, declared non-nullable; the factory cannot supply null for it
        /// effectively, because the null guard only runs on a change.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        #endregion

        #region Primitive Properties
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
        #endregion
    
        #region Primitive Properties
        /// <summary>
        /// Nullable in the model even though the factory always supplies a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted comparison: null to null is no change, while null to a number is.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    // Passing true accepts null for the rate structure.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    // Passing true accepts null for the rate code as well.
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
    
        /// <summary>
        /// No bound is enforced in this setter, so 0 or a negative quantity is stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> Quantity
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
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        private Nullable<global::System.Int64> _Quantity;
        #endregion
    
        #region Navigation Properties
        /// <summary>
        /// XmlIgnore and SoapIgnore keep the link out of XML and SOAP serialization, while
        /// DataMember keeps it in data-contract output. The EDM attribute names the relationship
        /// and the role this property navigates to.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput")]
        public GetMembershipOrderPreviewInput SubProducts
        {
            get
            {
                // GetRelatedReference returns the EntityReference for the named relationship and
                // role, and Value is its single related entity, or null when none is attached. The
                // relationship name and role strings here must match those in the setter and in
                // SubProductsReference exactly, or the lookups resolve to a different or unknown
                // relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput").Value;
            }
            // Assigning an entity replaces any existing related entity for this role, and
            // assigning null removes the relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides the reference object from designer property grids. DataMember
        /// lets data-contract serialization carry the reference itself alongside the entity.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMembershipOrderPreviewInput> SubProductsReference
        {
            get
            {
                // Returns the EntityReference wrapper rather than its Value, so callers can work
                // with the relationship object directly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput");
            }
            set
            {
                // A null assignment is silently ignored. A non-null reference, such as one built
                // by deserialization, is attached to this entity's relationship manager under the
                // same relationship name and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput", value);
                }
            }
        }
        #endregion
    
    }
}

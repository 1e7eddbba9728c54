/*
 * Describes one subproduct line for a membership order preview as an Entity Framework entity that
 * also serializes through WCF data contracts. A line holds a product id, a rate structure and
 * code, and a quantity. Besides the scalar properties with their change-reporting setters, it
 * links to a single GetMembershipOrderPreviewInput through a named model relationship. SubProducts
 * reads or replaces that related object, while SubProductsReference exposes the underlying
 * EntityReference. Both navigation members go through the entity's RelationshipManager with
 * identical relationship and role strings. The link is therefore held by the relationship manager
 * rather than by a field of this class.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.ComponentModel;
    using System.Xml.Serialization;
    
    /// <summary>
    /// Container of information about subproducts to use for the order preview operation
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMembershipOrderPreviewSubInput")]
    public partial class GetMembershipOrderPreviewSubInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMembershipOrderPreviewSubInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param>
        public static GetMembershipOrderPreviewSubInput CreateGetMembershipOrderPreviewSubInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String RateStructure, global::System.String RateCode, global::System.Int64 Quantity)
        {
            // The factory sets only scalar values. The link to a GetMembershipOrderPreviewInput
            // must be made afterwards through SubProducts or SubProductsReference.
            GetMembershipOrderPreviewSubInput getMembershipOrderPreviewSubInput = new GetMembershipOrderPreviewSubInput();
            getMembershipOrderPreviewSubInput.InternalKey = InternalKey;
            getMembershipOrderPreviewSubInput.NavigationKey = NavigationKey;
            // ProductId and Quantity arrive as non-nullable longs and widen to long?. For example,
            // a Quantity of 3 is stored with HasValue true, so only direct assignment can leave
            // these empty.
            getMembershipOrderPreviewSubInput.ProductId = ProductId;
            getMembershipOrderPreviewSubInput.RateStructure = RateStructure;
            getMembershipOrderPreviewSubInput.RateCode = RateCode;
            getMembershipOrderPreviewSubInput.Quantity = Quantity;
            return getMembershipOrderPreviewSubInput;
        }
        
        #endregion
        
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // False makes the key mandatory: a null key throws a ConstraintException, here
                    // or in the factory.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        /// <summary>
        /// The id of the product
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Int64? ProductId
        {
            get
            {
                return this._ProductId;
            }
            set
            {
                // Lifted long? comparison treats null and null as equal, so clearing an empty
                // ProductId raises no notifications.
                if (this._ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    this._ProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        
        /// <summary>
        /// The rate structure used for product pricing
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RateStructure
        {
            get
            {
                return this._RateStructure;
            }
            set
            {
                if (this._RateStructure != value)
                {
                    this.ReportPropertyChanging("RateStructure");
                    // Nullable rate structure text; true lets null through and no lookup or
                    // validation of the code happens here.
                    this._RateStructure = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructure");
                }
            }
        }
        private string _RateStructure;
        
        /// <summary>
        /// The rate code used for product pricing
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RateCode
        {
            get
            {
                return this._RateCode;
            }
            set
            {
                if (this._RateCode != value)
                {
                    this.ReportPropertyChanging("RateCode");
                    // RateCode is stored independently of RateStructure; nothing checks that the
                    // two belong together.
                    this._RateCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateCode");
                }
            }
        }
        private string _RateCode;
        
        /// <summary>
        /// The quantity of this product type in the order
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Int64? Quantity
        {
            get
            {
                return this._Quantity;
            }
            set
            {
                // No range check applies: zero or negative quantities pass through SetValidValue
                // and are stored as given.
                if (this._Quantity != value)
                {
                    this.ReportPropertyChanging("Quantity");
                    this._Quantity = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Quantity");
                }
            }
        }
        private Nullable<global::System.Int64> _Quantity;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput")]
        [DataMember()]
        [SoapIgnore()]
        public GetMembershipOrderPreviewInput SubProducts
        {
            // The attributes keep this property out of XML and SOAP serialization while DataMember
            // includes it in data contract output. IsReference=true on the class lets a preview
            // input and its sub inputs refer to each other without endless nesting.
            get
            {
                // Value yields the GetMembershipOrderPreviewInput at the other end of the
                // relationship, or null when the reference currently holds none.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput").Value;
            }
            // Assigning Value sets or replaces the related object on the same reference the getter
            // reads, and assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMembershipOrderPreviewInput> SubProductsReference
        {
            get
            {
                // Returns the EntityReference itself rather than the related object, so callers
                // can use members such as Load or EntityKey without reading Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput");
            }
            set
            {
                // A null assignment is ignored, so the current reference and any related object
                // stay in place. Only a non-null reference is passed to InitializeRelatedReference
                // with the same relationship and role strings the getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMembershipOrderPreviewInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewInput", value);
                }
            }
        }

        #endregion

    }
}

/*
 * Defines an Entity Framework entity for one product a customer selected: a string entity key, six
 * other scalar values and one reference to a session product list input. Each scalar setter does
 * nothing when the new value equals the stored one. Otherwise it wraps the store in
 * change-reporting calls, so change tracking sees both the old and the new value. It also passes
 * the value through StructuralObject.SetValidValue, which rejects null only for the key. The
 * static factory fills the scalars through these same setters, and the navigation properties reach
 * the related object through the relationship manager by the relationship and role names given in
 * their attributes.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MtgRegCustomerSelectedProduct")]
    public class MtgRegCustomerSelectedProduct : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MtgRegCustomerSelectedProduct object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SelectedProductID">Initial value of the SelectedProductID property.</param>
        /// <param name="SelectedCustomerPrice">Initial value of the SelectedCustomerPrice property.</param>
        /// <param name="SelectRateStucture">Initial value of the SelectRateStucture property.</param>
        /// <param name="SelectedRateCode">Initial value of the SelectedRateCode property.</param>
        /// <param name="SelectedProductName">Initial value of the SelectedProductName property.</param>
        public static MtgRegCustomerSelectedProduct CreateMtgRegCustomerSelectedProduct(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 SelectedProductID, global::System.String SelectedCustomerPrice, global::System.String SelectRateStucture, global::System.String SelectedRateCode, global::System.String SelectedProductName)
        {
            // The instance starts with every field at its default, so the assignments below all
            // run the full setter logic, including the null check on the key.
            MtgRegCustomerSelectedProduct mtgRegCustomerSelectedProduct = new MtgRegCustomerSelectedProduct();
            mtgRegCustomerSelectedProduct.InternalKey = InternalKey;
            mtgRegCustomerSelectedProduct.NavigationKey = NavigationKey;
            // The parameter is a plain long, but the property is nullable. The factory therefore
            // always stores a value here, even though later assignments may clear it to null.
            mtgRegCustomerSelectedProduct.SelectedProductID = SelectedProductID;
            mtgRegCustomerSelectedProduct.SelectedCustomerPrice = SelectedCustomerPrice;
            mtgRegCustomerSelectedProduct.SelectRateStucture = SelectRateStucture;
            mtgRegCustomerSelectedProduct.SelectedRateCode = SelectedRateCode;
            mtgRegCustomerSelectedProduct.SelectedProductName = SelectedProductName;
            return mtgRegCustomerSelectedProduct;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string raises neither
                // change notification and leaves the entity unmodified.
                if (_InternalKey != value)
                {
                    // The changing call must come before the field is overwritten and the changed
                    // call after it. Between them, change tracking can capture the original value
                    // and then the new one.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as not nullable, so a null key makes
                    // SetValidValue throw before the field changes. Because the throw comes after
                    // the changing call, no matching changed call follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it is null until a setter or the factory assigns it.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // The true argument lets this column hold null. The string passes through as
                    // given, with no trimming or length check here.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> SelectedProductID
        {
            get
            {
                return _SelectedProductID;
            }
            set
            {
                // This is a lifted comparison on nullable longs. Going from 5 to 5 reports
                // nothing, going from 5 to null counts as a change, and going from null to null
                // does not.
                if (_SelectedProductID != value)
                {
                    ReportPropertyChanging("SelectedProductID");
                    // This overload takes a nullable long, so null is accepted with no flag.
                    _SelectedProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SelectedProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _SelectedProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SelectedCustomerPrice
        {
            get
            {
                return _SelectedCustomerPrice;
            }
            set
            {
                if (_SelectedCustomerPrice != value)
                {
                    ReportPropertyChanging("SelectedCustomerPrice");
                    // The price is kept as a string, so no numeric parsing or range rule applies
                    // at this point.
                    _SelectedCustomerPrice = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SelectedCustomerPrice");
                }
            }
        }
        private global::System.String _SelectedCustomerPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SelectRateStucture
        {
            get
            {
                return _SelectRateStucture;
            }
            set
            {
                if (_SelectRateStucture != value)
                {
                    ReportPropertyChanging("SelectRateStucture");
                    // Like the other optional strings, this accepts null and any text.
                    _SelectRateStucture = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SelectRateStucture");
                }
            }
        }
        private global::System.String _SelectRateStucture;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SelectedRateCode
        {
            get
            {
                return _SelectedRateCode;
            }
            set
            {
                if (_SelectedRateCode != value)
                {
                    ReportPropertyChanging("SelectedRateCode");
                    // The rate code uses the same nullable rule as the other optional strings.
                    _SelectedRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SelectedRateCode");
                }
            }
        }
        private global::System.String _SelectedRateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SelectedProductName
        {
            get
            {
                return _SelectedProductName;
            }
            set
            {
                if (_SelectedProductName != value)
                {
                    ReportPropertyChanging("SelectedProductName");
                    // The product name is nullable and is stored independently of
                    // SelectedProductID. Nothing here keeps the two consistent.
                    _SelectedProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SelectedProductName");
                }
            }
        }
        private global::System.String _SelectedProductName;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput")]
        public MtgRegCustomerSessionProductListInput CustomerSelectedProducts
        {
            // Reading returns the object the reference currently holds. That is null when no
            // related object is attached or loaded, because this getter does not load it.
            get
            {
                // The relationship and role strings must match the relationship declared in the
                // model, or the relationship manager cannot resolve the reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput").Value;
            }
            // Assigning sets the reference's Value. This attaches the given object as the related
            // end, or clears the link when null is assigned.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MtgRegCustomerSessionProductListInput> CustomerSelectedProductsReference
        {
            get
            {
                // Returns the reference object itself rather than its target. Callers can use it
                // to check or trigger loading and to reach the related entity's key.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput");
            }
            set
            {
                // A null reference is ignored, so the reference the relationship manager already
                // owns is kept. A non-null one, such as one restored by data-contract
                // deserialization, is installed in its place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput", value);
                }
            }
        }

        #endregion
    }
}

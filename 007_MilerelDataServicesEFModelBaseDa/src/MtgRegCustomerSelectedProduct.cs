/*
 * Defines an Entity Framework entity for one selected-product row, keyed by the string
 * InternalKey, with six nullable scalar values and a link to a single
 * MtgRegCustomerSessionProductListInput. Each scalar setter compares the new value with the stored
 * one. Only on a real change does it call ReportPropertyChanging, store the value through
 * StructuralObject.SetValidValue, and then call ReportPropertyChanged, so change tracking sees a
 * before/after pair. The two navigation properties keep no fields of their own. They read and
 * write through the entity's RelationshipManager, which they reach by casting to
 * IEntityWithRelationships, and both use the same relationship name and role name.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MtgRegCustomerSelectedProduct")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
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
            // The factory builds the entity through its public setters rather than its fields, so
            // every value passes the same null checks and change reports as a later assignment
            // would.
            MtgRegCustomerSelectedProduct mtgRegCustomerSelectedProduct = new MtgRegCustomerSelectedProduct();
            // InternalKey is the entity key and is set with nullability off, so passing null here
            // fails inside SetValidValue instead of producing an entity with no key.
            mtgRegCustomerSelectedProduct.InternalKey = InternalKey;
            mtgRegCustomerSelectedProduct.NavigationKey = NavigationKey;
            // The parameter is a plain Int64 that widens to the nullable property, so this factory
            // cannot create an entity whose SelectedProductID is null; that needs a later
            // assignment.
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
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Returns the backing field as stored; no default is substituted when the key has
                // never been set.
                return _InternalKey;
            }
            set
            {
                // String inequality compares text, not references, so assigning an equal string
                // raises no change reports and leaves the tracked state untouched.
                if (_InternalKey != value)
                {
                    // The Changing report must come before the field write, so the state manager
                    // can take the original value while it is still in place. For a key property
                    // on an attached entity, Entity Framework rejects the change at this point.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so a null value throws
                    // here and the field keeps its old value. Changing was already reported, but
                    // Changed never follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The Changed report closes the pair opened above. It is what marks
                    // InternalKey as modified for a later save.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It is written only by the setter above, so it never bypasses
        /// the change reports.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // The true argument allows null, so clearing NavigationKey is accepted and
                    // tracked like any other change.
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
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> SelectedProductID
        {
            get
            {
                return _SelectedProductID;
            }
            set
            {
                // Nullable inequality treats two nulls as equal and otherwise compares the values.
                // For example, going from null to 5 reports a change, while 5 to 5 does not.
                if (_SelectedProductID != value)
                {
                    ReportPropertyChanging("SelectedProductID");
                    // This overload takes the nullable Int64 directly, so no nullability flag is
                    // passed and null is always accepted.
                    _SelectedProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SelectedProductID");
                }
            }
        }
        /// <summary>
        /// A nullable Int64, in contrast to the non-nullable factory parameter, so rows loaded from
        /// storage may leave it empty.
        /// </summary>
        private Nullable<global::System.Int64> _SelectedProductID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // The price is held as a string, so no numeric range or format is checked
                    // here; any text, including null, is stored.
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
        [DataMemberAttribute()]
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
                    // SelectRateStucture follows the same pattern under its own name. That exact
                    // spelling is the string reported to change tracking and used in the entity
                    // metadata.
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
        [DataMemberAttribute()]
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
                    // Like the other optional strings, a null or new code is stored and reported.
                    // Only a change from the stored value produces reports.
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
        [DataMemberAttribute()]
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
                    // This is the last scalar property, and it follows the same compare, report,
                    // validate, report order.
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
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput")]
        public MtgRegCustomerSessionProductListInput CustomerSelectedProducts
        {
            get
            {
                // Despite its plural name, this returns a single
                // MtgRegCustomerSessionProductListInput, the Value of the EntityReference. It is
                // null when no related row is set or the reference has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput").Value;
            }
            // Assigning here sets the reference's Value, which moves this entity to the given
            // parent, or detaches it from the current one when null is assigned.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput").Value = value;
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
                // This exposes the EntityReference object itself rather than the related entity,
                // so callers can work with the reference directly instead of its loaded value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput");
            }
            set
            {
                // Null is ignored, so assigning null, for example from a serializer with no
                // reference data, leaves the current reference in place. Only a non-null reference
                // is passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProductListInput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductListInputCustomerSelectedProductsToMtgRegCustomerSelectedProduct", "MtgRegCustomerSessionProductListInput", value);
                }
            }
        }
        
        #endregion
    }
    
    #endregion
    
}

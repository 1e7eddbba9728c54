/*
 * Holds a string entity key, an order line number, a product number, a decimal amount, two rate
 * strings and a removal flag, as an Entity Framework entity linked to one parent
 * UpdateRenewalOrderInput. CreateUpdateRenewalGift fills every value through the property setters,
 * so the factory goes through the same equality check, validation and change reporting as later
 * assignments. Each setter does nothing when the new value equals the stored one. Otherwise it
 * raises ReportPropertyChanging, stores the value, then raises ReportPropertyChanged. The parent
 * link lives in the RelationshipManager and is exposed both as the related object, Gifts, and as
 * its EntityReference, GiftsReference.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateRenewalGift")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public class UpdateRenewalGift : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateRenewalGift object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="Amount">Initial value of the Amount property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="RemoveDonation">Initial value of the RemoveDonation property.</param>
        public static UpdateRenewalGift CreateUpdateRenewalGift(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 OrderLineNumber, global::System.Int64 ProductId, global::System.Decimal Amount, global::System.String RateStructure, global::System.String RateCode, global::System.Boolean RemoveDonation)
        {
            // Amount arrives as Decimal and RemoveDonation as Boolean, and both are widened to
            // nullable, so a new object never has them unset. An Amount of 0 is stored as 0, and
            // RemoveDonation false as false.
            UpdateRenewalGift updateRenewalGift = new UpdateRenewalGift();
            updateRenewalGift.InternalKey = InternalKey;
            updateRenewalGift.NavigationKey = NavigationKey;
            updateRenewalGift.OrderLineNumber = OrderLineNumber;
            updateRenewalGift.ProductId = ProductId;
            updateRenewalGift.Amount = Amount;
            updateRenewalGift.RateStructure = RateStructure;
            updateRenewalGift.RateCode = RateCode;
            updateRenewalGift.RemoveDonation = RemoveDonation;
            return updateRenewalGift;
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
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException for null, but only
                    // when the value differs from the field. Null over an unset key, as in a
                    // factory call with a null key, is skipped by the check above and raises no
                    // error.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
                    // Null passes, so NavigationKey can be unset.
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
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // No range check is made: 0 or a negative line number is stored as given.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Amount
        {
            get
            {
                return _Amount;
            }
            set
            {
                // Decimal equality ignores scale. With Amount at 1.0, assigning 1.00 counts as
                // equal, so no notifications are raised and the stored value keeps its single
                // decimal place. Null against 0 counts as a change.
                if (_Amount != value)
                {
                    ReportPropertyChanging("Amount");
                    // The nullable decimal overload returns its argument as is; negative amounts
                    // and null are both accepted.
                    _Amount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                }
            }
        }
        private Nullable<global::System.Decimal> _Amount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // The string comparison is case-sensitive, so replacing "A" with "a" is reported
                // as a change.
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // RateCode, like RateStructure, accepts null and empty strings.
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RemoveDonation
        {
            get
            {
                return _RemoveDonation;
            }
            set
            {
                // Null, false and true each differ from the other two, so changing from false to
                // null is reported.
                if (_RemoveDonation != value)
                {
                    ReportPropertyChanging("RemoveDonation");
                    _RemoveDonation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RemoveDonation");
                }
            }
        }
        private Nullable<global::System.Boolean> _RemoveDonation;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput")]
        public UpdateRenewalOrderInput Gifts
        {
            // XmlIgnore and SoapIgnore leave this parent link out of XML and SOAP serialization.
            // DataMember keeps it in DataContract output, where the class's IsReference=true
            // writes a shared object once and refers to it by id.
            get
            {
                // Reads the parent through the named relationship and role, and returns null when
                // no parent is attached. The relationship string must equal the attribute's
                // namespace and relationship name joined by a dot, or the lookup fails at run
                // time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput").Value;
            }
            // Assigning a parent replaces any previous one on this end; assigning null removes the
            // link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateRenewalOrderInput> GiftsReference
        {
            get
            {
                // Returns the EntityReference for the same relationship and role used by Gifts,
                // giving access to its loading state as well as its Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput");
            }
            set
            {
                // Null is ignored, so the existing reference is kept. A non-null reference, for
                // example one produced during deserialization, is bound to this entity with
                // InitializeRelatedReference under the same relationship and role names.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion

    }
}

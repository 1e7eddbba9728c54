/*
 * Holds a string entity key, a product number, an order line number and three flags that may be
 * true, false or unset, as an Entity Framework entity linked to one parent
 * UpdateRenewalOrderInput. CreateUpdateRenewalAdditionalBenefit fills an instance through the
 * property setters. Each setter stores a value only when it differs from the current one, and
 * reports the change before and after the store. The parent link is kept by the entity's
 * RelationshipManager under the relationship and role names given in the navigation attribute. It
 * can be reached as the related object through AdditionalBenefits or as the EntityReference itself
 * through AdditionalBenefitsReference.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateRenewalAdditionalBenefit")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public class UpdateRenewalAdditionalBenefit : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateRenewalAdditionalBenefit object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OptedOut">Initial value of the OptedOut property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="TransferDeliveryMethod">Initial value of the TransferDeliveryMethod property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="UpdateInOrderBenefit">Initial value of the UpdateInOrderBenefit property.</param>
        public static UpdateRenewalAdditionalBenefit CreateUpdateRenewalAdditionalBenefit(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean OptedOut, global::System.Int64 ProductId, global::System.Boolean TransferDeliveryMethod, global::System.Int32 OrderLineNumber, global::System.Boolean UpdateInOrderBenefit)
        {
            // All seven values go through the setters. The three Boolean flags, ProductId and
            // OrderLineNumber arrive as non-nullable types and are widened, so none of them is
            // null after this call; false is stored as false, not as unset.
            UpdateRenewalAdditionalBenefit updateRenewalAdditionalBenefit = new UpdateRenewalAdditionalBenefit();
            updateRenewalAdditionalBenefit.InternalKey = InternalKey;
            updateRenewalAdditionalBenefit.NavigationKey = NavigationKey;
            updateRenewalAdditionalBenefit.OptedOut = OptedOut;
            updateRenewalAdditionalBenefit.ProductId = ProductId;
            updateRenewalAdditionalBenefit.TransferDeliveryMethod = TransferDeliveryMethod;
            updateRenewalAdditionalBenefit.OrderLineNumber = OrderLineNumber;
            updateRenewalAdditionalBenefit.UpdateInOrderBenefit = UpdateInOrderBenefit;
            return updateRenewalAdditionalBenefit;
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
                    // SetValidValue throws a ConstraintException for null only when this line is
                    // reached, which means the field already holds a string. A null key from the
                    // factory is skipped by the check above and leaves the key null without an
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
                    // With true, null passes, so NavigationKey may be cleared.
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
        public Nullable<global::System.Boolean> OptedOut
        {
            get
            {
                return _OptedOut;
            }
            set
            {
                // The lifted != on Nullable<Boolean> treats null and false as different. Moving
                // from false to null, or from null to false, raises the notification pair, while
                // false over false does nothing.
                if (_OptedOut != value)
                {
                    ReportPropertyChanging("OptedOut");
                    _OptedOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOut");
                }
            }
        }
        private Nullable<global::System.Boolean> _OptedOut;
    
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
                    // Int64 values are stored as given, with no range check; null is accepted too.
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
        public Nullable<global::System.Boolean> TransferDeliveryMethod
        {
            get
            {
                return _TransferDeliveryMethod;
            }
            set
            {
                if (_TransferDeliveryMethod != value)
                {
                    ReportPropertyChanging("TransferDeliveryMethod");
                    // TransferDeliveryMethod and UpdateInOrderBenefit follow the same three-state
                    // comparison as OptedOut.
                    _TransferDeliveryMethod = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TransferDeliveryMethod");
                }
            }
        }
        private Nullable<global::System.Boolean> _TransferDeliveryMethod;
    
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
                    // With OrderLineNumber at 2, assigning 2 raises nothing. Assigning 3 raises
                    // OrderLineNumber changing, stores 3, then raises changed.
                    ReportPropertyChanging("OrderLineNumber");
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
        public Nullable<global::System.Boolean> UpdateInOrderBenefit
        {
            get
            {
                return _UpdateInOrderBenefit;
            }
            set
            {
                if (_UpdateInOrderBenefit != value)
                {
                    ReportPropertyChanging("UpdateInOrderBenefit");
                    _UpdateInOrderBenefit = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UpdateInOrderBenefit");
                }
            }
        }
        private Nullable<global::System.Boolean> _UpdateInOrderBenefit;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput")]
        public UpdateRenewalOrderInput AdditionalBenefits
        {
            // XmlIgnore and SoapIgnore leave this parent link out of XML and SOAP serialization.
            // DataMember keeps it in DataContract output, where the class's IsReference=true
            // writes a shared object once and refers to it by id.
            get
            {
                // The relationship string is the attribute's namespace, a dot, and the attribute's
                // relationship name, and the role is the attribute's target role. If either string
                // stops matching the model, the lookup fails at run time. Value is null when no
                // parent is attached to this reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput").Value;
            }
            // Assigning a parent through Value links this entity to it and replaces any earlier
            // parent; assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateRenewalOrderInput> AdditionalBenefitsReference
        {
            get
            {
                // Returns the EntityReference for the same relationship and role that
                // AdditionalBenefits uses, rather than the parent itself, so callers can reach its
                // loading state as well as its Value. Browsable(false) hides it from designer
                // property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput");
            }
            set
            {
                // A null assignment is ignored and the current reference stays in place. A
                // non-null reference, such as one rebuilt during deserialization, is passed to
                // InitializeRelatedReference so it is bound to this entity under the same
                // relationship and role names the getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion

    }
}

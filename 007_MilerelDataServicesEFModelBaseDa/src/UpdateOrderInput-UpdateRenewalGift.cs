/*
 * Defines three Entity Framework entity types that carry update data as tracked scalar properties:
 * UpdateOrderInput, UpdateRenewalAdditionalBenefit and UpdateRenewalGift. Each type has a static
 * factory that creates an instance and fills it only through the public setters, so building an
 * object follows the same path as editing one later. Every scalar setter first compares the new
 * value with the stored one. Only when they differ does it call ReportPropertyChanging, store the
 * value through StructuralObject.SetValidValue and then call ReportPropertyChanged, in that order.
 * The benefit and gift types also link to a parent UpdateRenewalOrderInput through the
 * RelationshipManager, using association and role names that must match the model.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    #region UpdateOrderInput

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateOrderInput")]
    public class UpdateOrderInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new UpdateOrderInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="subProductID">Initial value of the SubProductID property.</param>
        /// <param name="quantity">Initial value of the Quantity property.</param>
        /// <param name="marketCode">Initial value of the MarketCode property.</param>
        /// <param name="listCode">Initial value of the ListCode property.</param>
        /// <param name="keyCode">Initial value of the KeyCode property.</param>
        /// <param name="couponCode">Initial value of the CouponCode property.</param>
        /// <param name="parentProductID">Initial value of the ParentProductID property.</param>
        /// <param name="relatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateOrderInput CreateUpdateOrderInput(global::System.String internalKey, global::System.String navigationKey, global::System.String orderNumber, global::System.Int32 subProductID, global::System.Int32 quantity, global::System.String marketCode, global::System.String listCode, global::System.String keyCode, global::System.String couponCode, global::System.Int32 parentProductID, global::System.Int32 relatedLineNumber, global::System.String addedOrModifiedBy)
        {
            // Creates the object with the parameterless constructor and then assigns each argument
            // through its property setter, so every assignment runs the compare-and-report logic
            // below. A fresh instance starts with every field at null or 0. An argument equal to
            // that starting value is skipped by the setter's guard: for example, subProductID 0
            // leaves _SubProductID at 0 and reports nothing.
            UpdateOrderInput updateOrderInput = new UpdateOrderInput();
            // If internalKey is null, it equals the field's starting null, so the setter's guard
            // skips the body and the non-null check inside SetValidValue is not reached at this
            // point.
            updateOrderInput.InternalKey = internalKey;
            updateOrderInput.NavigationKey = navigationKey;
            updateOrderInput.OrderNumber = orderNumber;
            // SubProductID is a plain int, so this assignment always leaves a number behind; 0 is
            // kept without a change report because the field already holds 0.
            updateOrderInput.SubProductID = subProductID;
            // The factory takes non-nullable ints for quantity, parentProductID and
            // relatedLineNumber, and they convert implicitly to the Nullable<int> properties. An
            // instance made here therefore holds a value in all three, because null never equals a
            // number in the lifted comparison. Null can only reach these properties through a
            // later direct assignment.
            updateOrderInput.Quantity = quantity;
            updateOrderInput.MarketCode = marketCode;
            updateOrderInput.ListCode = listCode;
            updateOrderInput.KeyCode = keyCode;
            // The four code arguments (market, list, key and coupon) are stored as given. Their
            // setters pass true to SetValidValue, so null is accepted for each of them.
            updateOrderInput.CouponCode = couponCode;
            updateOrderInput.ParentProductID = parentProductID;
            updateOrderInput.RelatedLineNumber = relatedLineNumber;
            updateOrderInput.AddedOrModifiedBy = addedOrModifiedBy;
            // Nothing here attaches the instance to a context or sets any relationship; the caller
            // decides what happens to the returned object.
            return updateOrderInput;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Reads return the backing field directly, with no validation or loading on the
                // read path.
                return _InternalKey;
            }
            set
            {
                // The string != operator compares contents, not references. Assigning an equal
                // string that is a different object is therefore treated as no change and raises
                // no notifications.
                if (_InternalKey != value)
                {
                    // ReportPropertyChanging must run before the field is written and
                    // ReportPropertyChanged after it, because the pair brackets the change for
                    // change tracking and property-change listeners. Writing the field outside
                    // this pair, or swapping the two calls, would leave the tracked state out of
                    // step with the stored value.
                    ReportPropertyChanging("InternalKey");
                       // Passing false makes SetValidValue reject null for the key property with a
                       // ConstraintException. Because the guard runs first, this check only
                       // happens when the new value differs from the stored one.
                       _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key; it holds null until a differing value is assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // When going from a non-null string to null, the guard sees a difference, so
                // clearing the value still raises both notifications.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through SetValidValue unchanged, which matches
                    // IsNullable=true on the attribute above.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubProductID
        {
            get
            {
                return _SubProductID;
            }
            set
            {
                // Plain int comparison: writing 7 over a stored 7 reports nothing and leaves the
                // entity unmodified.
                if (_SubProductID != value)
                {
                    ReportPropertyChanging("SubProductID");
                    // For a non-nullable int there is no constraint to check, and SetValidValue
                    // returns the value as given.
                    _SubProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubProductID");
                }
            }
        }
        private global::System.Int32 _SubProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // != on Nullable<int> is lifted. Null compared with null counts as equal and is
                // skipped, while null compared with 0 counts as different. So moving Quantity from
                // null to 0 reports a change and stores 0.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        /// <summary>
        /// Starts as null on a bare instance; the factory always replaces it with a number.
        /// </summary>
        private Nullable<global::System.Int32> _Quantity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                // Same compare, report and store sequence as the other nullable strings; an empty
                // string and null count as different values here.
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }
        private global::System.String _MarketCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                // A case change such as "ab" to "AB" counts as a difference, because string != is
                // ordinal and case-sensitive.
                if (_ListCode != value)
                {
                    ReportPropertyChanging("ListCode");
                    _ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                }
            }
        }
        private global::System.String _ListCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                // The guard keeps repeated assignments of the same code from marking the entity as
                // modified.
                if (_KeyCode != value)
                {
                    ReportPropertyChanging("KeyCode");
                    _KeyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeyCode");
                }
            }
        }
        private global::System.String _KeyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CouponCode
        {
            get
            {
                return _CouponCode;
            }
            set
            {
                // As with the other nullable strings, null is stored unchanged and the setter
                // raises no error for it.
                if (_CouponCode != value)
                {
                    ReportPropertyChanging("CouponCode");
                    _CouponCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCode");
                }
            }
        }
        private global::System.String _CouponCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // Lifted comparison on int?, so null to a number, a number to null, and one number
                // to another each count as a change.
                if (_ParentProductID != value)
                {
                    ReportPropertyChanging("ParentProductID");
                    _ParentProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _ParentProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                // Null here can only come from a direct assignment after construction, since the
                // factory always passes an int.
                if (_RelatedLineNumber != value)
                {
                    ReportPropertyChanging("RelatedLineNumber");
                    _RelatedLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _RelatedLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // Accepts null, because this setter passes true to SetValidValue.
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;

        #endregion

    }

    #endregion
    
    #region UpdateRenewalAdditionalBenefit

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateRenewalAdditionalBenefit")]
    public class UpdateRenewalAdditionalBenefit : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new UpdateRenewalAdditionalBenefit object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="optedOut">Initial value of the OptedOut property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="transferDeliveryMethod">Initial value of the TransferDeliveryMethod property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="updateInOrderBenefit">Initial value of the UpdateInOrderBenefit property.</param>
        public static UpdateRenewalAdditionalBenefit CreateUpdateRenewalAdditionalBenefit(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean optedOut, global::System.Int64 productId, global::System.Boolean transferDeliveryMethod, global::System.Int32 orderLineNumber, global::System.Boolean updateInOrderBenefit)
        {
            // Follows the same construction pattern as the order input factory. The nullable
            // OptedOut, ProductId, TransferDeliveryMethod, OrderLineNumber and
            // UpdateInOrderBenefit properties receive non-nullable arguments, so a new instance
            // holds a value in all five. For example, optedOut false is stored as false, not null.
            // The parent reference is left unset.
            UpdateRenewalAdditionalBenefit updateRenewalAdditionalBenefit = new UpdateRenewalAdditionalBenefit();
            updateRenewalAdditionalBenefit.InternalKey = internalKey;
            updateRenewalAdditionalBenefit.NavigationKey = navigationKey;
            // A false argument is still stored: the field starts as null, and null != false holds,
            // so the setter writes false and reports the change.
            updateRenewalAdditionalBenefit.OptedOut = optedOut;
            // productId is a 64-bit value here, while UpdateOrderInput uses 32-bit product IDs, so
            // values beyond the int range fit only on this type and the gift type.
            updateRenewalAdditionalBenefit.ProductId = productId;
            updateRenewalAdditionalBenefit.TransferDeliveryMethod = transferDeliveryMethod;
            updateRenewalAdditionalBenefit.OrderLineNumber = orderLineNumber;
            updateRenewalAdditionalBenefit.UpdateInOrderBenefit = updateInOrderBenefit;
            return updateRenewalAdditionalBenefit;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Same ordinal content comparison as the other key setters; the key is required to
                // be non-null once a differing value is written.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                       _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null is accepted because this setter passes true, matching the attribute's
                // IsNullable=true.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> OptedOut
        {
            get
            {
                return _OptedOut;
            }
            set
            {
                // The lifted bool? comparison works over three states: null, false and true. Going
                // from null to false is a change, and so is true to null, but false to false is
                // not.
                if (_OptedOut != value)
                {
                    ReportPropertyChanging("OptedOut");
                    _OptedOut = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOut");
                }
            }
        }
        private Nullable<global::System.Boolean> _OptedOut;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted long? comparison: writing the same 64-bit number again reports nothing.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> TransferDeliveryMethod
        {
            get
            {
                return _TransferDeliveryMethod;
            }
            set
            {
                // Same three-state comparison as OptedOut, so clearing the flag to null counts as
                // a change.
                if (_TransferDeliveryMethod != value)
                {
                    ReportPropertyChanging("TransferDeliveryMethod");
                    _TransferDeliveryMethod = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TransferDeliveryMethod");
                }
            }
        }
        private Nullable<global::System.Boolean> _TransferDeliveryMethod;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // A null line number can only come from direct assignment, because the factory
                // always passes an int.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> UpdateInOrderBenefit
        {
            get
            {
                return _UpdateInOrderBenefit;
            }
            set
            {
                // Each write of a different value, including to or from null, is reported through
                // the changing/changed pair before and after the store.
                if (_UpdateInOrderBenefit != value)
                {
                    ReportPropertyChanging("UpdateInOrderBenefit");
                    _UpdateInOrderBenefit = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput")]
        public UpdateRenewalOrderInput AdditionalBenefits
        {
            get
            {
                // On every read, looks up the reference end of the named association through the
                // relationship manager and returns its Value: the linked UpdateRenewalOrderInput
                // or null. No field stores the parent. The association and role strings must match
                // the model's names exactly for the lookup to succeed.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput").Value;
            }
            // Assigning Value creates the link through the relationship manager, so the parent's
            // end of the association sees it too; assigning null removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<UpdateRenewalOrderInput> AdditionalBenefitsReference
        {
            get
            {
                // Returns the EntityReference itself rather than the related object. This gives
                // callers its loading and key members, beyond the plain Value that the navigation
                // property above returns.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput");
            }
            set
            {
                // Assigning null is ignored here rather than clearing anything. A non-null
                // reference is passed to InitializeRelatedReference, which is how a deserialized
                // reference is attached to this entity.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion

    }

    #endregion
    
    #region UpdateRenewalGift

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateRenewalGift")]
    public class UpdateRenewalGift : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new UpdateRenewalGift object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="amount">Initial value of the Amount property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="removeDonation">Initial value of the RemoveDonation property.</param>
        public static UpdateRenewalGift CreateUpdateRenewalGift(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 orderLineNumber, global::System.Int64 productId, global::System.Decimal amount, global::System.String rateStructure, global::System.String rateCode, global::System.Boolean removeDonation)
        {
            // Same construction pattern as the other factories. The nullable OrderLineNumber,
            // ProductId, Amount and RemoveDonation properties receive non-nullable arguments and
            // so always hold a value on a new instance. For example, amount 0m is stored as 0m,
            // not null, because null != 0m holds. The parent link is not set here.
            UpdateRenewalGift updateRenewalGift = new UpdateRenewalGift();
            updateRenewalGift.InternalKey = internalKey;
            updateRenewalGift.NavigationKey = navigationKey;
            updateRenewalGift.OrderLineNumber = orderLineNumber;
            updateRenewalGift.ProductId = productId;
            // amount goes through the Amount setter, so the decimal comparison rules below apply
            // from the first assignment.
            updateRenewalGift.Amount = amount;
            updateRenewalGift.RateStructure = rateStructure;
            updateRenewalGift.RateCode = rateCode;
            // removeDonation false is stored as false rather than left null, for the same reason
            // as the other bool? properties.
            updateRenewalGift.RemoveDonation = removeDonation;
            return updateRenewalGift;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Same key handling as the other two types: a differing value goes through
                // SetValidValue with false, which rejects null.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                       _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null is allowed here, because true is passed to SetValidValue.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Lifted int? comparison; writing the same line number again is skipped.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // 64-bit comparison; ProductId shares its type with the benefit entity's
                // ProductId.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> Amount
        {
            get
            {
                return _Amount;
            }
            set
            {
                // Decimal equality is by value, not scale, so 10.0m and 10.00m compare equal.
                // Assigning 10.00m over a stored 10.0m is skipped, and the stored value keeps its
                // original scale.
                if (_Amount != value)
                {
                    ReportPropertyChanging("Amount");
                    // For a decimal? there is no constraint to check, and the value is stored as
                    // given.
                    _Amount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                }
            }
        }
        private Nullable<global::System.Decimal> _Amount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // Ordinal, case-sensitive comparison, as for the other strings; null is accepted.
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                // Same sequence as RateStructure: compare, report changing, store with nulls
                // allowed, report changed.
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> RemoveDonation
        {
            get
            {
                return _RemoveDonation;
            }
            set
            {
                // Three-state bool? comparison: null to false is a change, and false to false is
                // skipped.
                if (_RemoveDonation != value)
                {
                    ReportPropertyChanging("RemoveDonation");
                    _RemoveDonation = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput")]
        public UpdateRenewalOrderInput Gifts
        {
            get
            {
                // Resolves the parent through the gift association on every read, with no cached
                // field; the association and role strings must match the model's names.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput").Value;
            }
            // Setting links or unlinks this gift and the given parent through the relationship
            // manager, and null clears the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<UpdateRenewalOrderInput> GiftsReference
        {
            get
            {
                // Exposes the underlying EntityReference for the gift association, so callers can
                // reach its loading and key members.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput");
            }
            set
            {
                // Null assignments are ignored. A non-null reference, for example one produced by
                // deserialization, is attached through InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #endregion
    
}

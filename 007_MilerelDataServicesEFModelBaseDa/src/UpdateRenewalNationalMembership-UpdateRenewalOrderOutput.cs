#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// There are no comments for UpdateRenewalNationalMembership in the schema.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateRenewalNationalMembership")]
    public partial class UpdateRenewalNationalMembership : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateRenewalNationalMembership object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        public static UpdateRenewalNationalMembership CreateUpdateRenewalNationalMembership(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 orderLineNumber, global::System.String rateCode, global::System.String rateStructure)
        {
            UpdateRenewalNationalMembership updateRenewalNationalMembership = new UpdateRenewalNationalMembership();
            updateRenewalNationalMembership.InternalKey = internalKey;
            updateRenewalNationalMembership.NavigationKey = navigationKey;
            updateRenewalNationalMembership.OrderLineNumber = orderLineNumber;
            updateRenewalNationalMembership.RateCode = rateCode;
            updateRenewalNationalMembership.RateStructure = rateStructure;
            return updateRenewalNationalMembership;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for Property OrderLineNumber in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// There are no comments for Property RateCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void OnRateCodeChanging(global::System.String value);
        partial void OnRateCodeChanged();
    
        /// <summary>
        /// There are no comments for Property RateStructure in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for NationalMemberships in the schema.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput NationalMemberships
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput").Value = value;
            }
        }
        /// <summary>
        /// Browsable false entity property.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput> NationalMembershipsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
    
    #region Entities
    
    /// <summary>
    /// There are no comments for UpdateRenewalOrderInput in the schema.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateRenewalOrderInput")]
    public partial class UpdateRenewalOrderInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateRenewalOrderInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="couponCode">Initial value of the CouponCode property.</param>
        /// <param name="autoRenew">Initial value of the AutoRenew property.</param>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="shipAddressIdNew">Initial value of the ShipAddressIdNew property.</param>
        /// <param name="shipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="shipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="shipAddressIdOld">Initial value of the ShipAddressIdOld property.</param>
        /// <param name="addModOperMasterCustomerId">Initial value of the AddModOperMasterCustomerId property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="orderSessionKey">Initial value of the OrderSessionKey property.</param>
        public static UpdateRenewalOrderInput CreateUpdateRenewalOrderInput(global::System.String internalKey, global::System.String navigationKey, global::System.String couponCode, global::System.Boolean autoRenew, global::System.String orderNumber, global::System.Int64 shipAddressIdNew, global::System.String shipMasterCustomerId, global::System.Int32 shipSubCustomerId, global::System.Int64 shipAddressIdOld, global::System.String addModOperMasterCustomerId, global::System.String currencyCode, global::System.String orderSessionKey)
        {
            UpdateRenewalOrderInput updateRenewalOrderInput = new UpdateRenewalOrderInput();
            updateRenewalOrderInput.InternalKey = internalKey;
            updateRenewalOrderInput.NavigationKey = navigationKey;
            updateRenewalOrderInput.CouponCode = couponCode;
            updateRenewalOrderInput.AutoRenew = autoRenew;
            updateRenewalOrderInput.OrderNumber = orderNumber;
            updateRenewalOrderInput.ShipAddressIdNew = shipAddressIdNew;
            updateRenewalOrderInput.ShipMasterCustomerId = shipMasterCustomerId;
            updateRenewalOrderInput.ShipSubCustomerId = shipSubCustomerId;
            updateRenewalOrderInput.ShipAddressIdOld = shipAddressIdOld;
            updateRenewalOrderInput.AddModOperMasterCustomerId = addModOperMasterCustomerId;
            updateRenewalOrderInput.CurrencyCode = currencyCode;
            updateRenewalOrderInput.OrderSessionKey = orderSessionKey;
            return updateRenewalOrderInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for Property CouponCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CouponCode
        {
            get
            {
                return _CouponCode;
            }
            set
            {
                if (_CouponCode != value)
                {
                    OnCouponCodeChanging(value);
                    ReportPropertyChanging("CouponCode");
                    _CouponCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCode");
                    OnCouponCodeChanged();
                }
            }
        }
        private global::System.String _CouponCode;
        partial void OnCouponCodeChanging(global::System.String value);
        partial void OnCouponCodeChanged();
    
        /// <summary>
        /// There are no comments for Property AutoRenew in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AutoRenew
        {
            get
            {
                return _AutoRenew;
            }
            set
            {
                if (_AutoRenew != value)
                {
                    OnAutoRenewChanging(value);
                    ReportPropertyChanging("AutoRenew");
                    _AutoRenew = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AutoRenew");
                    OnAutoRenewChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AutoRenew;
        partial void OnAutoRenewChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAutoRenewChanged();
    
        /// <summary>
        /// There are no comments for Property OrderNumber in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// There are no comments for Property ShipAddressIdNew in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ShipAddressIdNew
        {
            get
            {
                return _ShipAddressIdNew;
            }
            set
            {
                if (_ShipAddressIdNew != value)
                {
                    OnShipAddressIdNewChanging(value);
                    ReportPropertyChanging("ShipAddressIdNew");
                    _ShipAddressIdNew = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressIdNew");
                    OnShipAddressIdNewChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ShipAddressIdNew;
        partial void OnShipAddressIdNewChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnShipAddressIdNewChanged();
    
        /// <summary>
        /// There are no comments for Property ShipMasterCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property ShipSubCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property ShipAddressIdOld in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ShipAddressIdOld
        {
            get
            {
                return _ShipAddressIdOld;
            }
            set
            {
                if (_ShipAddressIdOld != value)
                {
                    OnShipAddressIdOldChanging(value);
                    ReportPropertyChanging("ShipAddressIdOld");
                    _ShipAddressIdOld = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressIdOld");
                    OnShipAddressIdOldChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ShipAddressIdOld;
        partial void OnShipAddressIdOldChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnShipAddressIdOldChanged();
    
        /// <summary>
        /// There are no comments for Property AddModOperMasterCustomerId in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddModOperMasterCustomerId
        {
            get
            {
                return _AddModOperMasterCustomerId;
            }
            set
            {
                if (_AddModOperMasterCustomerId != value)
                {
                    OnAddModOperMasterCustomerIdChanging(value);
                    ReportPropertyChanging("AddModOperMasterCustomerId");
                    _AddModOperMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddModOperMasterCustomerId");
                    OnAddModOperMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _AddModOperMasterCustomerId;
        partial void OnAddModOperMasterCustomerIdChanging(global::System.String value);
        partial void OnAddModOperMasterCustomerIdChanged();
    
        /// <summary>
        /// There are no comments for Property CurrencyCode in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
    
        /// <summary>
        /// There are no comments for Property OrderSessionKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderSessionKey
        {
            get
            {
                return _OrderSessionKey;
            }
            set
            {
                if (_OrderSessionKey != value)
                {
                    OnOrderSessionKeyChanging(value);
                    ReportPropertyChanging("OrderSessionKey");
                    _OrderSessionKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionKey");
                    OnOrderSessionKeyChanged();
                }
            }
        }
        private global::System.String _OrderSessionKey;
        partial void OnOrderSessionKeyChanging(global::System.String value);
        partial void OnOrderSessionKeyChanged();
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for AdditionalBenefits in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("UpdateRenewalAdditionalBenefit", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalAdditionalBenefit))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalAdditionalBenefit")]
        [global::System.Xml.Serialization.XmlArrayAttribute("AdditionalBenefits")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalAdditionalBenefit> AdditionalBenefits
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalAdditionalBenefit");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalAdditionalBenefit", value);
                }
            }
        }
        /// <summary>
        /// There are no comments for Gifts in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("UpdateRenewalGift", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalGift))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalGift")]
        [global::System.Xml.Serialization.XmlArrayAttribute("Gifts")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalGift> Gifts
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalGift");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalGift>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalGift", value);
                }
            }
        }
        /// <summary>
        /// There are no comments for NationalMemberships in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("UpdateRenewalNationalMembership", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalNationalMembership))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalNationalMembership")]
        [global::System.Xml.Serialization.XmlArrayAttribute("NationalMemberships")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalNationalMembership> NationalMemberships
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalNationalMembership");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalNationalMembership>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalNationalMembership", value);
                }
            }
        }
        /// <summary>
        /// There are no comments for SIGs in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("RenewalSubProductItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "RenewalSubProductItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("SIGs")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem> SIGs
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "RenewalSubProductItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "RenewalSubProductItem", value);
                }
            }
        }
        /// <summary>
        /// There are no comments for Chapters in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("RenewalSubProductItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "RenewalSubProductItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("Chapters")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem> Chapters
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "RenewalSubProductItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "RenewalSubProductItem", value);
                }
            }
        }
        /// <summary>
        /// There are no comments for OrderQuestionnaires in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("OrderQuestionnaireItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.OrderQuestionnaireItem))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "OrderQuestionnaireItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("OrderQuestionnaires")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.OrderQuestionnaireItem> OrderQuestionnaires
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.OrderQuestionnaireItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "OrderQuestionnaireItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.OrderQuestionnaireItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "OrderQuestionnaireItem", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
    
    #region Entities
    
    /// <summary>
    /// There are no comments for UpdateRenewalOrderOutput in the schema.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateRenewalOrderOutput")]
    public partial class UpdateRenewalOrderOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateRenewalOrderOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="hasSchedules">Initial value of the HasSchedules property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static UpdateRenewalOrderOutput CreateUpdateRenewalOrderOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean hasSchedules, global::System.Boolean operationResult)
        {
            UpdateRenewalOrderOutput updateRenewalOrderOutput = new UpdateRenewalOrderOutput();
            updateRenewalOrderOutput.InternalKey = internalKey;
            updateRenewalOrderOutput.NavigationKey = navigationKey;
            updateRenewalOrderOutput.HasSchedules = hasSchedules;
            updateRenewalOrderOutput.operationResult = operationResult;
            return updateRenewalOrderOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for Property HasSchedules in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> HasSchedules
        {
            get
            {
                return _HasSchedules;
            }
            set
            {
                if (_HasSchedules != value)
                {
                    OnHasSchedulesChanging(value);
                    ReportPropertyChanging("HasSchedules");
                    _HasSchedules = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasSchedules");
                    OnHasSchedulesChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _HasSchedules;
        partial void OnHasSchedulesChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnHasSchedulesChanged();
    
        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    }
    
    #endregion
    
}

#pragma warning restore 1591

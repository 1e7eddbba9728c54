using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalNationalMembership")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class RenewalNationalMembership : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new RenewalNationalMembership object.
        /// </summary>
        public static RenewalNationalMembership CreateRenewalNationalMembership(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProductName, global::System.String ProductCode, global::System.DateTime CycleBeginDate, global::System.DateTime CycleEndDate, global::System.Int32 OrderLineNumber, global::System.Boolean AutoRenew, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 ShipAddressId, global::System.String ShipCustomerLabelName)
        {
            RenewalNationalMembership renewalNationalMembership = new RenewalNationalMembership();
            renewalNationalMembership.InternalKey = InternalKey;
            renewalNationalMembership.NavigationKey = NavigationKey;
            renewalNationalMembership.ProductName = ProductName;
            renewalNationalMembership.ProductCode = ProductCode;
            renewalNationalMembership.CycleBeginDate = CycleBeginDate;
            renewalNationalMembership.CycleEndDate = CycleEndDate;
            renewalNationalMembership.OrderLineNumber = OrderLineNumber;
            renewalNationalMembership.AutoRenew = AutoRenew;
            renewalNationalMembership.ShipMasterCustomerId = ShipMasterCustomerId;
            renewalNationalMembership.ShipSubCustomerId = ShipSubCustomerId;
            renewalNationalMembership.ShipAddressId = ShipAddressId;
            renewalNationalMembership.ShipCustomerLabelName = ShipCustomerLabelName;
            return renewalNationalMembership;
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        private global::System.String _ProductCode;
        partial void OnProductCodeChanging(global::System.String value);
        partial void OnProductCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CycleBeginDate
        {
            get
            {
                return _CycleBeginDate;
            }
            set
            {
                if (_CycleBeginDate != value)
                {
                    OnCycleBeginDateChanging(value);
                    ReportPropertyChanging("CycleBeginDate");
                    _CycleBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleBeginDate");
                    OnCycleBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CycleBeginDate;
        partial void OnCycleBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCycleBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                if (_CycleEndDate != value)
                {
                    OnCycleEndDateChanging(value);
                    ReportPropertyChanging("CycleEndDate");
                    _CycleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                    OnCycleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _CycleEndDate;
        partial void OnCycleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnCycleEndDateChanged();
    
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
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AutoRenew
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
                    _AutoRenew = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AutoRenew");
                    OnAutoRenewChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AutoRenew;
        partial void OnAutoRenewChanging(Nullable<global::System.Boolean> value);
        partial void OnAutoRenewChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ShipSubCustomerId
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
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ShipAddressId
        {
            get
            {
                return _ShipAddressId;
            }
            set
            {
                if (_ShipAddressId != value)
                {
                    OnShipAddressIdChanging(value);
                    ReportPropertyChanging("ShipAddressId");
                    _ShipAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressId");
                    OnShipAddressIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ShipAddressId;
        partial void OnShipAddressIdChanging(Nullable<global::System.Int64> value);
        partial void OnShipAddressIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipCustomerLabelName
        {
            get
            {
                return _ShipCustomerLabelName;
            }
            set
            {
                if (_ShipCustomerLabelName != value)
                {
                    OnShipCustomerLabelNameChanging(value);
                    ReportPropertyChanging("ShipCustomerLabelName");
                    _ShipCustomerLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipCustomerLabelName");
                    OnShipCustomerLabelNameChanged();
                }
            }
        }
        private global::System.String _ShipCustomerLabelName;
        partial void OnShipCustomerLabelNameChanging(global::System.String value);
        partial void OnShipCustomerLabelNameChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalMembershipRate")]
        [DataMemberAttribute()]
		[System.Xml.Serialization.XmlArray("MembershipRates")]
        [System.Xml.Serialization.XmlArrayItem(ElementName="RenewalMembershipRate", Type=typeof(RenewalMembershipRate))]
        [System.Xml.Serialization.SoapIgnore()]
        public EntityCollection<RenewalMembershipRate> MembershipRates
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalMembershipRate>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalMembershipRate");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalMembershipRate>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalMembershipRate", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalAdditionalBenefit")]
        [DataMemberAttribute()]
		[System.Xml.Serialization.XmlArray("AdditionalBenefits")]
        [System.Xml.Serialization.XmlArrayItem(ElementName="RenewalAdditionalBenefit", Type=typeof(RenewalAdditionalBenefit))]
        [System.Xml.Serialization.SoapIgnore()]
        public EntityCollection<RenewalAdditionalBenefit> AdditionalBenefits
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalAdditionalBenefit");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalAdditionalBenefit", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalNationalMembershipComponentsToRenewalComponent", "RenewalComponent")]
        [DataMemberAttribute()]
		[System.Xml.Serialization.XmlArray("Components")]
        [System.Xml.Serialization.XmlArrayItem(ElementName="RenewalComponent", Type=typeof(RenewalComponent))]
        [System.Xml.Serialization.SoapIgnore()]
        public EntityCollection<RenewalComponent> Components
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalComponent");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipComponentsToRenewalComponent", "RenewalComponent", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput")]
        public RenewalOutput NationalMemberships
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<RenewalOutput> NationalMembershipsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalOutputNationalMembershipsToRenewalNationalMembership", "RenewalOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion
}

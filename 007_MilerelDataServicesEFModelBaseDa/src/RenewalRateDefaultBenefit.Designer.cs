namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="RenewalRateDefaultBenefit")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class RenewalRateDefaultBenefit : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalRateDefaultBenefit object.
        /// </summary>
        public static RenewalRateDefaultBenefit CreateRenewalRateDefaultBenefit(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SubscriptionProductName)
        {
            RenewalRateDefaultBenefit renewalRateDefaultBenefit = new RenewalRateDefaultBenefit();
            renewalRateDefaultBenefit.InternalKey = InternalKey;
            renewalRateDefaultBenefit.NavigationKey = NavigationKey;
            renewalRateDefaultBenefit.SubscriptionProductName = SubscriptionProductName;
            return renewalRateDefaultBenefit;
        }
        #endregion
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubscriptionProductName
        {
            get
            {
                return _SubscriptionProductName;
            }
            set
            {
                if (_SubscriptionProductName != value)
                {
                    OnSubscriptionProductNameChanging(value);
                    ReportPropertyChanging("SubscriptionProductName");
                    _SubscriptionProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubscriptionProductName");
                    OnSubscriptionProductNameChanged();
                }
            }
        }
        private global::System.String _SubscriptionProductName;
        partial void OnSubscriptionProductNameChanging(global::System.String value);
        partial void OnSubscriptionProductNameChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRate RateDefaultBenefits
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRate> RateDefaultBenefitsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRate>("Milerel.DataServices.EF.Model.Base.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalMembershipRate", value);
                }
            }
        }
        
        #endregion
    }
    
    #endregion
    
}

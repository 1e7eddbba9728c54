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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CacheKey")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CacheKey : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CacheKey object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="key">Initial value of the Key property.</param>
        public static CacheKey CreateCacheKey(global::System.String internalKey, global::System.String navigationKey, global::System.String key)
        {
            CacheKey cacheKey = new CacheKey();
            cacheKey.InternalKey = internalKey;
            cacheKey.NavigationKey = navigationKey;
            cacheKey.Key = key;
            return cacheKey;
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
        public global::System.String Key
        {
            get
            {
                return _Key;
            }
            set
            {
                if (_Key != value)
                {
                    OnKeyChanging(value);
                    ReportPropertyChanging("Key");
                    _Key = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Key");
                    OnKeyChanged();
                }
            }
        }
        private global::System.String _Key;
        partial void OnKeyChanging(global::System.String value);
        partial void OnKeyChanged();

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInput KeysToInvalidate
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInput> KeysToInvalidateReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CalculateShippingAndTaxForCartInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CalculateShippingAndTaxForCartInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CalculateShippingAndTaxForCartInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="anonymousUserID">Initial value of the AnonymousUserID property.</param>
        /// <param name="workflowID">Initial value of the WorkflowID property.</param>
        /// <param name="workflowName">Initial value of the WorkflowName property.</param>
        /// <param name="segmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="segmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="shipToPostalCode">Initial value of the ShipToPostalCode property.</param>
        /// <param name="shipToCountry">Initial value of the ShipToCountry property.</param>
        public static CalculateShippingAndTaxForCartInput CreateCalculateShippingAndTaxForCartInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String anonymousUserID, global::System.String workflowID, global::System.String workflowName, global::System.String segmentQualifier1, global::System.String segmentQualifier2, global::System.String shipToPostalCode, global::System.String shipToCountry)
        {
            CalculateShippingAndTaxForCartInput calculateShippingAndTaxForCartInput = new CalculateShippingAndTaxForCartInput();
            calculateShippingAndTaxForCartInput.InternalKey = internalKey;
            calculateShippingAndTaxForCartInput.NavigationKey = navigationKey;
            calculateShippingAndTaxForCartInput.MasterCustomerId = masterCustomerId;
            calculateShippingAndTaxForCartInput.SubCustomerId = subCustomerId;
            calculateShippingAndTaxForCartInput.AnonymousUserID = anonymousUserID;
            calculateShippingAndTaxForCartInput.WorkflowID = workflowID;
            calculateShippingAndTaxForCartInput.WorkflowName = workflowName;
            calculateShippingAndTaxForCartInput.SegmentQualifier1 = segmentQualifier1;
            calculateShippingAndTaxForCartInput.SegmentQualifier2 = segmentQualifier2;
            calculateShippingAndTaxForCartInput.ShipToPostalCode = shipToPostalCode;
            calculateShippingAndTaxForCartInput.ShipToCountry = shipToCountry;
            return calculateShippingAndTaxForCartInput;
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
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnonymousUserID
        {
            get
            {
                return _AnonymousUserID;
            }
            set
            {
                if (_AnonymousUserID != value)
                {
                    OnAnonymousUserIDChanging(value);
                    ReportPropertyChanging("AnonymousUserID");
                    _AnonymousUserID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserID");
                    OnAnonymousUserIDChanged();
                }
            }
        }
        private global::System.String _AnonymousUserID;
        partial void OnAnonymousUserIDChanging(global::System.String value);
        partial void OnAnonymousUserIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowID
        {
            get
            {
                return _WorkflowID;
            }
            set
            {
                if (_WorkflowID != value)
                {
                    OnWorkflowIDChanging(value);
                    ReportPropertyChanging("WorkflowID");
                    _WorkflowID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowID");
                    OnWorkflowIDChanged();
                }
            }
        }
        private global::System.String _WorkflowID;
        partial void OnWorkflowIDChanging(global::System.String value);
        partial void OnWorkflowIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    OnWorkflowNameChanging(value);
                    ReportPropertyChanging("WorkflowName");
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                    OnWorkflowNameChanged();
                }
            }
        }
        private global::System.String _WorkflowName;
        partial void OnWorkflowNameChanging(global::System.String value);
        partial void OnWorkflowNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                if (_SegmentQualifier1 != value)
                {
                    OnSegmentQualifier1Changing(value);
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                    OnSegmentQualifier1Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier1;
        partial void OnSegmentQualifier1Changing(global::System.String value);
        partial void OnSegmentQualifier1Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                if (_SegmentQualifier2 != value)
                {
                    OnSegmentQualifier2Changing(value);
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                    OnSegmentQualifier2Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier2;
        partial void OnSegmentQualifier2Changing(global::System.String value);
        partial void OnSegmentQualifier2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipToPostalCode
        {
            get
            {
                return _ShipToPostalCode;
            }
            set
            {
                if (_ShipToPostalCode != value)
                {
                    OnShipToPostalCodeChanging(value);
                    ReportPropertyChanging("ShipToPostalCode");
                    _ShipToPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipToPostalCode");
                    OnShipToPostalCodeChanged();
                }
            }
        }
        private global::System.String _ShipToPostalCode;
        partial void OnShipToPostalCodeChanging(global::System.String value);
        partial void OnShipToPostalCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipToCountry
        {
            get
            {
                return _ShipToCountry;
            }
            set
            {
                if (_ShipToCountry != value)
                {
                    OnShipToCountryChanging(value);
                    ReportPropertyChanging("ShipToCountry");
                    _ShipToCountry = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipToCountry");
                    OnShipToCountryChanged();
                }
            }
        }
        private global::System.String _ShipToCountry;
        partial void OnShipToCountryChanging(global::System.String value);
        partial void OnShipToCountryChanged();

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CalculateShippingAndTaxForCartOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CalculateShippingAndTaxForCartOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CalculateShippingAndTaxForCartOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="totalShipping">Initial value of the TotalShipping property.</param>
        /// <param name="totalTax">Initial value of the TotalTax property.</param>
        /// <param name="displayCurrency">Initial value of the DisplayCurrency property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CalculateShippingAndTaxForCartOutput CreateCalculateShippingAndTaxForCartOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Decimal totalShipping, global::System.Decimal totalTax, global::System.String displayCurrency, global::System.Boolean operationResult)
        {
            CalculateShippingAndTaxForCartOutput calculateShippingAndTaxForCartOutput = new CalculateShippingAndTaxForCartOutput();
            calculateShippingAndTaxForCartOutput.InternalKey = internalKey;
            calculateShippingAndTaxForCartOutput.NavigationKey = navigationKey;
            calculateShippingAndTaxForCartOutput.TotalShipping = totalShipping;
            calculateShippingAndTaxForCartOutput.TotalTax = totalTax;
            calculateShippingAndTaxForCartOutput.DisplayCurrency = displayCurrency;
            calculateShippingAndTaxForCartOutput.operationResult = operationResult;
            return calculateShippingAndTaxForCartOutput;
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
        public global::System.Nullable<global::System.Decimal> TotalShipping
        {
            get
            {
                return _TotalShipping;
            }
            set
            {
                if (_TotalShipping != value)
                {
                    OnTotalShippingChanging(value);
                    ReportPropertyChanging("TotalShipping");
                    _TotalShipping = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalShipping");
                    OnTotalShippingChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalShipping;
        partial void OnTotalShippingChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalShippingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> TotalTax
        {
            get
            {
                return _TotalTax;
            }
            set
            {
                if (_TotalTax != value)
                {
                    OnTotalTaxChanging(value);
                    ReportPropertyChanging("TotalTax");
                    _TotalTax = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalTax");
                    OnTotalTaxChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalTax;
        partial void OnTotalTaxChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalTaxChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DisplayCurrency
        {
            get
            {
                return _DisplayCurrency;
            }
            set
            {
                if (_DisplayCurrency != value)
                {
                    OnDisplayCurrencyChanging(value);
                    ReportPropertyChanging("DisplayCurrency");
                    _DisplayCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayCurrency");
                    OnDisplayCurrencyChanged();
                }
            }
        }
        private global::System.String _DisplayCurrency;
        partial void OnDisplayCurrencyChanging(global::System.String value);
        partial void OnDisplayCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _operationResult = StructuralObject.SetValidValue(value);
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

using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalGiftRate")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class RenewalGiftRate : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalGiftRate object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsSelected">Initial value of the IsSelected property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="CurrentAmount">Initial value of the CurrentAmount property.</param>
        /// <param name="PriceFromRate">Initial value of the PriceFromRate property.</param>
        /// <param name="PriceFromRateFormatted">Initial value of the PriceFromRateFormatted property.</param>
        /// <param name="CurrentAmountFormatted">Initial value of the CurrentAmountFormatted property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        public static RenewalGiftRate CreateRenewalGiftRate(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsSelected, global::System.String RateStructure, global::System.String RateCode, global::System.Decimal CurrentAmount, global::System.Decimal PriceFromRate, global::System.String PriceFromRateFormatted, global::System.String CurrentAmountFormatted, global::System.Int32 SortOrder)
        {
            RenewalGiftRate renewalGiftRate = new RenewalGiftRate();
            renewalGiftRate.InternalKey = InternalKey;
            renewalGiftRate.NavigationKey = NavigationKey;
            renewalGiftRate.IsSelected = IsSelected;
            renewalGiftRate.RateStructure = RateStructure;
            renewalGiftRate.RateCode = RateCode;
            renewalGiftRate.CurrentAmount = CurrentAmount;
            renewalGiftRate.PriceFromRate = PriceFromRate;
            renewalGiftRate.PriceFromRateFormatted = PriceFromRateFormatted;
            renewalGiftRate.CurrentAmountFormatted = CurrentAmountFormatted;
            renewalGiftRate.SortOrder = SortOrder;
            return renewalGiftRate;
        }

        #endregion

        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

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
        #region NavigationKey
    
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
        #endregion
        
        #region IsSelected
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsSelected
        {
            get
            {
                return _IsSelected;
            }
            set
            {
                if (_IsSelected != value)
                {
                    OnIsSelectedChanging(value);
                    ReportPropertyChanging("IsSelected");
                    _IsSelected = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSelected");
                    OnIsSelectedChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsSelected;
        partial void OnIsSelectedChanging(Nullable<global::System.Boolean> value);
        partial void OnIsSelectedChanged();
        #endregion
        
        #region RateStructure
    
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
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();
        #endregion
        
        #region RateCode
    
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
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void OnRateCodeChanging(global::System.String value);
        partial void OnRateCodeChanged();
        #endregion
        
        #region CurrentAmount
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> CurrentAmount
        {
            get
            {
                return _CurrentAmount;
            }
            set
            {
                if (_CurrentAmount != value)
                {
                    OnCurrentAmountChanging(value);
                    ReportPropertyChanging("CurrentAmount");
                    _CurrentAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrentAmount");
                    OnCurrentAmountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _CurrentAmount;
        partial void OnCurrentAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnCurrentAmountChanged();
        #endregion
        
        #region PriceFromRate
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> PriceFromRate
        {
            get
            {
                return _PriceFromRate;
            }
            set
            {
                if (_PriceFromRate != value)
                {
                    OnPriceFromRateChanging(value);
                    ReportPropertyChanging("PriceFromRate");
                    _PriceFromRate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PriceFromRate");
                    OnPriceFromRateChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _PriceFromRate;
        partial void OnPriceFromRateChanging(Nullable<global::System.Decimal> value);
        partial void OnPriceFromRateChanged();
        #endregion
        
        #region PriceFromRateFormatted
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PriceFromRateFormatted
        {
            get
            {
                return _PriceFromRateFormatted;
            }
            set
            {
                if (_PriceFromRateFormatted != value)
                {
                    OnPriceFromRateFormattedChanging(value);
                    ReportPropertyChanging("PriceFromRateFormatted");
                    _PriceFromRateFormatted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PriceFromRateFormatted");
                    OnPriceFromRateFormattedChanged();
                }
            }
        }
        private global::System.String _PriceFromRateFormatted;
        partial void OnPriceFromRateFormattedChanging(global::System.String value);
        partial void OnPriceFromRateFormattedChanged();
        #endregion
        
        #region CurrentAmountFormatted
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrentAmountFormatted
        {
            get
            {
                return _CurrentAmountFormatted;
            }
            set
            {
                if (_CurrentAmountFormatted != value)
                {
                    OnCurrentAmountFormattedChanging(value);
                    ReportPropertyChanging("CurrentAmountFormatted");
                    _CurrentAmountFormatted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrentAmountFormatted");
                    OnCurrentAmountFormattedChanged();
                }
            }
        }
        private global::System.String _CurrentAmountFormatted;
        partial void OnCurrentAmountFormattedChanging(global::System.String value);
        partial void OnCurrentAmountFormattedChanged();
        #endregion
        
        #region SortOrder
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SortOrder;
        partial void OnSortOrderChanging(Nullable<global::System.Int32> value);
        partial void OnSortOrderChanged();
        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift")]
        public RenewalGift GiftRates
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift").Value = value;
            }
        }
    
        /// <summary>
        /// For internal serialization, never of direct use.
        /// </summary>
        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<RenewalGift> GiftRatesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalGiftGiftRatesToRenewalGiftRate", "RenewalGift", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class RenewalInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="OrderSessionKey">Initial value of the OrderSessionKey property.</param>
        public static RenewalInput CreateRenewalInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.String CurrencyCode, global::System.String OrderSessionKey)
        {
            RenewalInput renewalInput = new RenewalInput();
            renewalInput.InternalKey = InternalKey;
            renewalInput.NavigationKey = NavigationKey;
            renewalInput.OrderNumber = OrderNumber;
            renewalInput.CurrencyCode = CurrencyCode;
            renewalInput.OrderSessionKey = OrderSessionKey;
            return renewalInput;
        }

        #endregion
 
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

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
        #region NavigationKey
    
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
        #endregion
        
        #region OrderNumber
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
        #endregion
        
        #region CurrencyCode
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
        #endregion
        
        #region OrderSessionKey
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _OrderSessionKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionKey");
                    OnOrderSessionKeyChanged();
                }
            }
        }
        private global::System.String _OrderSessionKey;
        partial void OnOrderSessionKeyChanging(global::System.String value);
        partial void OnOrderSessionKeyChanged();
        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalMembershipRate")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class RenewalMembershipRate : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalMembershipRate object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsDefault">Initial value of the IsDefault property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="LengthInMonths">Initial value of the LengthInMonths property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="RelatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="CycleEndDate">Initial value of the CycleEndDate property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="PriceFormatted">Initial value of the PriceFormatted property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        public static RenewalMembershipRate CreateRenewalMembershipRate(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsDefault, global::System.String RateStructure, global::System.String RateCode, global::System.Decimal Price, global::System.Int32 LengthInMonths, global::System.Int32 OrderLineNumber, global::System.Int32 RelatedLineNumber, global::System.String Subsystem, global::System.DateTime CycleEndDate, global::System.String Description, global::System.String PriceFormatted, global::System.Int32 SortOrder)
        {
            RenewalMembershipRate renewalMembershipRate = new RenewalMembershipRate();
            renewalMembershipRate.InternalKey = InternalKey;
            renewalMembershipRate.NavigationKey = NavigationKey;
            renewalMembershipRate.IsDefault = IsDefault;
            renewalMembershipRate.RateStructure = RateStructure;
            renewalMembershipRate.RateCode = RateCode;
            renewalMembershipRate.Price = Price;
            renewalMembershipRate.LengthInMonths = LengthInMonths;
            renewalMembershipRate.OrderLineNumber = OrderLineNumber;
            renewalMembershipRate.RelatedLineNumber = RelatedLineNumber;
            renewalMembershipRate.Subsystem = Subsystem;
            renewalMembershipRate.CycleEndDate = CycleEndDate;
            renewalMembershipRate.Description = Description;
            renewalMembershipRate.PriceFormatted = PriceFormatted;
            renewalMembershipRate.SortOrder = SortOrder;
            return renewalMembershipRate;
        }

        #endregion


    
        #region InternalKey
    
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
        #endregion
    
        #region NavigationKey
    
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
        #endregion
    
        #region IsDefault
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsDefault
        {
            get
            {
                return _IsDefault;
            }
            set
            {
                if (_IsDefault != value)
                {
                    OnIsDefaultChanging(value);
                    ReportPropertyChanging("IsDefault");
                    _IsDefault = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDefault");
                    OnIsDefaultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDefault;
        partial void OnIsDefaultChanging(Nullable<global::System.Boolean> value);
        partial void OnIsDefaultChanged();
        #endregion
    
        #region RateStructure
    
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
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();
        #endregion
    
        #region RateCode
    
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
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void OnRateCodeChanging(global::System.String value);
        partial void OnRateCodeChanged();
        #endregion
    
        #region Price
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    OnPriceChanging(value);
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                    OnPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;
        partial void OnPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnPriceChanged();
        #endregion
    
        #region LengthInMonths
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> LengthInMonths
        {
            get
            {
                return _LengthInMonths;
            }
            set
            {
                if (_LengthInMonths != value)
                {
                    OnLengthInMonthsChanging(value);
                    ReportPropertyChanging("LengthInMonths");
                    _LengthInMonths = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LengthInMonths");
                    OnLengthInMonthsChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _LengthInMonths;
        partial void OnLengthInMonthsChanging(Nullable<global::System.Int32> value);
        partial void OnLengthInMonthsChanged();
        #endregion
    
        #region OrderLineNumber
    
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
        #endregion
    
        #region RelatedLineNumber
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                if (_RelatedLineNumber != value)
                {
                    OnRelatedLineNumberChanging(value);
                    ReportPropertyChanging("RelatedLineNumber");
                    _RelatedLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                    OnRelatedLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RelatedLineNumber;
        partial void OnRelatedLineNumberChanging(Nullable<global::System.Int32> value);
        partial void OnRelatedLineNumberChanged();
        #endregion
    
        #region Subsystem
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
        #endregion
    
        #region CycleEndDate
    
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
        #endregion
    
        #region Description
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();
        #endregion
    
        #region PriceFormatted
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PriceFormatted
        {
            get
            {
                return _PriceFormatted;
            }
            set
            {
                if (_PriceFormatted != value)
                {
                    OnPriceFormattedChanging(value);
                    ReportPropertyChanging("PriceFormatted");
                    _PriceFormatted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PriceFormatted");
                    OnPriceFormattedChanged();
                }
            }
        }
        private global::System.String _PriceFormatted;
        partial void OnPriceFormattedChanging(global::System.String value);
        partial void OnPriceFormattedChanged();
        #endregion
    
        #region SortOrder
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    OnSortOrderChanging(value);
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                    OnSortOrderChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SortOrder;
        partial void OnSortOrderChanging(Nullable<global::System.Int32> value);
        partial void OnSortOrderChanged();
        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("RateDefaultBenefits")]
        [XmlArrayItem(ElementName="RenewalRateDefaultBenefit", Type=typeof(RenewalRateDefaultBenefit))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalRateDefaultBenefit")]
        public EntityCollection<RenewalRateDefaultBenefit> RateDefaultBenefits
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<RenewalRateDefaultBenefit>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalRateDefaultBenefit");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<RenewalRateDefaultBenefit>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalMembershipRateRateDefaultBenefitsToRenewalRateDefaultBenefit", "RenewalRateDefaultBenefit", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership")]
        public RenewalNationalMembership MembershipRates
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership").Value = value;
            }
        }
    
        /// <summary>
        /// For internal serialization, never of direct use.
        /// </summary>
        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<RenewalNationalMembership> MembershipRatesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipMembershipRatesToRenewalMembershipRate", "RenewalNationalMembership", value);
                }
            }
        }

        #endregion
    }

    #endregion

    
}

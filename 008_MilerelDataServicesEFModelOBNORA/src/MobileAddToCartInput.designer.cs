using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileAddToCartInput")]
    public partial class MobileAddToCartInput: BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileAddToCartInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="qty">Initial value of the Qty property.</param>
        /// <param name="cartSessionId">Initial value of the CartSessionId property.</param>
        /// <param name="isAutoRenew">Initial value of the IsAutoRenew property.</param>
        /// <param name="userDefinedField1">Initial value of the UserDefinedField1 property.</param>
        /// <param name="userDefinedField2">Initial value of the UserDefinedField2 property.</param>
        /// <param name="userDefinedField3">Initial value of the UserDefinedField3 property.</param>
        /// <param name="marketCode">Initial value of the MarketCode property.</param>
        /// <param name="orderNo">Initial value of the OrderNo property.</param>
        /// <param name="orderLineNo">Initial value of the OrderLineNo property.</param>
        /// <param name="price">Initial value of the Price property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="rateStructure">Initial value of the RateStructure property.</param>
        /// <param name="shipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="shipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="doNotAutoAddComponents">Initial value of the DoNotAutoAddComponents property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static MobileAddToCartInput CreateMobileAddToCartInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.Int32 productId, global::System.Int32 qty, global::System.Int32 cartSessionId, global::System.Boolean isAutoRenew, global::System.String userDefinedField1, global::System.String userDefinedField2, global::System.String userDefinedField3, global::System.String marketCode, global::System.String orderNo, global::System.Int32 orderLineNo, global::System.Decimal price, global::System.String rateCode, global::System.String rateStructure, global::System.String shipMasterCustomerId, global::System.Int32 shipSubCustomerId, global::System.Boolean doNotAutoAddComponents, global::System.String addedOrModifiedBy)
        {
            MobileAddToCartInput mobileAddToCartInput = new MobileAddToCartInput();
            mobileAddToCartInput.InternalKey = internalKey;
            mobileAddToCartInput.NavigationKey = navigationKey;
            mobileAddToCartInput.MasterCustomerId = masterCustomerId;
            mobileAddToCartInput.SubCustomerId = subCustomerId;
            mobileAddToCartInput.ProductId = productId;
            mobileAddToCartInput.Qty = qty;
            mobileAddToCartInput.CartSessionId = cartSessionId;
            mobileAddToCartInput.IsAutoRenew = isAutoRenew;
            mobileAddToCartInput.UserDefinedField1 = userDefinedField1;
            mobileAddToCartInput.UserDefinedField2 = userDefinedField2;
            mobileAddToCartInput.UserDefinedField3 = userDefinedField3;
            mobileAddToCartInput.MarketCode = marketCode;
            mobileAddToCartInput.OrderNo = orderNo;
            mobileAddToCartInput.OrderLineNo = orderLineNo;
            mobileAddToCartInput.Price = price;
            mobileAddToCartInput.RateCode = rateCode;
            mobileAddToCartInput.RateStructure = rateStructure;
            mobileAddToCartInput.ShipMasterCustomerId = shipMasterCustomerId;
            mobileAddToCartInput.ShipSubCustomerId = shipSubCustomerId;
            mobileAddToCartInput.DoNotAutoAddComponents = doNotAutoAddComponents;
            mobileAddToCartInput.AddedOrModifiedBy = addedOrModifiedBy;
            return mobileAddToCartInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ProductId;
        partial void OnProductIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> Qty
        {
            get
            {
                return _Qty;
            }
            set
            {
                if (_Qty != value)
                {
                    OnQtyChanging(value);
                    ReportPropertyChanging("Qty");
                    _Qty = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Qty");
                    OnQtyChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Qty;
        partial void OnQtyChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnQtyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> CartSessionId
        {
            get
            {
                return _CartSessionId;
            }
            set
            {
                if (_CartSessionId != value)
                {
                    OnCartSessionIdChanging(value);
                    ReportPropertyChanging("CartSessionId");
                    _CartSessionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CartSessionId");
                    OnCartSessionIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _CartSessionId;
        partial void OnCartSessionIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnCartSessionIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> IsAutoRenew
        {
            get
            {
                return _IsAutoRenew;
            }
            set
            {
                if (_IsAutoRenew != value)
                {
                    OnIsAutoRenewChanging(value);
                    ReportPropertyChanging("IsAutoRenew");
                    _IsAutoRenew = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsAutoRenew");
                    OnIsAutoRenewChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsAutoRenew;
        partial void OnIsAutoRenewChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsAutoRenewChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String UserDefinedField1
        {
            get
            {
                return _UserDefinedField1;
            }
            set
            {
                if (_UserDefinedField1 != value)
                {
                    OnUserDefinedField1Changing(value);
                    ReportPropertyChanging("UserDefinedField1");
                    _UserDefinedField1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedField1");
                    OnUserDefinedField1Changed();
                }
            }
        }
        private global::System.String _UserDefinedField1;
        partial void OnUserDefinedField1Changing(global::System.String value);
        partial void OnUserDefinedField1Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String UserDefinedField2
        {
            get
            {
                return _UserDefinedField2;
            }
            set
            {
                if (_UserDefinedField2 != value)
                {
                    OnUserDefinedField2Changing(value);
                    ReportPropertyChanging("UserDefinedField2");
                    _UserDefinedField2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedField2");
                    OnUserDefinedField2Changed();
                }
            }
        }
        private global::System.String _UserDefinedField2;
        partial void OnUserDefinedField2Changing(global::System.String value);
        partial void OnUserDefinedField2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String UserDefinedField3
        {
            get
            {
                return _UserDefinedField3;
            }
            set
            {
                if (_UserDefinedField3 != value)
                {
                    OnUserDefinedField3Changing(value);
                    ReportPropertyChanging("UserDefinedField3");
                    _UserDefinedField3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedField3");
                    OnUserDefinedField3Changed();
                }
            }
        }
        private global::System.String _UserDefinedField3;
        partial void OnUserDefinedField3Changing(global::System.String value);
        partial void OnUserDefinedField3Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    OnMarketCodeChanging(value);
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                    OnMarketCodeChanged();
                }
            }
        }
        private global::System.String _MarketCode;
        partial void OnMarketCodeChanging(global::System.String value);
        partial void OnMarketCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OrderNo
        {
            get
            {
                return _OrderNo;
            }
            set
            {
                if (_OrderNo != value)
                {
                    OnOrderNoChanging(value);
                    ReportPropertyChanging("OrderNo");
                    _OrderNo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNo");
                    OnOrderNoChanged();
                }
            }
        }
        private global::System.String _OrderNo;
        partial void OnOrderNoChanging(global::System.String value);
        partial void OnOrderNoChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> OrderLineNo
        {
            get
            {
                return _OrderLineNo;
            }
            set
            {
                if (_OrderLineNo != value)
                {
                    OnOrderLineNoChanging(value);
                    ReportPropertyChanging("OrderLineNo");
                    _OrderLineNo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNo");
                    OnOrderLineNoChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _OrderLineNo;
        partial void OnOrderLineNoChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnOrderLineNoChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> Price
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
        private global::System.Nullable<global::System.Decimal> _Price;
        partial void OnPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> DoNotAutoAddComponents
        {
            get
            {
                return _DoNotAutoAddComponents;
            }
            set
            {
                if (_DoNotAutoAddComponents != value)
                {
                    OnDoNotAutoAddComponentsChanging(value);
                    ReportPropertyChanging("DoNotAutoAddComponents");
                    _DoNotAutoAddComponents = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DoNotAutoAddComponents");
                    OnDoNotAutoAddComponentsChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DoNotAutoAddComponents;
        partial void OnDoNotAutoAddComponentsChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDoNotAutoAddComponentsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion

    
    }
    
    #endregion

    
}

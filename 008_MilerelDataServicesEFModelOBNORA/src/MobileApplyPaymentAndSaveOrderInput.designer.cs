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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileApplyPaymentAndSaveOrderInput")]
    public partial class MobileApplyPaymentAndSaveOrderInput: BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileApplyPaymentAndSaveOrderInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="cusAddressID">Initial value of the CusAddressID property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="productID">Initial value of the ProductID property.</param>
        /// <param name="orgID">Initial value of the OrgID property.</param>
        /// <param name="orgUnitID">Initial value of the OrgUnitID property.</param>
        /// <param name="customPrice">Initial value of the CustomPrice property.</param>
        /// <param name="confirmOrder">Initial value of the ConfirmOrder property.</param>
        /// <param name="cusAddressType">Initial value of the CusAddressType property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="quantity">Initial value of the Quantity property.</param>
        public static MobileApplyPaymentAndSaveOrderInput CreateMobileApplyPaymentAndSaveOrderInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 cusAddressID, global::System.String masterCustomerID, global::System.Int32 subCustomerID, global::System.Int64 productID, global::System.String orgID, global::System.String orgUnitID, global::System.Decimal customPrice, global::System.Boolean confirmOrder, global::System.String cusAddressType, global::System.String addedOrModifiedBy, global::System.Int32 quantity)
        {
            MobileApplyPaymentAndSaveOrderInput mobileApplyPaymentAndSaveOrderInput = new MobileApplyPaymentAndSaveOrderInput();
            mobileApplyPaymentAndSaveOrderInput.InternalKey = internalKey;
            mobileApplyPaymentAndSaveOrderInput.NavigationKey = navigationKey;
            mobileApplyPaymentAndSaveOrderInput.CusAddressID = cusAddressID;
            mobileApplyPaymentAndSaveOrderInput.MasterCustomerID = masterCustomerID;
            mobileApplyPaymentAndSaveOrderInput.SubCustomerID = subCustomerID;
            mobileApplyPaymentAndSaveOrderInput.ProductID = productID;
            mobileApplyPaymentAndSaveOrderInput.OrgID = orgID;
            mobileApplyPaymentAndSaveOrderInput.OrgUnitID = orgUnitID;
            mobileApplyPaymentAndSaveOrderInput.CustomPrice = customPrice;
            mobileApplyPaymentAndSaveOrderInput.ConfirmOrder = confirmOrder;
            mobileApplyPaymentAndSaveOrderInput.CusAddressType = cusAddressType;
            mobileApplyPaymentAndSaveOrderInput.AddedOrModifiedBy = addedOrModifiedBy;
            mobileApplyPaymentAndSaveOrderInput.Quantity = quantity;
            return mobileApplyPaymentAndSaveOrderInput;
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
        public global::System.Nullable<global::System.Int64> CusAddressID
        {
            get
            {
                return _CusAddressID;
            }
            set
            {
                if (_CusAddressID != value)
                {
                    OnCusAddressIDChanging(value);
                    ReportPropertyChanging("CusAddressID");
                    _CusAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusAddressID");
                    OnCusAddressIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _CusAddressID;
        partial void OnCusAddressIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnCusAddressIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
        partial void OnSubCustomerIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                if (_OrgID != value)
                {
                    OnOrgIDChanging(value);
                    ReportPropertyChanging("OrgID");
                    _OrgID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                    OnOrgIDChanged();
                }
            }
        }
        private global::System.String _OrgID;
        partial void OnOrgIDChanging(global::System.String value);
        partial void OnOrgIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OrgUnitID
        {
            get
            {
                return _OrgUnitID;
            }
            set
            {
                if (_OrgUnitID != value)
                {
                    OnOrgUnitIDChanging(value);
                    ReportPropertyChanging("OrgUnitID");
                    _OrgUnitID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                    OnOrgUnitIDChanged();
                }
            }
        }
        private global::System.String _OrgUnitID;
        partial void OnOrgUnitIDChanging(global::System.String value);
        partial void OnOrgUnitIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Decimal> CustomPrice
        {
            get
            {
                return _CustomPrice;
            }
            set
            {
                if (_CustomPrice != value)
                {
                    OnCustomPriceChanging(value);
                    ReportPropertyChanging("CustomPrice");
                    _CustomPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomPrice");
                    OnCustomPriceChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _CustomPrice;
        partial void OnCustomPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnCustomPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> ConfirmOrder
        {
            get
            {
                return _ConfirmOrder;
            }
            set
            {
                if (_ConfirmOrder != value)
                {
                    OnConfirmOrderChanging(value);
                    ReportPropertyChanging("ConfirmOrder");
                    _ConfirmOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConfirmOrder");
                    OnConfirmOrderChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ConfirmOrder;
        partial void OnConfirmOrderChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnConfirmOrderChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CusAddressType
        {
            get
            {
                return _CusAddressType;
            }
            set
            {
                if (_CusAddressType != value)
                {
                    OnCusAddressTypeChanging(value);
                    ReportPropertyChanging("CusAddressType");
                    _CusAddressType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CusAddressType");
                    OnCusAddressTypeChanged();
                }
            }
        }
        private global::System.String _CusAddressType;
        partial void OnCusAddressTypeChanging(global::System.String value);
        partial void OnCusAddressTypeChanged();
    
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                if (_Quantity != value)
                {
                    OnQuantityChanging(value);
                    ReportPropertyChanging("Quantity");
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                    OnQuantityChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Quantity;
        partial void OnQuantityChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnQuantityChanged();

        #endregion

    
    }
    
    #endregion

    
}

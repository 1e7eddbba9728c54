using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

[assembly: EdmRelationshipAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "UpdateShoppingCartOrderInput", System.Data.Metadata.Edm.RelationshipMultiplicity.One, typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInput), "ValidationIssueResponse", System.Data.Metadata.Edm.RelationshipMultiplicity.Many, typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponse), true)]

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateShoppingCartOrderInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class UpdateShoppingCartOrderInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateShoppingCartOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderSessionStateKey">Initial value of the OrderSessionStateKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="BillPrimaryEmployer">Initial value of the BillPrimaryEmployer property.</param>
        /// <param name="BillAddressID">Initial value of the BillAddressID property.</param>
        /// <param name="BillAddressTypeCode">Initial value of the BillAddressTypeCode property.</param>
        /// <param name="ShipMasterCustomerID">Initial value of the ShipMasterCustomerID property.</param>
        /// <param name="ShipSubCustomerID">Initial value of the ShipSubCustomerID property.</param>
        /// <param name="ShipAddressID">Initial value of the ShipAddressID property.</param>
        /// <param name="ShipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param>
        /// <param name="ShipViaCode">Initial value of the ShipViaCode property.</param>
        /// <param name="CouponCodes">Initial value of the CouponCodes property.</param>
        /// <param name="RemovedCouponCodes">Initial value of the RemovedCouponCodes property.</param>
        /// <param name="BillMeLater">Initial value of the BillMeLater property.</param>
        /// <param name="PurchaseOrderNumber">Initial value of the PurchaseOrderNumber property.</param>
        /// <param name="FinalizeOrderIfPaymentNotRequired">Initial value of the FinalizeOrderIfPaymentNotRequired property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="EmployerMasterCustomerID">Initial value of the EmployerMasterCustomerID property.</param>
        /// <param name="EmployerSubCustomerID">Initial value of the EmployerSubCustomerID property.</param>
        public static UpdateShoppingCartOrderInput CreateUpdateShoppingCartOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderSessionStateKey, global::System.String OrderNumber, global::System.Int16 OrderLineNumber, global::System.Boolean BillPrimaryEmployer, global::System.Int64 BillAddressID, global::System.String BillAddressTypeCode, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.Int64 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String ShipViaCode, global::System.String CouponCodes, global::System.String RemovedCouponCodes, global::System.Boolean BillMeLater, global::System.String PurchaseOrderNumber, global::System.Boolean FinalizeOrderIfPaymentNotRequired, global::System.String AddedOrModifiedBy, global::System.String EmployerMasterCustomerID, global::System.Int16 EmployerSubCustomerID)
        {
            UpdateShoppingCartOrderInput updateShoppingCartOrderInput = new UpdateShoppingCartOrderInput();
            updateShoppingCartOrderInput.InternalKey = InternalKey;
            updateShoppingCartOrderInput.NavigationKey = NavigationKey;
            updateShoppingCartOrderInput.OrderSessionStateKey = OrderSessionStateKey;
            updateShoppingCartOrderInput.OrderNumber = OrderNumber;
            updateShoppingCartOrderInput.OrderLineNumber = OrderLineNumber;
            updateShoppingCartOrderInput.BillPrimaryEmployer = BillPrimaryEmployer;
            updateShoppingCartOrderInput.BillAddressID = BillAddressID;
            updateShoppingCartOrderInput.BillAddressTypeCode = BillAddressTypeCode;
            updateShoppingCartOrderInput.ShipMasterCustomerID = ShipMasterCustomerID;
            updateShoppingCartOrderInput.ShipSubCustomerID = ShipSubCustomerID;
            updateShoppingCartOrderInput.ShipAddressID = ShipAddressID;
            updateShoppingCartOrderInput.ShipAddressTypeCode = ShipAddressTypeCode;
            updateShoppingCartOrderInput.ShipViaCode = ShipViaCode;
            updateShoppingCartOrderInput.CouponCodes = CouponCodes;
            updateShoppingCartOrderInput.RemovedCouponCodes = RemovedCouponCodes;
            updateShoppingCartOrderInput.BillMeLater = BillMeLater;
            updateShoppingCartOrderInput.PurchaseOrderNumber = PurchaseOrderNumber;
            updateShoppingCartOrderInput.FinalizeOrderIfPaymentNotRequired = FinalizeOrderIfPaymentNotRequired;
            updateShoppingCartOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
            updateShoppingCartOrderInput.EmployerMasterCustomerID = EmployerMasterCustomerID;
            updateShoppingCartOrderInput.EmployerSubCustomerID = EmployerSubCustomerID;
            return updateShoppingCartOrderInput;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                if (_OrderSessionStateKey != value)
                {
                    OnOrderSessionStateKeyChanging(value);
                    ReportPropertyChanging("OrderSessionStateKey");
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                    OnOrderSessionStateKeyChanged();
                }
            }
        }
        private global::System.String _OrderSessionStateKey;
        partial void OnOrderSessionStateKeyChanging(global::System.String value);
        partial void OnOrderSessionStateKeyChanged();
    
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> OrderLineNumber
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
        private Nullable<global::System.Int16> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<global::System.Int16> value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> BillPrimaryEmployer
        {
            get
            {
                return _BillPrimaryEmployer;
            }
            set
            {
                if (_BillPrimaryEmployer != value)
                {
                    OnBillPrimaryEmployerChanging(value);
                    ReportPropertyChanging("BillPrimaryEmployer");
                    _BillPrimaryEmployer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillPrimaryEmployer");
                    OnBillPrimaryEmployerChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _BillPrimaryEmployer;
        partial void OnBillPrimaryEmployerChanging(Nullable<global::System.Boolean> value);
        partial void OnBillPrimaryEmployerChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> BillAddressID
        {
            get
            {
                return _BillAddressID;
            }
            set
            {
                if (_BillAddressID != value)
                {
                    OnBillAddressIDChanging(value);
                    ReportPropertyChanging("BillAddressID");
                    _BillAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillAddressID");
                    OnBillAddressIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _BillAddressID;
        partial void OnBillAddressIDChanging(Nullable<global::System.Int64> value);
        partial void OnBillAddressIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillAddressTypeCode
        {
            get
            {
                return _BillAddressTypeCode;
            }
            set
            {
                if (_BillAddressTypeCode != value)
                {
                    OnBillAddressTypeCodeChanging(value);
                    ReportPropertyChanging("BillAddressTypeCode");
                    _BillAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddressTypeCode");
                    OnBillAddressTypeCodeChanged();
                }
            }
        }
        private global::System.String _BillAddressTypeCode;
        partial void OnBillAddressTypeCodeChanging(global::System.String value);
        partial void OnBillAddressTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                if (_ShipMasterCustomerID != value)
                {
                    OnShipMasterCustomerIDChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerID");
                    _ShipMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                    OnShipMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerID;
        partial void OnShipMasterCustomerIDChanging(global::System.String value);
        partial void OnShipMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                if (_ShipSubCustomerID != value)
                {
                    OnShipSubCustomerIDChanging(value);
                    ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                    OnShipSubCustomerIDChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _ShipSubCustomerID;
        partial void OnShipSubCustomerIDChanging(Nullable<global::System.Int16> value);
        partial void OnShipSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                if (_ShipAddressID != value)
                {
                    OnShipAddressIDChanging(value);
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                    OnShipAddressIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ShipAddressID;
        partial void OnShipAddressIDChanging(Nullable<global::System.Int64> value);
        partial void OnShipAddressIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipAddressTypeCode
        {
            get
            {
                return _ShipAddressTypeCode;
            }
            set
            {
                if (_ShipAddressTypeCode != value)
                {
                    OnShipAddressTypeCodeChanging(value);
                    ReportPropertyChanging("ShipAddressTypeCode");
                    _ShipAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                    OnShipAddressTypeCodeChanged();
                }
            }
        }
        private global::System.String _ShipAddressTypeCode;
        partial void OnShipAddressTypeCodeChanging(global::System.String value);
        partial void OnShipAddressTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                if (_ShipViaCode != value)
                {
                    OnShipViaCodeChanging(value);
                    ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                    OnShipViaCodeChanged();
                }
            }
        }
        private global::System.String _ShipViaCode;
        partial void OnShipViaCodeChanging(global::System.String value);
        partial void OnShipViaCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CouponCodes
        {
            get
            {
                return _CouponCodes;
            }
            set
            {
                if (_CouponCodes != value)
                {
                    OnCouponCodesChanging(value);
                    ReportPropertyChanging("CouponCodes");
                    _CouponCodes = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCodes");
                    OnCouponCodesChanged();
                }
            }
        }
        private global::System.String _CouponCodes;
        partial void OnCouponCodesChanging(global::System.String value);
        partial void OnCouponCodesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RemovedCouponCodes
        {
            get
            {
                return _RemovedCouponCodes;
            }
            set
            {
                if (_RemovedCouponCodes != value)
                {
                    OnRemovedCouponCodesChanging(value);
                    ReportPropertyChanging("RemovedCouponCodes");
                    _RemovedCouponCodes = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RemovedCouponCodes");
                    OnRemovedCouponCodesChanged();
                }
            }
        }
        private global::System.String _RemovedCouponCodes;
        partial void OnRemovedCouponCodesChanging(global::System.String value);
        partial void OnRemovedCouponCodesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> BillMeLater
        {
            get
            {
                return _BillMeLater;
            }
            set
            {
                if (_BillMeLater != value)
                {
                    OnBillMeLaterChanging(value);
                    ReportPropertyChanging("BillMeLater");
                    _BillMeLater = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMeLater");
                    OnBillMeLaterChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _BillMeLater;
        partial void OnBillMeLaterChanging(Nullable<global::System.Boolean> value);
        partial void OnBillMeLaterChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PurchaseOrderNumber
        {
            get
            {
                return _PurchaseOrderNumber;
            }
            set
            {
                if (_PurchaseOrderNumber != value)
                {
                    OnPurchaseOrderNumberChanging(value);
                    ReportPropertyChanging("PurchaseOrderNumber");
                    _PurchaseOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PurchaseOrderNumber");
                    OnPurchaseOrderNumberChanged();
                }
            }
        }
        private global::System.String _PurchaseOrderNumber;
        partial void OnPurchaseOrderNumberChanging(global::System.String value);
        partial void OnPurchaseOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> FinalizeOrderIfPaymentNotRequired
        {
            get
            {
                return _FinalizeOrderIfPaymentNotRequired;
            }
            set
            {
                if (_FinalizeOrderIfPaymentNotRequired != value)
                {
                    OnFinalizeOrderIfPaymentNotRequiredChanging(value);
                    ReportPropertyChanging("FinalizeOrderIfPaymentNotRequired");
                    _FinalizeOrderIfPaymentNotRequired = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FinalizeOrderIfPaymentNotRequired");
                    OnFinalizeOrderIfPaymentNotRequiredChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _FinalizeOrderIfPaymentNotRequired;
        partial void OnFinalizeOrderIfPaymentNotRequiredChanging(Nullable<global::System.Boolean> value);
        partial void OnFinalizeOrderIfPaymentNotRequiredChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EmployerMasterCustomerID
        {
            get
            {
                return _EmployerMasterCustomerID;
            }
            set
            {
                if (_EmployerMasterCustomerID != value)
                {
                    OnEmployerMasterCustomerIDChanging(value);
                    ReportPropertyChanging("EmployerMasterCustomerID");
                    _EmployerMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerMasterCustomerID");
                    OnEmployerMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _EmployerMasterCustomerID;
        partial void OnEmployerMasterCustomerIDChanging(global::System.String value);
        partial void OnEmployerMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> EmployerSubCustomerID
        {
            get
            {
                return _EmployerSubCustomerID;
            }
            set
            {
                if (_EmployerSubCustomerID != value)
                {
                    OnEmployerSubCustomerIDChanging(value);
                    ReportPropertyChanging("EmployerSubCustomerID");
                    _EmployerSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmployerSubCustomerID");
                    OnEmployerSubCustomerIDChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _EmployerSubCustomerID;
        partial void OnEmployerSubCustomerIDChanging(Nullable<global::System.Int16> value);
        partial void OnEmployerSubCustomerIDChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse")]
        [XmlArrayAttribute("UpdateShoppingCartOrderVIResponses")]
        [XmlArrayItemAttribute(ElementName="ValidationIssueResponse", Type=typeof(ValidationIssueResponse))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public EntityCollection<ValidationIssueResponse> UpdateShoppingCartOrderVIResponses
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateShoppingCartOrderInputUpdateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse", value);
                }
            }
        }

        #endregion
    }
}

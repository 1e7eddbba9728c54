using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CreateOrderLineInput")]
    public class CreateOrderLineInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CreateOrderLineInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param>
        /// <param name="ShipSubCustomerID">Initial value of the ShipSubCustomerID property.</param>
        /// <param name="ShipAddressID">Initial value of the ShipAddressID property.</param>
        /// <param name="DiscountAmount">Initial value of the DiscountAmount property.</param>
        /// <param name="ShippingAmount">Initial value of the ShippingAmount property.</param>
        /// <param name="BaseUnitPrice">Initial value of the BaseUnitPrice property.</param>
        /// <param name="AllowBackOrder">Initial value of the AllowBackOrder property.</param>
        public static CreateOrderLineInput CreateCreateOrderLineInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.Int16 Quantity, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.Int32 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String RateStructure, global::System.String RateCode, global::System.String BeginDate, global::System.String EndDate, global::System.String CouponCode, global::System.String DiscountCode, global::System.String ShipViaCode, global::System.String MarketCode, global::System.String ListCode, global::System.String KeyCode, global::System.Decimal DiscountAmount, global::System.Decimal ShippingAmount, global::System.Decimal BaseUnitPrice, global::System.Boolean AllowBackOrder)
        {
            CreateOrderLineInput createOrderLineInput = new CreateOrderLineInput();
            createOrderLineInput.InternalKey = InternalKey;
            createOrderLineInput.NavigationKey = NavigationKey;
            createOrderLineInput.ProductId = ProductId;
            createOrderLineInput.Quantity = Quantity;
            createOrderLineInput.ShipMasterCustomerID = ShipMasterCustomerID;
            createOrderLineInput.ShipSubCustomerID = ShipSubCustomerID;
            createOrderLineInput.ShipAddressID = ShipAddressID;
            createOrderLineInput.ShipAddressTypeCode = ShipAddressTypeCode;
            createOrderLineInput.RateStructure = RateStructure;
            createOrderLineInput.RateCode = RateCode;
            createOrderLineInput.BeginDate = BeginDate;
            createOrderLineInput.EndDate = EndDate;
            createOrderLineInput.CouponCode = CouponCode;
            createOrderLineInput.DiscountCode = DiscountCode;
            createOrderLineInput.ShipViaCode = ShipViaCode;
            createOrderLineInput.MarketCode = MarketCode;
            createOrderLineInput.ListCode = ListCode;
            createOrderLineInput.KeyCode = KeyCode;
            createOrderLineInput.DiscountAmount = DiscountAmount;
            createOrderLineInput.ShippingAmount = ShippingAmount;
            createOrderLineInput.BaseUnitPrice = BaseUnitPrice;
            createOrderLineInput.AllowBackOrder = AllowBackOrder;
            return createOrderLineInput;
        }
        #endregion
        #region Primitive Properties
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        private global::System.Int64 _ProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int64 ProductId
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
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }

        private Nullable<global::System.Int16> _Quantity;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int16> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }

        private string _ShipMasterCustomerID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                if (_ShipMasterCustomerID != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerID");
                    _ShipMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                }
            }
        }

        private Nullable<global::System.Int16> _ShipSubCustomerID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                }
            }
        }

        private Nullable<global::System.Int32> _ShipAddressID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                if (_ShipAddressID != value)
                {
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                }
            }
        }

        private string _ShipAddressTypeCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ShipAddressTypeCode
        {
            get
            {
                return _ShipAddressTypeCode;
            }
            set
            {
                if (_ShipAddressTypeCode != value)
                {
                    ReportPropertyChanging("ShipAddressTypeCode");
                    _ShipAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                }
            }
        }

        private string _RateStructure;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }

        private string _RateCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }

        private string _BeginDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }

        private string _EndDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndDate");
                }
            }
        }

        private string _CouponCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CouponCode
        {
            get
            {
                return _CouponCode;
            }
            set
            {
                if (_CouponCode != value)
                {
                    ReportPropertyChanging("CouponCode");
                    _CouponCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCode");
                }
            }
        }

        private string _DiscountCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string DiscountCode
        {
            get
            {
                return _DiscountCode;
            }
            set
            {
                if (_DiscountCode != value)
                {
                    ReportPropertyChanging("DiscountCode");
                    _DiscountCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DiscountCode");
                }
            }
        }

        private string _ShipViaCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                if (_ShipViaCode != value)
                {
                    ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                }
            }
        }

        private string _MarketCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }

        private string _ListCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                if (_ListCode != value)
                {
                    ReportPropertyChanging("ListCode");
                    _ListCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                }
            }
        }

        private string _KeyCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                if (_KeyCode != value)
                {
                    ReportPropertyChanging("KeyCode");
                    _KeyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeyCode");
                }
            }
        }

        private Nullable<global::System.Decimal> _DiscountAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> DiscountAmount
        {
            get
            {
                return _DiscountAmount;
            }
            set
            {
                if (_DiscountAmount != value)
                {
                    ReportPropertyChanging("DiscountAmount");
                    _DiscountAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DiscountAmount");
                }
            }
        }

        private Nullable<global::System.Decimal> _ShippingAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> ShippingAmount
        {
            get
            {
                return _ShippingAmount;
            }
            set
            {
                if (_ShippingAmount != value)
                {
                    ReportPropertyChanging("ShippingAmount");
                    _ShippingAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShippingAmount");
                }
            }
        }

        private Nullable<global::System.Decimal> _BaseUnitPrice;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> BaseUnitPrice
        {
            get
            {
                return _BaseUnitPrice;
            }
            set
            {
                if (_BaseUnitPrice != value)
                {
                    ReportPropertyChanging("BaseUnitPrice");
                    _BaseUnitPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseUnitPrice");
                }
            }
        }

        private Nullable<global::System.Boolean> _AllowBackOrder;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> AllowBackOrder
        {
            get
            {
                return _AllowBackOrder;
            }
            set
            {
                if (_AllowBackOrder != value)
                {
                    ReportPropertyChanging("AllowBackOrder");
                    _AllowBackOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBackOrder");
                }
            }
        }

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput")]
        public CreateOrderInput OrderLines
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public EntityReference<CreateOrderInput> OrderLinesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("CreateSubOrderLineInput", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CreateSubOrderLineInput))]
        [global::System.Xml.Serialization.XmlArrayAttribute("SubOrderLines")]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateSubOrderLineInput")]
        public global::System.Data.Objects.DataClasses.EntityCollection<CreateSubOrderLineInput> SubOrderLines
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CreateSubOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateSubOrderLineInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CreateSubOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateSubOrderLineInput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CreateOrderOutput")]
    public class CreateOrderOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CreateOrderOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CreateOrderOutput CreateCreateOrderOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.String OrderLineNumbers, global::System.String MasterCustomerId, global::System.Boolean operationResult)
        {
            CreateOrderOutput createOrderOutput = new CreateOrderOutput();
            createOrderOutput.InternalKey = InternalKey;
            createOrderOutput.NavigationKey = NavigationKey;
            createOrderOutput.OrderNumber = OrderNumber;
            createOrderOutput.OrderLineNumbers = OrderLineNumbers;
            createOrderOutput.MasterCustomerId = MasterCustomerId;
            createOrderOutput.operationResult = operationResult;
            return createOrderOutput;
        }
        #endregion
        #region Primitive Properties
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        private string _OrderNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string OrderNumber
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
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }

        private string _OrderLineNumbers;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string OrderLineNumbers
        {
            get
            {
                return _OrderLineNumbers;
            }
            set
            {
                if (_OrderLineNumbers != value)
                {
                    ReportPropertyChanging("OrderLineNumbers");
                    _OrderLineNumbers = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderLineNumbers");
                }
            }
        }

        private string _MasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }

        private Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute("ValidationIssue", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue))]
        [global::System.Xml.Serialization.XmlArrayAttribute("CreateOrderVI")]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateOrderOutputCreateOrderVIToValidationIssue", "ValidationIssue")]
        public global::System.Data.Objects.DataClasses.EntityCollection<ValidationIssue> CreateOrderVI
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        #endregion
    }

    #endregion
}

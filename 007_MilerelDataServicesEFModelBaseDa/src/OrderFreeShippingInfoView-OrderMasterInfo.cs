using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    #region OrderFreeShippingInfoView

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="OrderFreeShippingInfoView")]
    [DataContractAttribute(IsReference=true)]	
    public class OrderFreeShippingInfoView : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderFreeShippingInfoView object.
        /// </summary>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="FreeShippingDomesticOnlyFlag">Initial value of the FreeShippingDomesticOnlyFlag property.</param>
        /// <param name="FreeShippingDomesticShipViaDescription">Initial value of the FreeShippingDomesticShipViaDescription property.</param>
        /// <param name="FreeShippingInternationalShipViaDescription">Initial value of the FreeShippingInternationalShipViaDescription property.</param>
        /// <param name="FreeShippingOnlineOnlyFlag">Initial value of the FreeShippingOnlineOnlyFlag property.</param>
        /// <param name="MobileLine1Text">Initial value of the MobileLine1Text property.</param>
        /// <param name="MobileLine2Text">Initial value of the MobileLine2Text property.</param>
        /// <param name="MobileShippingDetailUrl">Initial value of the MobileShippingDetailUrl property.</param>
        /// <param name="UseFreeShippingFlag">Initial value of the UseFreeShippingFlag property.</param>
        /// <param name="WebLine1Text">Initial value of the WebLine1Text property.</param>
        /// <param name="WebLine2Text">Initial value of the WebLine2Text property.</param>
        /// <param name="WebShippingDetailUrl">Initial value of the WebShippingDetailUrl property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="CurrencyPrecision">Initial value of the CurrencyPrecision property.</param>
        /// <param name="FreeShippingTextId">Initial value of the FreeShippingTextId property.</param>
        public static OrderFreeShippingInfoView CreateOrderFreeShippingInfoView(global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Boolean FreeShippingDomesticOnlyFlag, global::System.String FreeShippingDomesticShipViaDescription, global::System.String FreeShippingInternationalShipViaDescription, global::System.Boolean FreeShippingOnlineOnlyFlag, global::System.String MobileLine1Text, global::System.String MobileLine2Text, global::System.String MobileShippingDetailUrl, global::System.Boolean UseFreeShippingFlag, global::System.String WebLine1Text, global::System.String WebLine2Text, global::System.String WebShippingDetailUrl, global::System.String CurrencyCode, global::System.String CurrencySymbol, global::System.Decimal CurrencyPrecision, global::System.Int64 FreeShippingTextId)
        {
            OrderFreeShippingInfoView orderFreeShippingInfoView = new OrderFreeShippingInfoView();
            orderFreeShippingInfoView.OrganizationId = OrganizationId;
            orderFreeShippingInfoView.OrganizationUnitId = OrganizationUnitId;
            orderFreeShippingInfoView.FreeShippingDomesticOnlyFlag = FreeShippingDomesticOnlyFlag;
            orderFreeShippingInfoView.FreeShippingDomesticShipViaDescription = FreeShippingDomesticShipViaDescription;
            orderFreeShippingInfoView.FreeShippingInternationalShipViaDescription = FreeShippingInternationalShipViaDescription;
            orderFreeShippingInfoView.FreeShippingOnlineOnlyFlag = FreeShippingOnlineOnlyFlag;
            orderFreeShippingInfoView.MobileLine1Text = MobileLine1Text;
            orderFreeShippingInfoView.MobileLine2Text = MobileLine2Text;
            orderFreeShippingInfoView.MobileShippingDetailUrl = MobileShippingDetailUrl;
            orderFreeShippingInfoView.UseFreeShippingFlag = UseFreeShippingFlag;
            orderFreeShippingInfoView.WebLine1Text = WebLine1Text;
            orderFreeShippingInfoView.WebLine2Text = WebLine2Text;
            orderFreeShippingInfoView.WebShippingDetailUrl = WebShippingDetailUrl;
            orderFreeShippingInfoView.CurrencyCode = CurrencyCode;
            orderFreeShippingInfoView.CurrencySymbol = CurrencySymbol;
            orderFreeShippingInfoView.CurrencyPrecision = CurrencyPrecision;
            orderFreeShippingInfoView.FreeShippingTextId = FreeShippingTextId;
            return orderFreeShippingInfoView;
        }

        #endregion 
        #region Simple Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> FreeShippingDomesticOnlyFlag
        {
            get
            {
                return _FreeShippingDomesticOnlyFlag;
            }
            set
            {
                if (_FreeShippingDomesticOnlyFlag != value)
                {
                    ReportPropertyChanging("FreeShippingDomesticOnlyFlag");
                    _FreeShippingDomesticOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FreeShippingDomesticOnlyFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _FreeShippingDomesticOnlyFlag;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FreeShippingDomesticShipViaDescription
        {
            get
            {
                return _FreeShippingDomesticShipViaDescription;
            }
            set
            {
                if (_FreeShippingDomesticShipViaDescription != value)
                {
                    ReportPropertyChanging("FreeShippingDomesticShipViaDescription");
                    _FreeShippingDomesticShipViaDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FreeShippingDomesticShipViaDescription");
                }
            }
        }
        private global::System.String _FreeShippingDomesticShipViaDescription;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FreeShippingInternationalShipViaDescription
        {
            get
            {
                return _FreeShippingInternationalShipViaDescription;
            }
            set
            {
                if (_FreeShippingInternationalShipViaDescription != value)
                {
                    ReportPropertyChanging("FreeShippingInternationalShipViaDescription");
                    _FreeShippingInternationalShipViaDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FreeShippingInternationalShipViaDescription");
                }
            }
        }
        private global::System.String _FreeShippingInternationalShipViaDescription;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> FreeShippingOnlineOnlyFlag
        {
            get
            {
                return _FreeShippingOnlineOnlyFlag;
            }
            set
            {
                if (_FreeShippingOnlineOnlyFlag != value)
                {
                    ReportPropertyChanging("FreeShippingOnlineOnlyFlag");
                    _FreeShippingOnlineOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FreeShippingOnlineOnlyFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _FreeShippingOnlineOnlyFlag;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MobileLine1Text
        {
            get
            {
                return _MobileLine1Text;
            }
            set
            {
                if (_MobileLine1Text != value)
                {
                    ReportPropertyChanging("MobileLine1Text");
                    _MobileLine1Text = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MobileLine1Text");
                }
            }
        }
        private global::System.String _MobileLine1Text;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MobileLine2Text
        {
            get
            {
                return _MobileLine2Text;
            }
            set
            {
                if (_MobileLine2Text != value)
                {
                    ReportPropertyChanging("MobileLine2Text");
                    _MobileLine2Text = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MobileLine2Text");
                }
            }
        }
        private global::System.String _MobileLine2Text;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MobileShippingDetailUrl
        {
            get
            {
                return _MobileShippingDetailUrl;
            }
            set
            {
                if (_MobileShippingDetailUrl != value)
                {
                    ReportPropertyChanging("MobileShippingDetailUrl");
                    _MobileShippingDetailUrl = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MobileShippingDetailUrl");
                }
            }
        }
        private global::System.String _MobileShippingDetailUrl;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> UseFreeShippingFlag
        {
            get
            {
                return _UseFreeShippingFlag;
            }
            set
            {
                if (_UseFreeShippingFlag != value)
                {
                    ReportPropertyChanging("UseFreeShippingFlag");
                    _UseFreeShippingFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseFreeShippingFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _UseFreeShippingFlag;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WebLine1Text
        {
            get
            {
                return _WebLine1Text;
            }
            set
            {
                if (_WebLine1Text != value)
                {
                    ReportPropertyChanging("WebLine1Text");
                    _WebLine1Text = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebLine1Text");
                }
            }
        }
        private global::System.String _WebLine1Text;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WebLine2Text
        {
            get
            {
                return _WebLine2Text;
            }
            set
            {
                if (_WebLine2Text != value)
                {
                    ReportPropertyChanging("WebLine2Text");
                    _WebLine2Text = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebLine2Text");
                }
            }
        }
        private global::System.String _WebLine2Text;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WebShippingDetailUrl
        {
            get
            {
                return _WebShippingDetailUrl;
            }
            set
            {
                if (_WebShippingDetailUrl != value)
                {
                    ReportPropertyChanging("WebShippingDetailUrl");
                    _WebShippingDetailUrl = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebShippingDetailUrl");
                }
            }
        }
        private global::System.String _WebShippingDetailUrl;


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
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                }
            }
        }
        private global::System.String _CurrencySymbol;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> CurrencyPrecision
        {
            get
            {
                return _CurrencyPrecision;
            }
            set
            {
                if (_CurrencyPrecision != value)
                {
                    ReportPropertyChanging("CurrencyPrecision");
                    _CurrencyPrecision = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrencyPrecision");
                }
            }
        }
        private Nullable<global::System.Decimal> _CurrencyPrecision;


        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> FreeShippingTextId
        {
            get
            {
                return _FreeShippingTextId;
            }
            set
            {
                if (_FreeShippingTextId != value)
                {
                    ReportPropertyChanging("FreeShippingTextId");
                    _FreeShippingTextId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FreeShippingTextId");
                }
            }
        }
        private Nullable<global::System.Int64> _FreeShippingTextId;

        #endregion

    
    }

    #endregion
    
    #region OrderLine
    
    ///<summary>
    ///No Metadata Documentation available.
    ///</summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="OrderLine")]
    [DataContractAttribute(IsReference=true)]	
    public class OrderLine : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderLine object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        public static OrderLine CreateOrderLine(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int16 OrderLineNumber)
        {
            OrderLine orderLine = new OrderLine();
            orderLine.InternalKey = InternalKey;
            orderLine.NavigationKey = NavigationKey;
            orderLine.OrderNumber = OrderNumber;
            orderLine.OrderLineNumber = OrderLineNumber;
            return orderLine;
        }

        #endregion 
        #region Simple Properties
        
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int16 OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Int16 _OrderLineNumber;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam")]
        public Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParam MultipleOrders
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParam>("Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParam>("Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParam> MultipleOrdersReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParam>("Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParam>("Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput")]
        public Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInput ApplyPaymentToOrderLines
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInput> ApplyPaymentToOrderLinesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInput>("Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
    #region OrderMasterInfo
    
    ///<summary>
    ///No Metadata Documentation available.
    ///</summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="OrderMasterInfo")]
    [DataContractAttribute(IsReference=true)]	
    public class OrderMasterInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderMasterInfo object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderDate">Initial value of the OrderDate property.</param>
        /// <param name="OrderStatusCode">Initial value of the OrderStatusCode property.</param>
        /// <param name="BaseCurrency">Initial value of the BaseCurrency property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        public static OrderMasterInfo CreateOrderMasterInfo(global::System.String OrderNumber, global::System.DateTime OrderDate, global::System.String OrderStatusCode, global::System.String BaseCurrency, global::System.String BillMasterCustomerId, global::System.Int32 BillSubCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId)
        {
            OrderMasterInfo orderMasterInfo = new OrderMasterInfo();
            orderMasterInfo.OrderNumber = OrderNumber;
            orderMasterInfo.OrderDate = OrderDate;
            orderMasterInfo.OrderStatusCode = OrderStatusCode;
            orderMasterInfo.BaseCurrency = BaseCurrency;
            orderMasterInfo.BillMasterCustomerId = BillMasterCustomerId;
            orderMasterInfo.BillSubCustomerId = BillSubCustomerId;
            orderMasterInfo.OrganizationId = OrganizationId;
            orderMasterInfo.OrganizationUnitId = OrganizationUnitId;
            return orderMasterInfo;
        }

        #endregion 
        #region Simple Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                if (_OrderDate != value)
                {
                    ReportPropertyChanging("OrderDate");
                    _OrderDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderStatusCode
        {
            get
            {
                return _OrderStatusCode;
            }
            set
            {
                if (_OrderStatusCode != value)
                {
                    ReportPropertyChanging("OrderStatusCode");
                    _OrderStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderStatusCode");
                }
            }
        }
        private global::System.String _OrderStatusCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BaseCurrency
        {
            get
            {
                return _BaseCurrency;
            }
            set
            {
                if (_BaseCurrency != value)
                {
                    ReportPropertyChanging("BaseCurrency");
                    _BaseCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BaseCurrency");
                }
            }
        }
        private global::System.String _BaseCurrency;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillMasterCustomerId
        {
            get
            {
                return _BillMasterCustomerId;
            }
            set
            {
                if (_BillMasterCustomerId != value)
                {
                    ReportPropertyChanging("BillMasterCustomerId");
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }
        private global::System.String _BillMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }
            set
            {
                if (_BillSubCustomerId != value)
                {
                    ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _BillSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "OrderMasterInfoToOrderDetailInfo", "OrderDetailInfo")]
        public EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.OrderDetailInfo> OrderDetailInfo
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.OrderDetailInfo>("Milerel.DataServices.EF.Model.Base.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderDetailInfo");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.OrderDetailInfo>("Milerel.DataServices.EF.Model.Base.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderDetailInfo", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
    #endregion

}

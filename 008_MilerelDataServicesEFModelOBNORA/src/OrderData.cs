/*
 * Defines the Entity Framework object-layer entity classes for order data: an order line, an order
 * header with a collection of detail rows, and a second header shape that carries a ship-to
 * customer and a total amount. Each scalar property stores its value in a private field and sends
 * every real change through the same steps: a partial Changing hook, the base type's
 * ReportPropertyChanging, StructuralObject.SetValidValue, ReportPropertyChanged and a partial
 * Changed hook. Navigation properties have no fields of their own. They read and write through the
 * relationship manager, reached by casting the entity to IEntityWithRelationships and keyed by
 * relationship and role names that must match the EDM attributes. The static Create methods set
 * the required values through those same setters, so hooks and change reports already fire while
 * an entity is being built.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
/// <summary>
/// No Metadata Documentation available.
/// </summary>
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderLine")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public partial class OrderLine : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
        // Values are assigned through the public setters, not the fields, so each one passes the
        // equality check, the partial hooks and the change reports. A new object starts with null
        // strings and a zero number, so any argument equal to that default is skipped. Passing
        // null for InternalKey leaves the key null without ever reaching SetValidValue, and
        // passing 0 for OrderLineNumber raises no change report.
        OrderLine orderLine = new OrderLine();
        orderLine.InternalKey = InternalKey;
        orderLine.NavigationKey = NavigationKey;
        orderLine.OrderNumber = OrderNumber;
        orderLine.OrderLineNumber = OrderLineNumber;
        // The entity is returned detached, and its navigation properties are not linked yet.
        return orderLine;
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
            // String inequality compares text, not instances, so assigning equal text held in
            // another string does nothing: no hook runs and the property is not reported as
            // changed. Null compared with null is also equal, so the early-exit case includes
            // clearing a key that is already null.
            if (_InternalKey != value)
            {
                // The Changing hook runs before anything is reported or stored, so an
                // implementation in another part of this partial class sees the old field and the
                // proposed value side by side. When no part implements it, the call does nothing.
                OnInternalKeyChanging(value);
                // The report comes before the assignment so the base type's change tracking can
                // record the property while it still holds its old value. The string must match
                // the property name exactly and must be the same one passed to
                // ReportPropertyChanged two lines below.
                ReportPropertyChanging("InternalKey");
                // The false flag marks the key as non-nullable, so SetValidValue rejects null with
                // an exception. By then ReportPropertyChanging has already run, but the field
                // keeps its old value and the Changed report and hook are not reached.
                _InternalKey = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("InternalKey");
                // The Changed hook runs last, after the field holds the new value and tracking has
                // been told of it, so an implementation reads the settled state.
                OnInternalKeyChanged();
            }
        }
    }
    /// <summary>
    /// This is the backing field for the entity key. In the code shown it is written only by the
    /// setter above.
    /// </summary>
    private global::System.String _InternalKey;
    /// <summary>
    /// These partial hooks have no body here, and another part of the partial class may implement
    /// them to check or react to a change. A partial void method without an implementation is
    /// dropped together with every call to it.
    /// </summary>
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
                // The true flag lets NavigationKey be cleared to null, which agrees with
                // IsNullable=true on its attribute.
                _NavigationKey = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("NavigationKey");
                OnNavigationKeyChanged();
            }
        }
    }
    /// <summary>
    /// This field starts null and stays null when the factory is given null, because of the
    /// equality check in the setter.
    /// </summary>
    private global::System.String _NavigationKey;
    partial void OnNavigationKeyChanging(global::System.String value);
    partial void OnNavigationKeyChanged();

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
            // Int16 compares by value, and the field starts at 0, so setting 0 on a fresh line
            // skips the hooks and reports.
            if (_OrderLineNumber != value)
            {
                OnOrderLineNumberChanging(value);
                ReportPropertyChanging("OrderLineNumber");
                // The value-type overload of SetValidValue takes no nullability flag because an
                // Int16 can never be null. The valid range is therefore the full Int16 range,
                // -32768 to 32767.
                _OrderLineNumber = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("OrderLineNumber");
                OnOrderLineNumberChanged();
            }
        }
    }
    private global::System.Int16 _OrderLineNumber;
    partial void OnOrderLineNumberChanging(global::System.Int16 value);
    partial void OnOrderLineNumberChanged();

    #endregion
    #region Navigation Properties
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [XmlIgnoreAttribute()]
    [SoapIgnoreAttribute()]
    [DataMemberAttribute()]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam")]
    public OrderNumberParam MultipleOrders
    {
        get
        {
            // This reads the single related OrderNumberParam. The first string is the
            // namespace-qualified relationship name and the second is the target role, and both
            // must agree with the EdmRelationshipNavigationPropertyAttribute above, or the lookup
            // fails at run time. Value is null when no related entity is attached or loaded.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OrderNumberParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam").Value;
        }
        // Setting Value links this line to the given OrderNumberParam, replacing any earlier link,
        // and assigning null removes the link.
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OrderNumberParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam").Value = value;
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [BrowsableAttribute(false)]
    [DataMemberAttribute()]
    public EntityReference<OrderNumberParam> MultipleOrdersReference
    {
        get
        {
            // This exposes the EntityReference object itself, so callers can call Load on it or
            // read its EntityKey without going through Value.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<OrderNumberParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam");
        }
        set
        {
            // Only a non-null reference is passed to InitializeRelatedReference, which binds a
            // reference built elsewhere, such as one read back by data-contract serialization of
            // this member, to this entity. Assigning null is ignored and the current reference
            // stays in place.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<OrderNumberParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderNumberParam", value);
            }
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [XmlIgnoreAttribute()]
    [SoapIgnoreAttribute()]
    [DataMemberAttribute()]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput")]
    public PayOrderInput ApplyPaymentToOrderLines
    {
        get
        {
            // This is the same pattern as MultipleOrders, but on a separate relationship whose
            // other end is PayOrderInput. The two references are independent, so a line can be
            // linked to either, both or neither.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<PayOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput").Value;
        }
        // Assigning Value attaches or replaces the PayOrderInput link, and assigning null removes
        // it, without touching MultipleOrders.
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<PayOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput").Value = value;
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [BrowsableAttribute(false)]
    [DataMemberAttribute()]
    public EntityReference<PayOrderInput> ApplyPaymentToOrderLinesReference
    {
        get
        {
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<PayOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput");
        }
        set
        {
            // As with MultipleOrdersReference, a null assignment is skipped and the existing
            // reference is kept.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<PayOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "PayOrderInput", value);
            }
        }
    }

    #endregion
}

/// <summary>
/// No Metadata Documentation available.
/// </summary>
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderMasterInfo")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public partial class OrderMasterInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
        // OrderDate and BillSubCustomerId arrive as non-nullable DateTime and Int32 and convert
        // implicitly to the nullable properties, so a header made here always has both set, though
        // later code can still null them. For example, a BillSubCustomerId of 0 changes the
        // property from null to 0, which counts as a change and runs the hooks.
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
    #region Primitive Properties
    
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
                OnOrderNumberChanging(value);
                ReportPropertyChanging("OrderNumber");
                // OrderNumber is this type's entity key, so the false flag makes SetValidValue
                // reject null here, unlike the other string properties of this class.
                _OrderNumber = StructuralObject.SetValidValue(value, false);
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
    public Nullable<global::System.DateTime> OrderDate
    {
        get
        {
            return _OrderDate;
        }
        set
        {
            // The comparison on Nullable<DateTime> is lifted. Null against null is equal and skips
            // the update, while null against a date is unequal, so both clearing a date and
            // setting one on an empty field go through.
            if (_OrderDate != value)
            {
                OnOrderDateChanging(value);
                ReportPropertyChanging("OrderDate");
                // The nullable overload of SetValidValue accepts null, so OrderDate can be cleared
                // after creation.
                _OrderDate = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("OrderDate");
                OnOrderDateChanged();
            }
        }
    }
    /// <summary>
    /// This starts null, so a header built with new instead of the factory has no date until one is
    /// assigned.
    /// </summary>
    private Nullable<global::System.DateTime> _OrderDate;
    partial void OnOrderDateChanging(Nullable<global::System.DateTime> value);
    partial void OnOrderDateChanged();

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
                OnOrderStatusCodeChanging(value);
                ReportPropertyChanging("OrderStatusCode");
                _OrderStatusCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrderStatusCode");
                OnOrderStatusCodeChanged();
            }
        }
    }
    private global::System.String _OrderStatusCode;
    partial void OnOrderStatusCodeChanging(global::System.String value);
    partial void OnOrderStatusCodeChanged();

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
                OnBaseCurrencyChanging(value);
                ReportPropertyChanging("BaseCurrency");
                _BaseCurrency = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("BaseCurrency");
                OnBaseCurrencyChanged();
            }
        }
    }
    private global::System.String _BaseCurrency;
    partial void OnBaseCurrencyChanging(global::System.String value);
    partial void OnBaseCurrencyChanged();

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
                OnBillMasterCustomerIdChanging(value);
                ReportPropertyChanging("BillMasterCustomerId");
                _BillMasterCustomerId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("BillMasterCustomerId");
                OnBillMasterCustomerIdChanged();
            }
        }
    }
    private global::System.String _BillMasterCustomerId;
    partial void OnBillMasterCustomerIdChanging(global::System.String value);
    partial void OnBillMasterCustomerIdChanged();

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
            // As with OrderDate, null and a number compare unequal, so moving between null and 0
            // counts as a change in both directions.
            if (_BillSubCustomerId != value)
            {
                OnBillSubCustomerIdChanging(value);
                ReportPropertyChanging("BillSubCustomerId");
                _BillSubCustomerId = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("BillSubCustomerId");
                OnBillSubCustomerIdChanged();
            }
        }
    }
    private Nullable<global::System.Int32> _BillSubCustomerId;
    partial void OnBillSubCustomerIdChanging(Nullable<global::System.Int32> value);
    partial void OnBillSubCustomerIdChanged();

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
                OnOrganizationIdChanging(value);
                ReportPropertyChanging("OrganizationId");
                _OrganizationId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrganizationId");
                OnOrganizationIdChanged();
            }
        }
    }
    private global::System.String _OrganizationId;
    partial void OnOrganizationIdChanging(global::System.String value);
    partial void OnOrganizationIdChanged();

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
                OnOrganizationUnitIdChanging(value);
                ReportPropertyChanging("OrganizationUnitId");
                _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrganizationUnitId");
                OnOrganizationUnitIdChanged();
            }
        }
    }
    private global::System.String _OrganizationUnitId;
    partial void OnOrganizationUnitIdChanging(global::System.String value);
    partial void OnOrganizationUnitIdChanged();

    #endregion
    #region Navigation Properties
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [XmlIgnoreAttribute()]
    [SoapIgnoreAttribute()]
    [DataMemberAttribute()]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OrderMasterInfoToOrderDetailInfo", "OrderDetailInfo")]
    public EntityCollection<OrderDetailInfo> OrderDetailInfo
    {
        get
        {
            // This returns the collection of OrderDetailInfo rows on the
            // OrderMasterInfoToOrderDetailInfo relationship. Adding a row to it links that row to
            // this header, and removing one unlinks it, without any assignment to this property.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<OrderDetailInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderDetailInfo");
        }
        set
        {
            // Only a non-null collection reaches InitializeRelatedCollection, which binds a
            // collection built elsewhere, such as one read back from serialization, to this
            // header. Assigning null is ignored and the existing collection stays.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<OrderDetailInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderDetailInfo", value);
            }
        }
    }

    #endregion
}
/// <summary>
/// No Metadata Documentation available.
/// </summary>
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderMasterInfo540")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public partial class OrderMasterInfo540 : Milerel.DataServices.Common.Interfaces.BusinessEntity
{
    #region Factory Method
    
    /// <summary>
    /// Create a new OrderMasterInfo540 object.
    /// </summary>
    /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
    /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
    /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
    /// <param name="OrderDate">Initial value of the OrderDate property.</param>
    /// <param name="OrderTotalAmount">Initial value of the OrderTotalAmount property.</param>
    public static OrderMasterInfo540 CreateOrderMasterInfo540(global::System.String OrderNumber, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.DateTime OrderDate, global::System.Decimal OrderTotalAmount)
    {
        // As in the other factories, each value goes through its setter. ShipSubCustomerId,
        // OrderDate and OrderTotalAmount arrive as non-nullable values and become nullable
        // properties, so a Create call always fills all three. For example, an OrderTotalAmount of
        // 0m still counts as a change from the initial null.
        OrderMasterInfo540 orderMasterInfo540 = new OrderMasterInfo540();
        orderMasterInfo540.OrderNumber = OrderNumber;
        orderMasterInfo540.ShipMasterCustomerId = ShipMasterCustomerId;
        orderMasterInfo540.ShipSubCustomerId = ShipSubCustomerId;
        orderMasterInfo540.OrderDate = OrderDate;
        orderMasterInfo540.OrderTotalAmount = OrderTotalAmount;
        return orderMasterInfo540;
    }
    #endregion
    #region Primitive Properties
    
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
                OnOrderNumberChanging(value);
                ReportPropertyChanging("OrderNumber");
                // OrderNumber is the key of this type too, so the false flag rejects a null key
                // with an exception.
                _OrderNumber = StructuralObject.SetValidValue(value, false);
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
                // The true flag allows a null ship-to customer, which matches the IsNullable=true
                // attribute.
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
                OnOrderDateChanging(value);
                ReportPropertyChanging("OrderDate");
                _OrderDate = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("OrderDate");
                OnOrderDateChanged();
            }
        }
    }
    private Nullable<global::System.DateTime> _OrderDate;
    partial void OnOrderDateChanging(Nullable<global::System.DateTime> value);
    partial void OnOrderDateChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public Nullable<global::System.Decimal> OrderTotalAmount
    {
        get
        {
            return _OrderTotalAmount;
        }
        set
        {
            // Decimal equality compares numeric value and ignores scale. So replacing 1.0m with
            // 1.00m is skipped, no change is reported, and the stored scale stays at one digit.
            if (_OrderTotalAmount != value)
            {
                OnOrderTotalAmountChanging(value);
                ReportPropertyChanging("OrderTotalAmount");
                // The nullable overload accepts null, so the total can be cleared even though the
                // factory always sets one.
                _OrderTotalAmount = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("OrderTotalAmount");
                OnOrderTotalAmountChanged();
            }
        }
    }
    /// <summary>
    /// This starts null, which means a header made with new has no total until one is assigned,
    /// while one made with CreateOrderMasterInfo540 always has one.
    /// </summary>
    private Nullable<global::System.Decimal> _OrderTotalAmount;
    partial void OnOrderTotalAmountChanging(Nullable<global::System.Decimal> value);
    partial void OnOrderTotalAmountChanged();

    #endregion
}
    #endregion
}

/*
 * Defines a result object for applying a payment and saving an order. It carries amounts, currency
 * and product text, an order number and message, a shipping address key and text, a success flag,
 * and a related collection of MobileProfileAddresses. Callers use either the static factory, which
 * routes every scalar through its property setter, or the setters one by one. Each setter compares
 * the new value with the stored one, runs an optional partial hook, reports the change through the
 * inherited tracking methods, stores the value, then reports again and runs a second hook.
 * InternalKey is the entity key and the only property marked non-nullable. The address collection
 * has no field; each access resolves it through the relationship manager.
 */
#pragma warning disable 1591

using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{

/// <summary>
/// No Metadata Documentation available.
/// </summary>
[global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
[global::System.Serializable()]
[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileApplyPaymentAndSaveOrderOutput")]
public partial class MobileApplyPaymentAndSaveOrderOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
{
    #region Factory Method
    
    /// <summary>
    /// Create a new MobileApplyPaymentAndSaveOrderOutput object.
    /// </summary>
    /// <param name="internalKey">Initial value of the InternalKey property.</param>
    /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="baseAmount">Initial value of the BaseAmount property.</param>
    /// <param name="cCard">Initial value of the CCard property.</param>
    /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
    /// <param name="curSymbol">Initial value of the CurSymbol property.</param>
    /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
    /// <param name="currencySymbol">Initial value of the CurrencySymbol property.</param>
    /// <param name="orderMessage">Initial value of the OrderMessage property.</param>
    /// <param name="productName">Initial value of the ProductName property.</param>
    /// <param name="productType">Initial value of the ProductType property.</param>
    /// <param name="shipAddress">Initial value of the shipAddress property.</param>
    /// <param name="shipAddressID">Initial value of the ShipAddressID property.</param>
    /// <param name="totalAmount">Initial value of the TotalAmount property.</param>
    /// <param name="totalDiscounts">Initial value of the TotalDiscounts property.</param>
    /// <param name="totalShipping">Initial value of the TotalShipping property.</param>
    /// <param name="totalTax">Initial value of the TotalTax property.</param>
    /// <param name="operationResult">Initial value of the operationResult property.</param>
    public static MobileApplyPaymentAndSaveOrderOutput CreateMobileApplyPaymentAndSaveOrderOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Decimal baseAmount, global::System.String cCard, global::System.String currencyCode, global::System.String curSymbol, global::System.String orderNumber, global::System.String currencySymbol, global::System.String orderMessage, global::System.String productName, global::System.String productType, global::System.String shipAddress, global::System.Int64 shipAddressID, global::System.Decimal totalAmount, global::System.Decimal totalDiscounts, global::System.Decimal totalShipping, global::System.Decimal totalTax, global::System.Boolean operationResult)
    {
        // The factory assigns through the public setters, not the backing fields, so hooks and
        // change reports fire for every argument that differs from the field's initial value.
        // Every field starts as null, so a null string argument leaves its property null without
        // any report. For example, a null internalKey makes the setter's inequality test false, so
        // SetValidValue never runs its non-null check and the key stays null.
        MobileApplyPaymentAndSaveOrderOutput mobileApplyPaymentAndSaveOrderOutput = new MobileApplyPaymentAndSaveOrderOutput();
        mobileApplyPaymentAndSaveOrderOutput.InternalKey = internalKey;
        mobileApplyPaymentAndSaveOrderOutput.NavigationKey = navigationKey;
        // baseAmount is a plain decimal converted implicitly to decimal?, so the factory never
        // leaves BaseAmount null. A caller passing 0 stores 0, which differs from the initial null
        // and so runs the whole setter body. The same holds for ShipAddressID, the four totals and
        // operationResult, all of which take non-nullable arguments here.
        mobileApplyPaymentAndSaveOrderOutput.BaseAmount = baseAmount;
        mobileApplyPaymentAndSaveOrderOutput.CCard = cCard;
        mobileApplyPaymentAndSaveOrderOutput.CurrencyCode = currencyCode;
        // CurSymbol and CurrencySymbol are separate properties with separate fields. The factory
        // fills each from its own argument, and nothing in this class keeps the two in step.
        mobileApplyPaymentAndSaveOrderOutput.CurSymbol = curSymbol;
        mobileApplyPaymentAndSaveOrderOutput.OrderNumber = orderNumber;
        mobileApplyPaymentAndSaveOrderOutput.CurrencySymbol = currencySymbol;
        mobileApplyPaymentAndSaveOrderOutput.OrderMessage = orderMessage;
        mobileApplyPaymentAndSaveOrderOutput.ProductName = productName;
        mobileApplyPaymentAndSaveOrderOutput.ProductType = productType;
        // The lowercase shipAddress property is set as named. Its change reports use the same
        // lowercase string, so any listener that matches by property name must use that exact
        // spelling.
        mobileApplyPaymentAndSaveOrderOutput.shipAddress = shipAddress;
        mobileApplyPaymentAndSaveOrderOutput.ShipAddressID = shipAddressID;
        mobileApplyPaymentAndSaveOrderOutput.TotalAmount = totalAmount;
        mobileApplyPaymentAndSaveOrderOutput.TotalDiscounts = totalDiscounts;
        mobileApplyPaymentAndSaveOrderOutput.TotalShipping = totalShipping;
        mobileApplyPaymentAndSaveOrderOutput.TotalTax = totalTax;
        // The bool argument makes operationResult non-null here, but the property itself is bool?
        // and can be set back to null later.
        mobileApplyPaymentAndSaveOrderOutput.operationResult = operationResult;
        // The Address navigation collection is left untouched by the factory. It is reached
        // through its getter after construction.
        return mobileApplyPaymentAndSaveOrderOutput;
    }
    #endregion
    #region Primitive Properties
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
    public global::System.String InternalKey
    {
        get
        {
            return _InternalKey;
        }
        set
        {
            // String inequality in C# compares content, not references. Assigning an equal string
            // held in a different instance does nothing: no hooks, no reports, and the field keeps
            // its current instance. Null also equals null, which is why a null key assigned to a
            // fresh object never reaches the check below.
            if (_InternalKey != value)
            {
                // The Changing hook runs before any report or store and receives the incoming
                // value. If no partial implementation exists, the compiler removes the call,
                // including evaluation of its argument.
                OnInternalKeyChanging(value);
                // The change is reported before the store and again after it, so the inherited
                // tracking can see the old value first and the new value second. The Changing
                // report, the assignment and the Changed report must stay in this order.
                ReportPropertyChanging("InternalKey");
                // Passing false marks the value as non-nullable, so SetValidValue throws
                // ConstraintException on null. Setting InternalKey from a held value to null
                // therefore fails before the field changes, after the Changing hook and Changing
                // report have already run. A non-null string is returned unchanged and stored.
                _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                // This line is reached only when the store succeeded. If SetValidValue throws,
                // this report and the Changed hook are both skipped.
                ReportPropertyChanged("InternalKey");
                // The Changed hook runs last, after the field and both reports are updated, so an
                // implementation reading the getter sees the new value.
                OnInternalKeyChanged();
            }
        }
    }
    /// <summary>
    /// Backing field for the entity key. It is null until a non-null value passes through the
    /// setter, and the setter does not let it return to null.
    /// </summary>
    private global::System.String _InternalKey;
    /// <summary>
    /// These partial hook declarations have no body here. An implementation may add checks or side
    /// effects; every other property below follows the same Changing/Changed pair and order.
    /// </summary>
    partial void OnInternalKeyChanging(global::System.String value);
    partial void OnInternalKeyChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                // Passing true allows null, so NavigationKey can be cleared. Every string property
                // below except InternalKey also passes true and accepts null.
                _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("NavigationKey");
                OnNavigationKeyChanged();
            }
        }
    }
    /// <summary>
    /// Backing field. Unlike _InternalKey, it may legally go back to null through the setter.
    /// </summary>
    private global::System.String _NavigationKey;
    partial void OnNavigationKeyChanging(global::System.String value);
    partial void OnNavigationKeyChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public Nullable<global::System.Decimal> BaseAmount
    {
        get
        {
            return _BaseAmount;
        }
        set
        {
            // This is a lifted comparison on decimal?. Null equals null, null differs from 0, and
            // decimal equality ignores scale. With 1.0 stored, assigning 1.00 counts as equal, so
            // nothing is reported and the stored value keeps one decimal place.
            if (_BaseAmount != value)
            {
                OnBaseAmountChanging(value);
                ReportPropertyChanging("BaseAmount");
                // The overload for nullable value types takes no nullable flag, and null is stored
                // as given.
                _BaseAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                ReportPropertyChanged("BaseAmount");
                OnBaseAmountChanged();
            }
        }
    }
    /// <summary>
    /// Null until set. The factory always replaces it with a decimal, while an object built with
    /// new keeps null until assigned.
    /// </summary>
    private Nullable<global::System.Decimal> _BaseAmount;
    partial void OnBaseAmountChanging(Nullable<global::System.Decimal> value);
    partial void OnBaseAmountChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String CCard
    {
        get
        {
            return _CCard;
        }
        set
        {
            if (_CCard != value)
            {
                OnCCardChanging(value);
                ReportPropertyChanging("CCard");
                // Stored as text with no format or length check in this setter. Any string, or
                // null, is accepted.
                _CCard = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CCard");
                OnCCardChanged();
            }
        }
    }
    private global::System.String _CCard;
    partial void OnCCardChanging(global::System.String value);
    partial void OnCCardChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CurrencyCode");
                OnCurrencyCodeChanged();
            }
        }
    }
    private global::System.String _CurrencyCode;
    partial void OnCurrencyCodeChanging(global::System.String value);
    partial void OnCurrencyCodeChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String CurSymbol
    {
        get
        {
            return _CurSymbol;
        }
        set
        {
            if (_CurSymbol != value)
            {
                OnCurSymbolChanging(value);
                ReportPropertyChanging("CurSymbol");
                _CurSymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CurSymbol");
                OnCurSymbolChanged();
            }
        }
    }
    private global::System.String _CurSymbol;
    partial void OnCurSymbolChanging(global::System.String value);
    partial void OnCurSymbolChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                // OrderNumber is a string, so leading zeros survive and changes are detected by
                // text comparison, not numeric value.
                _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                OnCurrencySymbolChanging(value);
                ReportPropertyChanging("CurrencySymbol");
                _CurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CurrencySymbol");
                OnCurrencySymbolChanged();
            }
        }
    }
    private global::System.String _CurrencySymbol;
    partial void OnCurrencySymbolChanging(global::System.String value);
    partial void OnCurrencySymbolChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String OrderMessage
    {
        get
        {
            return _OrderMessage;
        }
        set
        {
            if (_OrderMessage != value)
            {
                OnOrderMessageChanging(value);
                ReportPropertyChanging("OrderMessage");
                _OrderMessage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrderMessage");
                OnOrderMessageChanged();
            }
        }
    }
    private global::System.String _OrderMessage;
    partial void OnOrderMessageChanging(global::System.String value);
    partial void OnOrderMessageChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                _ProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String ProductType
    {
        get
        {
            return _ProductType;
        }
        set
        {
            if (_ProductType != value)
            {
                OnProductTypeChanging(value);
                ReportPropertyChanging("ProductType");
                _ProductType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ProductType");
                OnProductTypeChanged();
            }
        }
    }
    private global::System.String _ProductType;
    partial void OnProductTypeChanging(global::System.String value);
    partial void OnProductTypeChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String shipAddress
    {
        get
        {
            return _shipAddress;
        }
        set
        {
            if (_shipAddress != value)
            {
                OnshipAddressChanging(value);
                ReportPropertyChanging("shipAddress");
                _shipAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("shipAddress");
                OnshipAddressChanged();
            }
        }
    }
    private global::System.String _shipAddress;
    partial void OnshipAddressChanging(global::System.String value);
    partial void OnshipAddressChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public Nullable<global::System.Int64> ShipAddressID
    {
        get
        {
            return _ShipAddressID;
        }
        set
        {
            // Nullable long comparison treats null and 0 as different, so going from no address
            // key to a key of 0 counts as a change and raises both reports.
            if (_ShipAddressID != value)
            {
                OnShipAddressIDChanging(value);
                ReportPropertyChanging("ShipAddressID");
                _ShipAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public Nullable<global::System.Decimal> TotalAmount
    {
        get
        {
            return _TotalAmount;
        }
        set
        {
            // The setter stores only the value it is given. TotalAmount is not recalculated from
            // BaseAmount, TotalDiscounts, TotalShipping or TotalTax here, and setting one of those
            // does not update it.
            if (_TotalAmount != value)
            {
                OnTotalAmountChanging(value);
                ReportPropertyChanging("TotalAmount");
                _TotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                ReportPropertyChanged("TotalAmount");
                OnTotalAmountChanged();
            }
        }
    }
    private Nullable<global::System.Decimal> _TotalAmount;
    partial void OnTotalAmountChanging(Nullable<global::System.Decimal> value);
    partial void OnTotalAmountChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public Nullable<global::System.Decimal> TotalDiscounts
    {
        get
        {
            return _TotalDiscounts;
        }
        set
        {
            // No range check is applied, so zero or negative discounts are stored as given, like
            // the other totals.
            if (_TotalDiscounts != value)
            {
                OnTotalDiscountsChanging(value);
                ReportPropertyChanging("TotalDiscounts");
                _TotalDiscounts = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                ReportPropertyChanged("TotalDiscounts");
                OnTotalDiscountsChanged();
            }
        }
    }
    private Nullable<global::System.Decimal> _TotalDiscounts;
    partial void OnTotalDiscountsChanging(Nullable<global::System.Decimal> value);
    partial void OnTotalDiscountsChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public Nullable<global::System.Decimal> TotalShipping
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
                _TotalShipping = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                ReportPropertyChanged("TotalShipping");
                OnTotalShippingChanged();
            }
        }
    }
    private Nullable<global::System.Decimal> _TotalShipping;
    partial void OnTotalShippingChanging(Nullable<global::System.Decimal> value);
    partial void OnTotalShippingChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public Nullable<global::System.Decimal> TotalTax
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
                _TotalTax = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                ReportPropertyChanged("TotalTax");
                OnTotalTaxChanged();
            }
        }
    }
    private Nullable<global::System.Decimal> _TotalTax;
    partial void OnTotalTaxChanging(Nullable<global::System.Decimal> value);
    partial void OnTotalTaxChanged();

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    public Nullable<global::System.Boolean> operationResult
    {
        get
        {
            return _operationResult;
        }
        set
        {
            // The flag has three states: null, true and false. Going from null to false is a
            // change and raises both reports, so readers should test for null separately from
            // false.
            if (_operationResult != value)
            {
                OnoperationResultChanging(value);
                ReportPropertyChanging("operationResult");
                // The bool? overload stores null, true or false without further checks.
                _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                ReportPropertyChanged("operationResult");
                OnoperationResultChanged();
            }
        }
    }
    /// <summary>
    /// Null until assigned. A null result stays distinct from a false one.
    /// </summary>
    private Nullable<global::System.Boolean> _operationResult;
    partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
    partial void OnoperationResultChanged();

    #endregion

    #region Navigation Properties
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Xml.Serialization.XmlArray("Address")]
    [global::System.Runtime.Serialization.DataMemberAttribute()]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileProfileAddresses", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses))]
    [global::System.Xml.Serialization.SoapIgnore()]
    [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileProfileAddresses")]
    public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses> Address
    {
        // XML serialization writes this collection as an Address element that wraps
        // MobileProfileAddresses items. SOAP-encoded serialization skips it, and data contract
        // serialization includes it.
        get
        {
            // Each read casts this to IEntityWithRelationships and asks its relationship manager
            // for the collection under the full relationship name and the MobileProfileAddresses
            // role. The name is the namespace plus the relationship name given in the navigation
            // attribute, and both must stay identical for the lookup to reach this association.
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileProfileAddresses");
        }
        set
        {
            // Assigning null is ignored and leaves the current collection in place. A non-null
            // collection is passed to InitializeRelatedCollection under the same relationship name
            // and role as the getter, so later reads return that association's collection.
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileApplyPaymentAndSaveOrderOutputAddressToMobileProfileAddresses", "MobileProfileAddresses", value);
            }
        }
    }

    #endregion

}

}

#pragma warning restore 1591
